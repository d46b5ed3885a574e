' Keeps the Units table in step with a Windows form: the grid lists every row ordered by UCode,
' Panel1 holds one unit's fields, and the Add, Edit, Update and Delete buttons write changes
' through OleDb commands and the tDataRtn helper. Any change to txtUCode runs a lookup that
' refills the UName, UmName and USymbol boxes and the UFrac check box from the matching row, and
' other handlers rely on that refill. The procflag field carries the mode from Btn_Add_Click or a
' grid double-click into SaveRec, so Add must run before Update for a new row to take a fresh
' code. Units can also be sent over a chosen serial port as UNITS.txt, or imported from and
' exported to Excel or text files, either through a file dialog or at a fixed path on the drive in
' gPenDrive.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports System.Drawing
Imports System.Windows.Forms
Imports Microsoft.Office.Interop



Public Class frmUnit

    ''' <summary>
    ''' SaveRec reads this mode: "A" takes a new code from GetMaxNo, any other value deletes the
    ''' existing row first, and "D" skips the insert.
    ''' </summary>
    Dim procflag As String
    Private Sub frmUnit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Enter is turned into Tab so focus moves to the next field; this reaches every control
        ' because Load sets KeyPreview.
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub frmUnit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Short
        ' cmbPort lists only the serial ports present when the form loads; ToolStripBtnSend
        ' uploads through the port picked here.
        For i = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            cmbPort.Items.Add(My.Computer.Ports.SerialPortNames.Item(i))
        Next

        Me.KeyPreview = True
        ' The fields stay locked until Add or Edit enables the panel.
        Panel1.Enabled = False
        fillGrid()

        DataGridView_Units.ReadOnly = True
        DataGridView_Units.RowHeadersVisible = False
        DataGridView_Units.EnableHeadersVisualStyles = False
        DataGridView_Units.ColumnHeadersDefaultCellStyle.BackColor = Color.Orange
        DataGridView_Units.ColumnHeadersDefaultCellStyle.ForeColor = Color.Black
        DataGridView_Units.Font = New Font("ARIAL", 9, FontStyle.Bold)
        DataGridView_Units.AllowUserToResizeColumns = False
        DataGridView_Units.AllowUserToOrderColumns = False
        DataGridView_Units.AllowUserToResizeRows = False

    End Sub

    Private Sub Btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Add.Click
        ' Add refreshes the grid, clears and unlocks the panel, sets procflag to "A" and proposes
        ' the next code; any error on the way jumps to Errhand.
        fillGrid()
        On Error GoTo Errhand
        tCntrFormat.ClearText(Me.Panel1.Controls)
        Panel1.Enabled = True
        EnableControls(Panel1)
        procflag = "A"          ' a for add
        ' Setting the code fires txtUCode_TextChanged, which finds no row for a new code and so
        ' leaves the other fields empty.
        txtUCode.Text = tDataRtn.GetMaxNo("UCode", "Units", "")
        txtUName.Focus()
        Exit Sub
