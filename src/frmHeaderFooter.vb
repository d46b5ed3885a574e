' Edits ten numbered header/footer lines kept in the HeadFoot table, each with text, a T/F flag
' and a font size. Load lists the serial ports, sets each text box's width from strVersion and
' copies the stored rows into the matching controls by Srno. Save wipes the table, writes all ten
' rows back from the controls using the same width, then calls CreateHeadFoot. Send deletes any
' old HEADER.txt under gAppPath\textfile, calls CreateHeadFoot and uploads that path through PC2M
' on the chosen port.
Imports PC2M
Imports System.Data.OleDb
Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.PowerPacks

Public Class frmHeaderFooter
    '*********************************************************************************************
    '*********************************************************************************************
    Private Sub frmHeaderFooter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter moves focus as Tab does; this reaches child controls only because Load sets
        ' KeyPreview to True.
        If (e.KeyCode = Keys.Enter) Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    '*********************************************************************************************
    '*********************************************************************************************
    Private Sub frmHeaderFooter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.KeyPreview = True
        Dim i As Short
        ' Every serial port name the machine reports is offered in cmbPort; Send does nothing
        ' while cmbPort is empty.
        For i = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            cmbPort.Items.Add(My.Computer.Ports.SerialPortNames.Item(i))
        Next i
        ' The width is 32 characters when strVersion, trimmed and upper-cased, equals "2INCH", and
        ' 48 for anything else; Save centres text to this same width.
        txtHeader1.MaxLength = IIf(Trim(UCase(strVersion)) = "2INCH", 32, 48)
        txtHeader2.MaxLength = IIf(Trim(UCase(strVersion)) = "2INCH", 32, 48)
        txtHeader3.MaxLength = IIf(Trim(UCase(strVersion)) = "2INCH", 32, 48)
        txtHeader4.MaxLength = IIf(Trim(UCase(strVersion)) = "2INCH", 32, 48)
        txtHeader5.MaxLength = IIf(Trim(UCase(strVersion)) = "2INCH", 32, 48)
        txtHeader6.MaxLength = IIf(Trim(UCase(strVersion)) = "2INCH", 32, 48)
        txtHeader7.MaxLength = IIf(Trim(UCase(strVersion)) = "2INCH", 32, 48)
        txtHeader8.MaxLength = IIf(Trim(UCase(strVersion)) = "2INCH", 32, 48)
        txtHeader9.MaxLength = IIf(Trim(UCase(strVersion)) = "2INCH", 32, 48)
        txtHeader10.MaxLength = IIf(Trim(UCase(strVersion)) = "2INCH", 32, 48)
        Dim hDataset As OleDb.OleDbDataReader = Nothing
        Try
            ' DataLoader fills hDataset by reference, and rows come back ordered by Srno.
            tDataRtn.DataLoader("select * from HeadFoot  Order By Srno ", hDataset)
            While hDataset.Read
                Dim bData As String = Trim(hDataset.Item("txtdata").ToString)
                ' Val reads the number from the srno text; rows outside 1 to 10 match no branch
                ' and are skipped, and a repeated srno overwrites the earlier row's values.
                Dim bSrno As Double = Val(hDataset.Item("srno").ToString)
                If bSrno = 1 Then
                    txtHeader1.Text = bData
                    CheckBox1.Checked = (Trim(hDataset.Item("TF").ToString) = "T")
                    ' FontSize is stored as the list index times ten, so "20" selects index 2; an
                    ' index outside the list throws, the Catch below reports it and later rows are
                    ' not loaded.
                    ComboBox1.SelectedIndex = Trim(hDataset.Item("FontSize").ToString) / 10
                ElseIf bSrno = 2 Then
                    txtHeader2.Text = bData
                    CheckBox2.Checked = (Trim(hDataset.Item("TF").ToString) = "T")
                    ComboBox2.SelectedIndex = Trim(hDataset.Item("FontSize").ToString) / 10
                ElseIf bSrno = 3 Then
                    txtHeader3.Text = bData
                    CheckBox3.Checked = (Trim(hDataset.Item("TF").ToString) = "T")
                    ComboBox3.SelectedIndex = Trim(hDataset.Item("FontSize").ToString) / 10
                ElseIf bSrno = 4 Then
                    txtHeader4.Text = bData
                    CheckBox4.Checked = (Trim(hDataset.Item("TF").ToString) = "T")
                    ComboBox4.SelectedIndex = Trim(hDataset.Item("FontSize").ToString) / 10
                ElseIf bSrno = 5 Then
                    txtHeader5.Text = bData
                    CheckBox5.Checked = (Trim(hDataset.Item("TF").ToString) = "T")
                    ComboBox5.SelectedIndex = Trim(hDataset.Item("FontSize").ToString) / 10
                ElseIf bSrno = 6 Then
                    txtHeader6.Text = bData
                    CheckBox6.Checked = (Trim(hDataset.Item("TF").ToString) = "T")
                    ComboBox6.SelectedIndex = Trim(hDataset.Item("FontSize").ToString) / 10
                ElseIf bSrno = 7 Then
                    txtHeader7.Text = bData
                    CheckBox7.Checked = (Trim(hDataset.Item("TF").ToString) = "T")
                    ComboBox7.SelectedIndex = Trim(hDataset.Item("FontSize").ToString) / 10
                ElseIf bSrno = 8 Then
                    txtHeader8.Text = bData
                    CheckBox8.Checked = (Trim(hDataset.Item("TF").ToString) = "T")
                    ComboBox8.SelectedIndex = Trim(hDataset.Item("FontSize").ToString) / 10
                ElseIf bSrno = 9 Then
                    txtHeader9.Text = bData
                    CheckBox9.Checked = (Trim(hDataset.Item("TF").ToString) = "T")
                    ComboBox9.SelectedIndex = Trim(hDataset.Item("FontSize").ToString) / 10
                ElseIf bSrno = 10 Then
                    txtHeader10.Text = bData
                    CheckBox10.Checked = (Trim(hDataset.Item("TF").ToString) = "T")
                    ComboBox10.SelectedIndex = Trim(hDataset.Item("FontSize").ToString) / 10
                End If
            End While
            hDataset.Close()
        Catch ex As Exception
            ' Controls filled before the failure keep their values.
            MsgBox(ex.Message)
        End Try
    End Sub
    '*********************************************************************************************
    '*********************************************************************************************
    Private Sub Btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Save.Click

        Dim Response As MsgBoxResult

        Response = MsgBox("Do You Want save Record ?", vbQuestion + vbYesNo, "Confirmation !")
        If Response = MsgBoxResult.No Then Exit Sub
        ' From here on any error jumps to tagErrSave; because the delete runs first, a failure
        ' partway through leaves only the rows inserted so far.
        On Error GoTo tagErrSave
        Dim hstrpara2 As String = Nothing
        Dim hTF As String = Nothing
        Dim htext As String = Nothing
        Open_DB_Connection()

        Dim tcmd As OleDbCommand
        ' Every row is removed before the rewrite, so a completed save leaves exactly the ten rows
        ' SrNo 1 to 10.
        tcmd = New OleDbCommand("Delete from HeadFoot ", cn)
        tcmd.ExecuteNonQuery()
        ' The loop counter both picks the control set and becomes the SrNo of the inserted row.
        For i = 1 To 10
            Select Case i
                Case 1
                    ' hstrpara2 holds the index times ten as text, e.g. index 3 gives "30"; with
                    ' nothing selected the index is -1, giving "-10".
                    htext = txtHeader1.Text : hTF = IIf(CheckBox1.Checked, "T", "F") : hstrpara2 = ComboBox1.SelectedIndex * 10
                Case 2
                    htext = txtHeader2.Text : hTF = IIf(CheckBox2.Checked, "T", "F") : hstrpara2 = ComboBox2.SelectedIndex * 10
                Case 3
                    htext = txtHeader3.Text : hTF = IIf(CheckBox3.Checked, "T", "F") : hstrpara2 = ComboBox3.SelectedIndex * 10
                Case 4
                    htext = txtHeader4.Text : hTF = IIf(CheckBox4.Checked, "T", "F") : hstrpara2 = ComboBox4.SelectedIndex * 10
                Case 5
                    htext = txtHeader5.Text : hTF = IIf(CheckBox5.Checked, "T", "F") : hstrpara2 = ComboBox5.SelectedIndex * 10
                Case 6
                    htext = txtHeader6.Text : hTF = IIf(CheckBox6.Checked, "T", "F") : hstrpara2 = ComboBox6.SelectedIndex * 10
                Case 7
                    htext = txtHeader7.Text : hTF = IIf(CheckBox7.Checked, "T", "F") : hstrpara2 = ComboBox7.SelectedIndex * 10
                Case 8
                    htext = txtHeader8.Text : hTF = IIf(CheckBox8.Checked, "T", "F") : hstrpara2 = ComboBox8.SelectedIndex * 10
                Case 9
                    htext = txtHeader9.Text : hTF = IIf(CheckBox9.Checked, "T", "F") : hstrpara2 = ComboBox9.SelectedIndex * 10
                Case 10
                    htext = txtHeader10.Text : hTF = IIf(CheckBox10.Checked, "T", "F") : hstrpara2 = ComboBox10.SelectedIndex * 10
            End Select

            ' OleDb binds "?" placeholders by position, so the parameters below must be added in
            ' this column order; their names are not used for matching.
            tcmd.CommandText = "Insert into HeadFoot(SrNo,txtdata,FontSize,TF) values(?,?,?,?)"  ' for Insert record in table
            ' The same command object is reused for every row, so the previous row's parameters
            ' are cleared first.
            tcmd.Parameters.Clear()
            tcmd.Parameters.AddWithValue("@SrNo", i)
            ' The text is passed to AlignCenter with the same 32 or 48 width that Load applies as
            ' MaxLength.
            tcmd.Parameters.AddWithValue("@txtdata", AlignCenter(htext, IIf(Trim(UCase(strVersion)) = "2INCH", 32, 48)))
            ' Format "00" gives at least two digits, so index 0 is stored as "00" and index 1 as
            ' "10".
            tcmd.Parameters.AddWithValue("@FontSize", Format((Val(hstrpara2)), "00"))
            ' A space is appended to the flag; Load trims the value before comparing it with "T",
            ' so the padding does not affect reading.
            tcmd.Parameters.AddWithValue("@TF", hTF & " ")

            tcmd.ExecuteNonQuery()

        Next
        ' The table is rewritten before CreateHeadFoot runs.
        Call CreateHeadFoot()
        Exit Sub
