' Windows form for maintaining the ItemManagement table of items, with code, name, unit, three
' rates, tax, discount, stock, HSN code and barcode. The grid lists every row; double-clicking a
' row copies it into the edit fields, and Add or Edit then unlocks those fields for SaveRec. The
' procflag field carries the chosen mode from the button handlers to SaveRec and Delete. The form
' can also rebuild product files, upload them over a chosen serial port, and import or export
' items as Excel or text at gPenDrive or at a path the user picks.
Imports System.IO
Imports CntrFormat.CntrFormat
Imports ComApplication.DataCommRtn
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports PC2M


Public Class ItemManagement
    ''' <summary>
    ''' Current mode. "A" means adding, "E" editing and "D" deleting, and "" means no edit is in
    ''' progress. SaveRec treats any value other than "A" as an edit, deleting the old row before
    ''' inserting the new one.
    ''' </summary>
    Dim procflag As String

    ''' <summary>
    ''' KeyPreview is set in Load, so the form sees Enter before the focused control and turns it
    ''' into Tab. This moves focus to the next field.
    ''' </summary>
    Private Sub ItemManagement_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{tab}")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Error!")
        End Try
    End Sub

    Private Sub BtnAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddItem.Click
        On Error GoTo L0

        GroupBox1.Enabled = True
        tCntrFormat.ClearText(GroupBox1.Controls)
        EnableControls(GroupBox1)
        procflag = "A"
        ' Only a proposed code for display. SaveRec asks GetMaxNo again before inserting, so the
        ' stored code is taken at save time.
        TxtItemCode.Text = tDataRtn.GetMaxNo("ItemCode", "ItemManagement", "")
        TxtItemName.Focus()
        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error!")
    End Sub

    ''' <summary>
    ''' Loads the current row into the edit fields but leaves them disabled and clears procflag.
    ''' Edit or Delete must follow before anything is written.
    ''' </summary>
    Private Sub DataGridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
        Try
            DisableControls(GroupBox1)
            With DataGridView1
                If .Rows.Count > 0 Then

                    ' Cell indexes follow the column order of the grid's select: 0 ItemCode, 1
                    ' ItemName, 2 UName, 3 ItemUnit, 4 to 6 the rates, 7 SGST, 8 Discount, 9 CGST,
                    ' 10 Flag, 11 Stock, 12 HSNCode, 13 Barcode.
                    TxtItemCode.Text = Trim(.CurrentRow.Cells(0).Value)
                    TxtItemName.Text = Trim(.CurrentRow.Cells(1).Value)
                    txtUnicode.Text = Trim(.CurrentRow.Cells(2).Value)
                    ' ItemUnit is stored as the combo's list position plus one, so unit value 3
                    ' selects index 2. This lines up only while the units list keeps the order it
                    ' was loaded in, sorted by UCode.
                    CmbItemUnit.SelectedIndex = .CurrentRow.Cells(3).Value - 1
                    TxtRate1.Text = Trim(.CurrentRow.Cells(4).Value)
                    TxtRate2.Text = Trim(.CurrentRow.Cells(5).Value)
                    TxtRate3.Text = Trim(.CurrentRow.Cells(6).Value)
                    TxtDiscount.Text = Trim(.CurrentRow.Cells(8).Value)
                    TxtSGST.Text = Trim(.CurrentRow.Cells(7).Value)
                    TxtCGST.Text = Trim(.CurrentRow.Cells(9).Value)
                    ' Flag is stored as the text "1" or "0"; only "1" ticks the box.
                    CheckBox1.Checked = (Trim(.CurrentRow.Cells(10).Value) = "1")
                    txtStk.Text = Trim(.CurrentRow.Cells(11).Value)

                    TxtHSNCode.Text = Trim(.CurrentRow.Cells(12).Value)
                    TxtBarcode.Text = Trim(.CurrentRow.Cells(13).Value)
                End If

                TxtItemName.Focus()
                procflag = ""

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Error!")
        End Try
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        On Error GoTo L0
        ' Val of an empty or non-numeric code is 0, so a delete with no row loaded is refused
        ' here.
        If Val(TxtItemCode.Text) = 0 Then
            MsgBox("Please Select Item From List!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error!")
            TxtItemCode.Focus()
            Exit Sub
        End If

        DataGridView1.Enabled = True
        Dim msgresult As MsgBoxResult
        procflag = "D"
        TxtItemCode.Focus()
        If procflag = "D" Then
            ' OkOnly adds zero, so the box shows OK and Cancel.
            msgresult = MsgBox("do you want to delete record", MsgBoxStyle.OkCancel + MsgBoxStyle.OkOnly, "Confirmation")
            If msgresult = MsgBoxResult.Cancel Then
                tCntrFormat.ClearText(GroupBox1.Controls)
                DisableControls(False)
            Else
                ' The code goes through Val, so the statement always gets a number. Afterwards the
                ' grid and total are reloaded to drop the deleted row.
                tDataRtn.ExecNoQry("delete from ItemManagement where ItemCode=" & Val(TxtItemCode.Text))
                DataGridView1.DataSource = tDataRtn.RtnDataTable("select ItemCode,ItemName,UName,ItemUnit,Rate1,Rate2,Rate3,SGST,Discount,CGST,Flag,Stock,HSNCode,Barcode From  ItemManagement order by ItemCode")
                DataGridView1.RowHeadersVisible = False
                lblTotQty.Text = "Total Items:" & tDataRtn.RtnValue("tqty", "Select count(ItemCode) as tqty from ItemManagement")
                tCntrFormat.ClearText(GroupBox1.Controls)
                DisableControls(GroupBox1)
                procflag = ""
            End If
        Else
            procflag = ""
        End If
        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error!")
    End Sub

    Private Sub ItemManagement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo L0

        With DataGridView1
            .ReadOnly = True
            .RowHeadersVisible = False
            .EnableHeadersVisualStyles = False
            .ColumnHeadersDefaultCellStyle.BackColor = Color.Orange
            .ColumnHeadersDefaultCellStyle.ForeColor = Color.Black
            .Font = New Font("ARIAL", 9, FontStyle.Bold)
            .AllowUserToResizeColumns = False
            .AllowUserToOrderColumns = False
            .AllowUserToResizeRows = False
        End With

        ' Lists the machine's serial ports so the Send button has one to upload through.
        For xx As Int16 = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            cmbPort.Items.Add(My.Computer.Ports.SerialPortNames(xx))
        Next

        Me.KeyPreview = True
        GroupBox1.Enabled = False
        CmbItemUnit.Items.Clear()
        ' Units come in UCode order; SaveRec stores SelectedIndex plus one and the grid
        ' double-click reverses it, so this order must match the stored unit values.
        tDataRtn.FillDataCmb("select  UCode, UName  from units order by UCode", CmbItemUnit, "UName", "Ucode")
        tCntrFormat.ClearText(Me)
        DisableControls(GroupBox1)
        DataGridView1.DataSource = tDataRtn.RtnDataTable("select ItemCode,ItemName,UName,ItemUnit,Rate1,Rate2,Rate3,SGST,Discount,CGST,Flag,Stock,HSNCode,Barcode From  ItemManagement order by ItemCode")
        DataGridView1.RowHeadersVisible = False
        lblTotQty.Text = "Total Items:" & tDataRtn.RtnValue("tqty", "Select count(ItemCode) as tqty from ItemManagement")

        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error!")
    End Sub

    ''' <summary>
    ''' Only unlocks the fields loaded by a grid double-click. The change is written when SaveRec
    ''' runs with procflag "E".
    ''' </summary>
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        On Error GoTo L0
        If Val(TxtItemCode.Text) = 0 Then
            MsgBox("Please Select Item From List!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error!")
            TxtItemCode.Focus()
            Exit Sub
        End If
        GroupBox1.Enabled = True
        EnableControls(GroupBox1)
        DataGridView1.Enabled = True
        procflag = "E"
        TxtItemName.Focus()
        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error!")
    End Sub

    Private Sub ToolStripBtnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SaveRec()
    End Sub

    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        On Error GoTo L0
        If TxtSearchItemName.Text.Trim.Length > 0 Then
            ' Single quotes in the search text are doubled so the text stays inside the SQL
            ' literal. For example, O'NEIL becomes O''NEIL.
            DataGridView1.DataSource = tDataRtn.RtnDataTable("select ItemCode,ItemName,UName,ItemUnit,Rate1,Rate2,Rate3,SGST,Discount,CGST,Flag,Stock,HSNCode,Barcode From  ItemManagement where ItemName like '%" & TxtSearchItemName.Text.Trim.Replace("'", "''") & "%' order by ItemCode")
        Else
            DataGridView1.DataSource = tDataRtn.RtnDataTable("select ItemCode,ItemName,UName,ItemUnit,Rate1,Rate2,Rate3,SGST,Discount,CGST,Flag,Stock,HSNCode,Barcode From  ItemManagement order by ItemCode")
        End If
        ' The total always counts the whole table, not just the rows matching the search.
        lblTotQty.Text = "Total Items:" & tDataRtn.RtnValue("tqty", "Select count(ItemCode) as tqty from ItemManagement")
        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error!")
    End Sub

    Private Sub ToolStripBtnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripBtnSend.Click

        ' Without a port chosen, the button does nothing and shows no message.
        If cmbPort.Text.Length > 0 Then
            ' The old file is removed first so that no earlier copy stays at that path when
            ' CreateProductText writes it again.
            If File.Exists(gAppPath & "\textfile\PRODUCTS.txt") Then
                File.Delete(gAppPath & "\textfile\PRODUCTS.txt")
            End If

            CreateProductText()
            Dim uploader As New PC2M.PC2M
            uploader.UploadData(gAppPath & "\textfile\PRODUCTS.txt", cmbPort.Text, gBaudRate)
            MsgBox("Data Send Successfully", MsgBoxStyle.OkOnly, Nothing)
        End If

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo L0
        tCntrFormat.ClearText(GroupBox1.Controls)
        EnableControls(GroupBox1)
        procflag = "A"
        TxtItemCode.Text = tDataRtn.GetMaxNo("ItemCode", "ItemManagement", "")
        TxtItemName.Focus()
        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error!")
    End Sub

    Private Sub SaveRec()
        On Error GoTo L0
        Dim msgresult As MsgBoxResult
        ' Val turns a blank or non-numeric code into 0, so both are rejected here.
        If Val(TxtItemCode.Text) = 0 Then
            MsgBox("Please enter Item Code!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error!")
            TxtItemCode.Focus()
            Exit Sub
        End If

        If CmbItemUnit.SelectedIndex < 0 Then
            MsgBox("Please Select Unit!!!", MsgBoxStyle.OkOnly, "Error!")
            CmbItemUnit.Focus()
            Exit Sub
        End If

        ' Cancel clears and locks the fields and returns before anything is written.
        msgresult = MsgBox("Do You want save current changes....?", MsgBoxStyle.OkCancel + MsgBoxStyle.OkOnly, "modification")
        If msgresult = MsgBoxResult.Cancel Then
            tCntrFormat.ClearText(GroupBox1.Controls)
            DisableControls(GroupBox1)
            If BtnAddItem.Enabled Then BtnAddItem.Focus()
            Exit Sub
        End If

        ' The name is checked only after confirmation; an empty name stops the save with nothing
        ' changed.
        If Len(TxtItemName.Text) < 1 Then
            MsgBox("Please enter Item name!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error!")
            TxtItemName.Focus()
            Exit Sub
        End If

        If procflag = "A" Then
            TxtItemCode.Text = tDataRtn.GetMaxNo("ItemCode", "ItemManagement", "")
        Else
            ' Edit is delete then re-insert, in one transaction, so a failed insert leaves the row
            ' as it was.
            tDataRtn.BeginTrans()
            ' The old row is deleted by code inside the transaction, and the grid is reloaded
            ' before the insert. The grid briefly shows the table without this item.
            tDataRtn.ExecNoQry("delete from ItemManagement where ItemCode=" & Val(TxtItemCode.Text))
            DataGridView1.DataSource = tDataRtn.RtnDataTable("select ItemCode,ItemName,UName,ItemUnit,Rate1,Rate2,Rate3,SGST,Discount,CGST,Flag,Stock,HSNCode,barcode From  ItemManagement order by ItemCode")
            DataGridView1.RowHeadersVisible = False
        End If
        If procflag <> "D" Then
            ' If the code is still zero at this point, the transaction is rolled back and nothing
            ' is inserted.
            If Val(TxtItemCode.Text) = 0 Then
                tDataRtn.RollbackTrans()
                MsgBox("Please enter Item Code!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error!")
                TxtItemCode.Focus()
                Exit Sub
            End If


            ' Numeric fields go through Val, so a blank field is stored as 0 and "1.2.3" as 1.2.
            ' The name is trimmed and upper-cased, and text values have their quotes doubled. The
            ' unit is stored as list index plus one, and Flag as '1' or '0'.
            tDataRtn.ExecNoQry("insert into ItemManagement(ItemCode,ItemName,ItemUnit,SGST,CGST,Discount,Rate1,Rate2,Rate3,Uname,Flag,Stock,HSNCode,Barcode) values (" & Val(TxtItemCode.Text) & ",'" & Trim(TxtItemName.Text).ToUpper.Replace("'", "''") & "'," & CmbItemUnit.SelectedIndex + 1 & "," & Val(TxtSGST.Text) & "," & Val(TxtCGST.Text) & "," & Val(TxtDiscount.Text) & "," & Val(TxtRate1.Text) & "," & Val(TxtRate2.Text) & "," & Val(TxtRate3.Text) & ",'" & txtUnicode.Text.Trim.Replace("'", "''") & "','" & IIf(CheckBox1.Checked = True, "1", "0") & "', " & Val(txtStk.Text) & ",'" & Trim(TxtHSNCode.Text).Replace("'", "''") & "','" & Trim(TxtBarcode.Text).Replace("'", "''") & "')")
            tDataRtn.CommitTrans()
            DataGridView1.DataSource = tDataRtn.RtnDataTable("select ItemCode,ItemName,UName,ItemUnit,Rate1,Rate2,Rate3,SGST,Discount,CGST,Flag,Stock,HSNCode,Barcode From  ItemManagement order by ItemCode")
            lblTotQty.Text = "Total Items:" & tDataRtn.RtnValue("tqty", "Select count(ItemCode) as tqty from ItemManagement")
            DataGridView1.RowHeadersVisible = False
        End If

        DisableControls(GroupBox1)
        tCntrFormat.ClearText(GroupBox1.Controls)
        Exit Sub
L0:
        ' Any runtime error jumps here. Rolling back restores the row that an edit deleted.
        tDataRtn.RollbackTrans()
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error!")
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        SaveRec()
        ' SaveRec returns no result, so both files are regenerated even when the save was refused
        ' or cancelled.
        CreateProductText()
        CreateBarcodeText()
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Import.Click
        ' A gPenDrive value shorter than four characters counts as no preset path, and the user
        ' picks an Excel file instead.
        If gPenDrive.Trim.Length < 4 Then
            With OpenFileDialog1
                .FileName = ""
                .InitialDirectory = My.Application.Info.DirectoryPath
                .Filter = "Excel Files|*.xlsx;*.xls"
                .ShowDialog()
                ' Cancelling the dialog leaves FileName empty, so nothing is imported.
                If .FileName.Trim.Length > 0 Then
                    If ImportFromExcel(.FileName) = True Then
                        DataGridView1.DataSource = tDataRtn.RtnDataTable("select ItemCode,ItemName,UName,ItemUnit,Rate1,Rate2,Rate3,SGST,Discount,CGST,Flag,Stock,HSNCode,Barcode From  ItemManagement order by ItemCode")
                        MsgBox("Import Data Successfully!!!", MsgBoxStyle.OkOnly, "")
                    End If
                End If
            End With
        Else
            ' Only the last dot in the trimmed path is used. For "a.xlsx" xdot is 3 and Mid returns
            ' "XLSX". Any other extension goes through the text routine.
            Dim xdot As Int32 = InStrRev(gPenDrive.Trim, ".") + 1
            ' For "a.xls" xdot is 3 and Mid returns "xls", so it goes to the Excel routine. With
            ' no dot in the path, xdot is 1 and the first four characters are tested instead.
            If UCase(Mid(gPenDrive.Trim, xdot, 4)) <> "XLS" And UCase(Mid(gPenDrive.Trim, xdot, 4)) <> "XLSX" Then
                If ImportFromText(gPenDrive) = True Then MsgBox("Import Data Successfully!!!", MsgBoxStyle.OkOnly, "")
            Else
                If ImportFromExcel(gPenDrive) = True Then MsgBox("Import Data Successfully!!!", MsgBoxStyle.OkOnly, "")
            End If
            ' The grid is reloaded whether or not the import reported success.
            DataGridView1.DataSource = tDataRtn.RtnDataTable("select ItemCode,ItemName,UName,ItemUnit,Rate1,Rate2,Rate3,SGST,Discount,CGST,Flag,Stock,HSNCode,Barcode From  ItemManagement order by ItemCode")
        End If

    End Sub

    Private Sub Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Export.Click

        ' Same preset-path rule as Import. The extension test below decides between the Excel and
        ' text writers.
        If gPenDrive.Trim.Length < 4 Then
            Dim sfd As New SaveFileDialog
            sfd.Filter = "Excel Files|*.xlsx;*.xlsx"
            sfd.Title = "Select Excel Files Path"
            sfd.ShowDialog()
            ' An empty FileName after the dialog means the user cancelled, and no export runs.
            If sfd.FileName.Trim().Length > 0 Then
                If ExpProduct(sfd.FileName) = True Then
                    MsgBox("Export Data Successfully!!!", MsgBoxStyle.OkOnly, "")
                End If
            End If
        Else
            Dim xdot As Int32 = InStrRev(gPenDrive.Trim, ".") + 1
            If UCase(Mid(gPenDrive.Trim, xdot, 4)) <> "XLS" And UCase(Mid(gPenDrive.Trim, xdot, 4)) <> "XLSX" Then
                If ExpTextFile(gPenDrive) = True Then MsgBox("Export Data Successfully!!!", MsgBoxStyle.OkOnly, "")
            Else
                If ExpProduct(gPenDrive) = True Then MsgBox("Export Data Successfully!!!", MsgBoxStyle.OkOnly, "")
            End If
        End If

    End Sub
    Private Sub txtUnicode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUnicode.GotFocus
        ' Sends Alt+Shift when the field gains focus and again when it loses focus. On Windows
        ' this key pair is commonly the shortcut that switches keyboard layout, so the field can
        ' be typed in another layout.
        System.Windows.Forms.SendKeys.Send("%+")
    End Sub

    Private Sub txtUnicode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUnicode.LostFocus
        System.Windows.Forms.SendKeys.Send("%+")
    End Sub

    ''' <summary>
    ''' Shared by every numeric field. It lets digits, the dot and backspace (code 8) through; code
    ''' 46 is the dot again.
    ''' </summary>
    Private Sub TxtNumber_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtSGST.KeyPress, TxtCGST.KeyPress, TxtDiscount.KeyPress, TxtRate1.KeyPress, TxtRate2.KeyPress, TxtRate3.KeyPress, txtStk.KeyPress
        If e.KeyChar = "." Then Exit Sub
        If Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then Exit Sub
        ' Any other character is replaced with an empty character so it is not typed. Several dots
        ' can still be entered, and Val later reads only up to the second one.
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then e.KeyChar = ""
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        On Error GoTo L0
        ' Reloads the full list and total, which also clears any search filter applied by
        ' BtnSearch.
        DataGridView1.DataSource = tDataRtn.RtnDataTable("select ItemCode,ItemName,UName,ItemUnit,Rate1,Rate2,Rate3,SGST,Discount,CGST,Flag,Stock,HSNCode,Barcode From  ItemManagement order by ItemCode")
        lblTotQty.Text = "Total Items:" & tDataRtn.RtnValue("tqty", "Select count(ItemCode) as tqty from ItemManagement")
        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error!")

    End Sub

End Class