Errhand:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error!")

    End Sub

    Sub new_Unit()


        Try
            Open_DB_Connection()
            Dim Code As Integer
            Dim num As Integer
            Dim sqlstr As New OleDbCommand("select UCode from Units", cn)
            Dim dr As OleDbDataReader = sqlstr.ExecuteReader()

            If dr.HasRows Then
                While dr.Read

                    ' After the loop num holds the UCode of the last row read; if that row has 7,
                    ' the box shows 8. With no rows it shows 1.
                    num = dr("UCode")

                End While
                Code = num
                Code = Code + 1
                txtUCode.Text = Code.ToString
            Else

                num = 1
                txtUCode.Text = num.ToString
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    ' Inserts the unit into the database.
    Sub insert_Unit()


        Dim sqlstr As OleDbCommand

        Dim flag As Boolean = True

        ' UName and UmName must both be filled; USymbol may be left empty.
        If txtUName.Text.Length = 0 Or txtUMName.Text.Length = 0 Then flag = False

        If flag = True Then

            Try

                Open_DB_Connection()
                ' UCode and UFrac are written into the SQL text, while the three strings bind to
                ' the ? marks; OleDb binds these by position, so the AddWithValue calls must stay
                ' in column order. UFrac is 1 when CheckBox1 is checked, else 0, and a non-numeric
                ' code becomes 0 through Val.
                sqlstr = New OleDbCommand("insert into Units(UCode,UName,UmName,USymbol,UFrac) values(" & Val(txtUCode.Text) & ",?,?,?," & IIf(CheckBox1.Checked = True, 1, 0) & "   )", cn)
                sqlstr.Parameters.AddWithValue("@UName", Trim(txtUName.Text))
                sqlstr.Parameters.AddWithValue("@UmName", Trim(txtUMName.Text))
                sqlstr.Parameters.AddWithValue("@USymbol", Trim(txtUSymbol.Text))
                sqlstr.ExecuteNonQuery()
                ' CreateUnit runs after each successful insert; ToolStripBtnSend deletes
                ' UNITS.txt, calls CreateUnit and then uploads that same path.
                CreateUnit()
                MsgBox("Unit Entered Successfully")

                txtUCode.Clear()
                txtUName.Clear()
                txtUMName.Clear()
                txtUSymbol.Clear()

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If

        ' On a rejected entry Add is disabled and the fields are cleared, so the user starts the
        ' unit again.
        If flag = False Then
            MsgBox("Please Enter All Details Correctly")
            Btn_Add.Enabled = False
            txtUCode.Clear()
            txtUName.Clear()
            txtUMName.Clear()
            txtUSymbol.Clear()
            txtUName.Focus()
        End If

    End Sub

    ' Cancels the entry and clears the code from the screen.
    Private Sub Btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Cancel puts the buttons back in their browsing state and locks the code box again.
        Btn_Add.Enabled = True
        Btn_delete.Visible = True
        Btn_edit.Enabled = True
        Btn_delete.Enabled = True
        txtUCode.Clear()
        txtUCode.Enabled = False
    End Sub

    ' Enables the text boxes for input.
    Private Sub Btn_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_edit.Click

        ' Val gives 0 for empty or non-numeric text, so a code of 0 means no unit is selected.
        If Val(txtUCode.Text) = 0 Then
            MsgBox("Please Select Unit From List!", MsgBoxStyle.Critical, "Error!")
            txtUCode.Focus()
            Exit Sub
        End If

        DataGridView_Units.Enabled = True
        Panel1.Enabled = True
        EnableControls(Panel1)
        ' The code box is unlocked so a different code can be typed, which reloads the fields
        ' through txtUCode_TextChanged.
        txtUCode.Enabled = True
        txtUCode.Focus()
        Btn_update.Enabled = True
    End Sub

    ' Shows the units in the grid.
    Sub fillGrid()


        Dim dtbl1 As New DataTable

        Try

            Open_DB_Connection()

            ' The old binding is dropped before the new table is attached.
            DataGridView_Units.DataSource = Nothing

            Dim mySqlDa As New OleDbDataAdapter("Select *  from Units order by Ucode ", cn)

            mySqlDa.Fill(dtbl1)

            DataGridView_Units.DataSource = dtbl1
            ' The second column, UName when the table's columns keep the order the grid shows,
            ' gets a fixed width; select * must return at least two columns.
            DataGridView_Units.Columns.Item(1).Width = 232

            mySqlDa.Dispose()
            dtbl1.Dispose()
            ' Every database method calls Open_DB_Connection first, so closing the shared cn here
            ' does not break later calls.
            cn.Close()

        Catch ex As Exception

            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub DataGridView_Units_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView_Units.MouseDoubleClick

        ' An empty list has no current row, and nothing to load.
        If DataGridView_Units.CurrentRow Is Nothing Then Exit Sub
        Panel1.Enabled = False
        ' Setting the code fires txtUCode_TextChanged, which reloads all four fields from the
        ' table before the next line sets UName from the grid.
        txtUCode.Text = DataGridView_Units.CurrentRow.Cells(0).Value
        txtUName.Text = DataGridView_Units.CurrentRow.Cells(1).Value
        ' An empty procflag makes SaveRec treat the loaded row as an edit of its own code.
        procflag = ""

    End Sub


    Private Sub txtUCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUCode.LostFocus
        On Error GoTo Errhand
        Open_DB_Connection()

        Dim cmd As OleDbCommand

        ' An empty or zero code is not checked.
        If Val(txtUCode.Text) = 0 Then
            Exit Sub
        End If
        cmd = New OleDbCommand("select * from Units where Ucode=" & Val(txtUCode.Text), cn)
        ' The command returns nothing to the form; the test below relies on txtUName, which
        ' txtUCode_TextChanged has already filled from the matching row or emptied when none
        ' exists.
        cmd.ExecuteNonQuery()

        If Len(Trim(txtUName.Text)) < 1 Then
            MsgBox("Invalid User ID!!!", , "Error")
            txtUCode.Text = ""
            txtUCode.Focus()
            Exit Sub
        End If

        Exit Sub