tagErrSave:
        ' Err.Description carries the message of whichever step failed, whether the delete, an
        ' insert or CreateHeadFoot.
        MsgBox(Err.Description, , "Error!")
        Exit Sub
    End Sub
    '*********************************************************************************************
    '*********************************************************************************************
    Private Sub Btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        Dim Response As MsgBoxResult
        ' Answering No leaves the form open with its unsaved edits intact.
        Response = MsgBox("Do U Want to Exit?", vbYesNo, "Confirmation")   'Display message.
        If Response = MsgBoxResult.Yes Then
            Me.Close()
            Exit Sub
        Else
            Exit Sub
        End If
    End Sub
    '*********************************************************************************************
    '*********************************************************************************************
    Private Sub ToolStripBtnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripBtnSend.Click
        ' Without a selected or typed port name, nothing is sent and no message is shown.
        If cmbPort.Text.Length > 0 Then
            ' The old file is deleted first, so the upload reads the file that CreateHeadFoot
            ' produces rather than leftover content.
            If File.Exists(gAppPath & "\textfile\HEADER.txt") Then File.Delete(gAppPath & "\textfile\HEADER.txt")
            Call CreateHeadFoot()
            Dim objPC2M As New PC2M.PC2M
            ' The upload uses the HEADER.txt path, the chosen port name and the baud rate held in
            ' gBaudRate.
            objPC2M.UploadData(gAppPath & "\textfile\HEADER.txt", cmbPort.Text, gBaudRate)
            MsgBox("Data Send Successfully")
        End If
    End Sub
    '*********************************************************************************************
    '*********************************************************************************************
End Class