Errhand:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error!")

    End Sub
    Private Sub txtUCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUCode.TextChanged

        Dim num As Integer

        Try
            ' CInt throws on empty or non-numeric text; the error is swallowed and num stays 0, so
            ' the lookup then searches for code 0.
            num = CInt(txtUCode.Text)
        Catch ex As Exception
        End Try

        Try

            Open_DB_Connection()


            Dim sqlstr As New OleDbCommand("select * from Units where Ucode=" & num, cn)

            Dim dr As OleDbDataReader = sqlstr.ExecuteReader()

            ' The fields are emptied first, so when no row matches they show no other unit's data.
            txtUName.Text = ""
            txtUMName.Text = ""
            txtUSymbol.Text = ""
            CheckBox1.Checked = False
            While dr.Read


                txtUName.Text = dr("Uname").ToString
                txtUMName.Text = dr("UmName").ToString
                txtUSymbol.Text = dr("USymbol").ToString
                ' A UFrac of zero or one that Val reads as zero leaves the box unchecked; any
                ' other value checks it.
                If Val(dr("UFrac").ToString) = 0 Then
                    CheckBox1.Checked = False
                Else
                    CheckBox1.Checked = True
                End If

            End While

            cn.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ' Updates the unit when the user changes its data.
    Sub update_Data()

        ' The old row is deleted before insert_Unit runs its empty-field checks.
        tDataRtn.ExecNoQry("Delete from units where ucode=" & Val(txtUCode.Text))
        ' insert_Unit writes the row back with the code still in txtUCode, so the unit keeps its
        ' UCode.
        insert_Unit()

    End Sub

    Private Sub Btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_update.Click
        ' CreateUnit and the grid refresh run even when SaveRec returns early or the user cancels.
        SaveRec()
        CreateUnit()
        fillGrid()
    End Sub

    ' Deletes the unit from the database.
    Sub delete_Data()
        Try

            ' The row is chosen by Val of the code box, as in every other statement on this form.
            tDataRtn.ExecNoQry("Delete from units where ucode=" & Val(txtUCode.Text))

            MsgBox("Data Deleted Successfully")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Btn_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_delete.Click

        If Val(txtUCode.Text) = 0 Then
            MsgBox("Please Select Unit From List!", MsgBoxStyle.Critical, "Error!")
            txtUCode.Focus()
            Exit Sub
        End If

        Panel1.Enabled = True
        DataGridView_Units.Enabled = True

        If txtUCode.Text = "" Then
            MsgBox("Please Enter User Code")
            txtUCode.Enabled = True
            txtUCode.Focus()
        Else

            ' After deleting, the grid is reloaded and the fields cleared so the deleted unit no
            ' longer shows.
            delete_Data()
            fillGrid()
            txtUCode.Clear()
            txtUName.Clear()
            txtUMName.Clear()
            txtUSymbol.Clear()
        End If


    End Sub

    Private Sub Btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        Dim answer As MsgBoxResult

        answer = MsgBox("Do U Want to Exit?", vbYesNo, "Confirmation")


        ' Only Yes closes the form; No leaves it open.
        If answer = vbYes Then
            Me.Close()
        Else

        End If

    End Sub

    Private Sub txtUCode_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUCode.Validated

    End Sub

    Private Sub DataGridView_Units_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_Units.CellContentClick

    End Sub

    Private Sub ToolStripBtnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripBtnSend.Click
        ' Nothing is sent while no port is chosen.
        If cmbPort.Text.Length > 0 Then
            ' The old file is removed first, so the upload sends whatever CreateUnit leaves at
            ' that path.
            If IO.File.Exists(gAppPath & "\textfile\UNITS.txt") Then
                IO.File.Delete(gAppPath & "\textfile\UNITS.txt")
            End If
            CreateUnit()
            Dim pcLink As New PC2M.PC2M
            ' The file goes to the chosen port at the rate in gBaudRate.
            pcLink.UploadData(gAppPath & "\textfile\UNITS.txt", cmbPort.Text, gBaudRate)

            MsgBox("Data Send Successfully")
        End If

    End Sub

    Private Sub txtUMName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUMName.GotFocus
        ' Alt+Shift is sent once on entering and once on leaving, so any toggle it causes is
        ' undone when focus moves on.
        SendKeys.Send("%+")
    End Sub

    Private Sub txtUMName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUMName.LostFocus
        SendKeys.Send("%+")
    End Sub

    Private Sub txtUMName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUMName.TextChanged

    End Sub

    Private Sub SaveRec()
        On Error GoTo Errhand

        Dim ch As MsgBoxResult

        ' A code that Val reads as 0 stops the save before anything is written.
        If Val(txtUCode.Text) = 0 Then
            MsgBox("Please Enter Unit Code!!!", MsgBoxStyle.Critical, "Error!")
            txtUCode.Focus()
            Exit Sub
        End If

        ch = MsgBox("Do You want save current changes....?", MsgBoxStyle.OkCancel, "modification")
        ' Cancel clears the panel and writes nothing.
        If ch = vbCancel Then

            tCntrFormat.ClearText(Me.Panel1.Controls)
            If Btn_Add.Enabled = True Then
                Btn_Add.Focus()
            End If
            Exit Sub
        End If


        If procflag = "A" Then
            ' In add mode the code is taken again from GetMaxNo at save time, replacing the one
            ' shown since Add.
            txtUCode.Text = tDataRtn.GetMaxNo("UCode", "Units", "")

        Else
            ' Any other procflag means an edit: the row with this code is deleted and then
            ' inserted again with the current field values, so the edit keeps the same UCode. The
            ' two stand together in one transaction, so a failed insert leaves the row as it was.
            tDataRtn.BeginTrans()
            tDataRtn.ExecNoQry("delete from Units where UCode=" & Val(txtUCode.Text))
            ' The grid is rebound inside the transaction, after the delete and before the insert.
            DataGridView_Units.DataSource = tDataRtn.RtnDataTable("select UCode,UName,UmName,USymbol,UFrac From  Units order by UCode")
            DataGridView_Units.RowHeadersVisible = False
        End If

        If procflag <> "D" Then

            ' Rollback here covers the edit path, where a transaction was begun above.
            If Len(txtUCode.Text.Trim()) < 1 Then
                tDataRtn.RollbackTrans()
                MsgBox("Please enter Unit Details!", MsgBoxStyle.Critical, "Error!")
                txtUCode.Focus()
                Exit Sub
            End If

            ' Here the strings are built into the SQL with each single quote doubled, so a symbol
            ' such as Kg's is written as 'Kg''s'.
            tDataRtn.ExecNoQry("insert into Units(UCode,UName,UmName,USymbol,UFrac) values(" & Val(txtUCode.Text) & ",'" & Trim(txtUName.Text).Replace("'", "''") & "','" & Trim(txtUMName.Text).Replace("'", "''") & "','" & Trim(txtUSymbol.Text).Replace("'", "''") & "'," & IIf(CheckBox1.Checked = True, 1, 0) & "   )")
            tDataRtn.CommitTrans()
            DataGridView_Units.DataSource = tDataRtn.RtnDataTable("select UCode,UName,UmName,USymbol,UFrac From  Units order by UCode")
            DataGridView_Units.RowHeadersVisible = False
        End If
        ' After a save the grid is reloaded, the fields locked and cleared.
        fillGrid()

        DisableControls(Panel1)
        tCntrFormat.ClearText(Me.Panel1.Controls)

        Exit Sub
Errhand:
        ' A runtime error at any step rolls back and shows its description.
        tDataRtn.RollbackTrans()
        MsgBox(Err.Description, , "Error!")

    End Sub

    Private Sub Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Import.Click
        ' When gPenDrive is shorter than four characters the user picks a file; otherwise the file
        ' is the first three characters of gPenDrive, a drive root such as "E:\", followed by
        ' gImpExpUnitFile.
        If gPenDrive.Trim.Length < 4 Then
            With OpenFileDialog1
                .FileName = ""
                .InitialDirectory = My.Application.Info.DirectoryPath
                .Filter = "Excel Files|*.xlsx;*.xls"
                .ShowDialog()
                If .FileName.Trim.Length > 0 Then
                    If ImportFromExcel_UNIT(.FileName) = True Then
                        DataGridView_Units.DataSource = tDataRtn.RtnDataTable("select UCode,UName,UmName,USymbol From  Units order by UCode")
                        MsgBox("Import Data Successfully!!!", , "")
                    End If
                End If
            End With
        Else
            Dim TargetFilePath As String = Mid(gPenDrive, 1, 3) & gImpExpUnitFile
            ' DotLoc points just past the last dot in the trimmed path. For "E:\UNIT.XLS" the dot
            ' is at 8, so DotLoc is 9 and Mid returns "XLS". Any other extension is treated as a
            ' text file.
            Dim DotLoc As Integer = InStrRev(TargetFilePath.Trim, ".") + 1
            ' Mid takes up to four characters after the dot, so "E:\UNIT.XLSX" yields "XLSX" and
            ' goes to the Excel importer.
            If (UCase(Mid(TargetFilePath.Trim, DotLoc, 4)) <> "XLS") And (UCase(Mid(TargetFilePath.Trim, DotLoc, 4)) <> "XLSX") Then
                If ImportUnitText(TargetFilePath.Trim) = True Then MsgBox("Import Data Successfully!!!", , "")
            Else
                If ImportFromExcel_UNIT(TargetFilePath.Trim) = True Then MsgBox("Import Data Successfully!!!", , "")
            End If
        End If

        ' The grid is reloaded whatever the outcome, even after a cancelled dialog, and shows four
        ' columns without UFrac.
        DataGridView_Units.DataSource = tDataRtn.RtnDataTable("select UCode,UName,UmName,USymbol From  Units order by UCode")
    End Sub

    Private Sub Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Export.Click
        ' Export picks its target the same way as Import: a save dialog unless gPenDrive names a
        ' drive.
        If gPenDrive.Trim.Length < 4 Then
            Dim saveFiledialog As New SaveFileDialog
            With saveFiledialog
                .Filter = "Excel Files|*.xlsx;*.xlsx"
                .Title = "Select Excel Files Path"
                .ShowDialog()
                If .FileName.Trim.Length > 0 Then
                    If ExpUnit(.FileName) = True Then
                        MsgBox("Export Data Successfully!!!", , "")
                    End If
                End If
            End With
        Else
            Dim TargetFilePath As String = Mid(gPenDrive, 1, 3) & gImpExpUnitFile
            ' DotLoc points just past the last dot, as in Import; "XLS" or "XLSX" goes to ExpUnit
            ' and any other extension to the text exporter.
            Dim DotLoc As Integer = InStrRev(TargetFilePath.Trim, ".") + 1
            If (UCase(Mid(TargetFilePath.Trim, DotLoc, 4)) <> "XLS") And (UCase(Mid(TargetFilePath.Trim, DotLoc, 4)) <> "XLSX") Then
                If ExpUnit_TextFile(TargetFilePath.Trim) = True Then MsgBox("Export Data Successfully!!!", , "")
            Else
                If ExpUnit(TargetFilePath.Trim) = True Then MsgBox("Export Data Successfully!!!", , "")
            End If
        End If

    End Sub

End Class
