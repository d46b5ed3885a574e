Imports PC2M
Imports System.io
Public Class frmuser
    Private procflag As String

    ''' <summary>
    ''' With KeyPreview turned on in Load, the form sees keys before the focused control, so
    ''' pressing Enter moves focus to the next control the same way Tab does.
    ''' </summary>
    Private Sub frmuser_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub frmuser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Int16
        ' Fills the port drop-down with the serial port names found on this computer; the Send
        ' toolbar button does nothing until one is chosen.
        For i = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            cmbPort.Items.Add(My.Computer.Ports.SerialPortNames.Item(i))
        Next
        Me.KeyPreview = True
        ' The edit panel starts locked; Add and Edit unlock it, and a grid double-click locks it
        ' again.
        Panel1.Enabled = False
        DataGridView_Users.ReadOnly = True
        fillGrid()
        DataGridView_Users.RowHeadersVisible = False
        DataGridView_Users.EnableHeadersVisualStyles = False
        DataGridView_Users.ColumnHeadersDefaultCellStyle.BackColor = Drawing.Color.Orange
        DataGridView_Users.ColumnHeadersDefaultCellStyle.ForeColor = Drawing.Color.Black
        DataGridView_Users.Font = New Font("ARIAL", 9, FontStyle.Bold)
        DataGridView_Users.AllowUserToResizeColumns = False
        DataGridView_Users.AllowUserToOrderColumns = False
        DataGridView_Users.AllowUserToResizeRows = False
    End Sub


    Private Sub Btn_NEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        new_User()
        '====== Enable Panel1 controls
        Panel1.Enabled = True
        DataGridView_Users.Enabled = True
        Btn_Add.Enabled = True
        Txtbox_usrcode.Enabled = False
        Txtbox_usrnm.Clear()
        Txtbox_usrnm.Focus()
    End Sub
    Private Sub Btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Add.Click
        ' The grid is reloaded, then the panel is cleared before the new code is written, so
        ' ClearText cannot wipe the code it just got.
        fillGrid()
        Panel1.Enabled = True
        On Error GoTo ErrHnd
        tCntrFormat.ClearText(Panel1.Controls)
        Call EnableControls(Panel1)
        ' procflag "A" tells SaveRec to take the add path and fetch a fresh number, instead of
        ' deleting and re-inserting an existing row.
        procflag = "A"
        ' GetMaxNo supplies the code shown for the new user; SaveRec fetches it again when saving,
        ' so this value is only shown to the user.
        Txtbox_usrcode.Text = tDataRtn.GetMaxNo("usercode", "agent", "")
        txtAgentID.Focus()
        Exit Sub

ErrHnd:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error!")

    End Sub

    ''' <summary>
    ''' Works out the next user code by reading every usercode row and adding one to the value of
    ''' the last row read, for example rows read as 1, 2, 5 give 6, while an empty table gives 1.
    ''' </summary>
    Public Sub new_User()
        Dim cmd As OleDb.OleDbCommand
        Dim dtReader As OleDb.OleDbDataReader
        Dim userid As Integer
        Try
            Open_DB_Connection()

            cmd = New OleDb.OleDbCommand("select usercode from agent", cn)
            dtReader = cmd.ExecuteReader
            If dtReader.HasRows Then
                While dtReader.Read
                    userid = dtReader.Item("usercode")
                End While
                userid = userid + 1
                Txtbox_usrcode.Text = userid.ToString()
            Else
                userid = 1
                Txtbox_usrcode.Text = userid.ToString()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Inserts the user from the panel fields, but only when both name and password are non-blank
    ''' after trimming; otherwise it warns, turns Add off and clears the fields.
    ''' </summary>
    Public Sub insert_User()
        Dim user_id As String
        Dim u_code As Integer
        Dim password As String
        Dim b As Boolean = True
        Dim cmd As OleDb.OleDbCommand

        ' Val turns blank or non-numeric text into 0 instead of raising an error.
        u_code = Val(Txtbox_usrcode.Text)

        user_id = Txtbox_usrnm.Text.Trim()
        password = Txtbox_pass.Text.Trim()
        If user_id.Equals("") Or password.Equals("") Then
            b = False
        End If
        If b = True Then
            Try
                Open_DB_Connection()
                Dim sqlstring As String
                sqlstring = "insert into agent(usercode,ccode,username,paswrd,flag) values(?,?,?,?,?)"
                cmd = New OleDb.OleDbCommand(sqlstring, cn)
                ' OleDb binds "?" placeholders by position, so these five AddWithValue calls must
                ' follow the column order in the insert statement.
                cmd.Parameters.AddWithValue("?", u_code)
                cmd.Parameters.AddWithValue("?", Val(txtAgentID.Text))
                cmd.Parameters.AddWithValue("?", user_id)
                cmd.Parameters.AddWithValue("?", password)
                cmd.Parameters.AddWithValue("?", txtbox_flag.Text.Trim)
                cmd.ExecuteNonQuery()
                Call CreateOpText()
                MsgBox("User Entered Successfully")
                Txtbox_usrcode.Clear()
                Txtbox_usrnm.Clear()
                Txtbox_pass.Clear()
                txtbox_flag.Clear()
                txtAgentID.Text = ""
            Catch ex As Exception
                MsgBox(ex.Message)

            End Try


        End If
        If b = False Then
            MsgBox("Please Enter All Details Correctly")
            Btn_Add.Enabled = False
            Txtbox_usrcode.Clear()
            Txtbox_usrnm.Clear()
            Txtbox_pass.Clear()
            txtbox_flag.Clear()
            Txtbox_usrnm.Focus()
        End If
    End Sub

    Private Sub Btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Btn_Add.Enabled = True
        Btn_delete.Visible = True
        Btn_edit.Enabled = True
        Btn_delete.Enabled = True
        Txtbox_usrcode.Clear()
        Txtbox_usrcode.Enabled = False
    End Sub

    Private Sub Btn_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_edit.Click
        ' The agent ID box is filled by the usercode TextChanged lookup, so it is empty until an
        ' existing user has been loaded.
        If txtAgentID.Text.Trim.Length < 1 Then
            MsgBox("Please Select User From List!!!", MsgBoxStyle.OkOnly, "Error!")
            txtAgentID.Focus()
        Else
            Panel1.Enabled = True
            Call EnableControls(Panel1)
            DataGridView_Users.Enabled = True
            Txtbox_usrcode.Enabled = True
            Txtbox_usrcode.Focus()
            Btn_update.Enabled = True
        End If

    End Sub

    Public Sub fillGrid()
        DataGridView_Users.DataSource = tDataRtn.RtnDataTable("select usercode,ccode,username,FLAG From  agent order by usercode")
    End Sub
    Private Sub DataGridView_Users_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView_Users.MouseDoubleClick
        If DataGridView_Users.CurrentRow Is Nothing Then Exit Sub
        Panel1.Enabled = False
        ' Cells 0 and 2 are usercode and username, from the column order of the fillGrid query;
        ' setting the code raises TextChanged, which loads the rest of the record.
        Txtbox_usrcode.Text = DataGridView_Users.CurrentRow.Cells(0).Value
        Txtbox_usrnm.Text = DataGridView_Users.CurrentRow.Cells(2).Value
        ' An empty procflag makes SaveRec replace the loaded row, deleting it and then inserting
        ' it again.
        procflag = ""
    End Sub
    Private Sub Txtbox_usrcode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txtbox_usrcode.LostFocus
        On Error GoTo ErrHnd
        Dim cmd As OleDb.OleDbCommand
        MdlFileHandling.Open_DB_Connection()
        ' The check leans on TextChanged having run first: if that lookup found no row, the name
        ' box is empty and the code is rejected.
        If Val(Txtbox_usrcode.Text) <> 0 Then
            cmd = New OleDb.OleDbCommand("select * from agent where usercode=" & Val(Txtbox_usrcode.Text), cn)
            cmd.ExecuteNonQuery()
            If Len(Trim(Txtbox_usrnm.Text)) < 1 Then
                MsgBox("Invalid User ID!!!", MsgBoxStyle.OkOnly, "Error")
                Txtbox_usrcode.Text = ""
                Txtbox_usrcode.Focus()
                Exit Sub
            End If
        End If
        Exit Sub
ErrHnd:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error!")
    End Sub

    Private Sub Txtbox_usrcode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txtbox_usrcode.TextChanged
        Dim cmd As OleDb.OleDbCommand
        Dim dtReader As OleDb.OleDbDataReader

        Dim user_code As Integer
        Dim user_id As String = Nothing
        Dim pass As String = Nothing
        Try
            ' If the text cannot be converted, the exception is swallowed and user_code keeps its
            ' default 0, so the query below looks for usercode 0.
            user_code = Txtbox_usrcode.Text
        Catch ex As Exception

        End Try
        Try

            Open_DB_Connection()
            cmd = New OleDb.OleDbCommand("select * from agent where usercode=" & user_code, cn)
            dtReader = cmd.ExecuteReader
            ' The agent ID and flag are cleared before reading, so a code with no matching row
            ' leaves the panel blank instead of showing the previous user.
            txtAgentID.Text = ""
            txtbox_flag.Text = ""
            ' If several rows share the code, the values from the last row read are the ones
            ' shown.
            While dtReader.Read()
                user_id = dtReader.Item("username").ToString()
                pass = dtReader.Item("paswrd").ToString()
                txtAgentID.Text = dtReader.Item("CCODE").ToString()
                txtbox_flag.Text = dtReader.Item("FLAG").ToString()

            End While
            ' When no row matched, both variables are still Nothing and the two boxes end up
            ' empty.
            Me.Txtbox_usrnm.Text = user_id
            Me.Txtbox_pass.Text = pass
            cn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Replaces a user by deleting its row and inserting the panel values under the same code; if
    ''' insert_User's blank-field check fails, the row is already gone.
    ''' </summary>
    Public Sub update_Data()
        tDataRtn.ExecNoQry("Delete from agent where usercode=" & Val(Txtbox_usrcode.Text))
        insert_User()

    End Sub

    Private Sub Btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_update.Click
        ' The text output is rebuilt after every save attempt, including ones SaveRec cancels or
        ' rejects.
        SaveRec()
        Call CreateOpText()

    End Sub
    Public Sub delete_Data()
        Dim user_code As Integer
        Dim cmd As OleDb.OleDbCommand
        Dim dtReader As OleDb.OleDbDataReader
        Try
            ' As in TextChanged, text that cannot be converted leaves user_code at 0.
            user_code = Txtbox_usrcode.Text
        Catch ex As Exception
        End Try
        Try
            Open_DB_Connection()
            cmd = New OleDb.OleDbCommand("delete from agent where usercode=" & user_code, cn)
            dtReader = cmd.ExecuteReader
            MsgBox("Data Deleted Successfully")
            cn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub

    Private Sub Btn_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_delete.Click
        DataGridView_Users.Enabled = True
        If Txtbox_usrcode.Text = "" Then
            MsgBox("Please Enter User Code")
            Txtbox_usrcode.Enabled = True
            Txtbox_usrcode.Focus()
        Else
            ' After deleting, the grid is reloaded and the fields are cleared so the removed user
            ' no longer shows.
            delete_Data()
            fillGrid()
            Txtbox_usrcode.Clear()
            Txtbox_usrnm.Clear()
            Txtbox_pass.Clear()
            txtbox_flag.Clear()
        End If

    End Sub
    Private Sub Btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click

        Dim iValue As MsgBoxResult
        iValue = MsgBox("Do U Want to Exit?", MsgBoxStyle.YesNo, "Confirmation")
        If iValue = vbYes Then
            Me.Close()
        Else

        End If
    End Sub
    Private Sub Txtbox_usrcode_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txtbox_usrcode.Validated

    End Sub
    Private Sub DataGridView_Users_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_Users.CellContentClick

    End Sub

    Private Sub ToolStripBtnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripBtnSend.Click

        If cmbPort.Text.Length > 0 Then
            ' Any existing AGENTS.txt is deleted before CreateOpText runs; that path is then
            ' uploaded with the chosen port and gBaudRate.
            If System.IO.File.Exists(gAppPath & "\textfile\AGENTS.txt") = True Then
                System.IO.File.Delete(gAppPath & "\textfile\AGENTS.txt")
            End If

            Call CreateOpText()
            Dim obj As New PC2M.PC2M()
            obj.UploadData(gAppPath & "\textfile\AGENTS.txt", cmbPort.Text, gBaudRate)
            MsgBox("Data Send Successfully")

        End If

    End Sub
    ''' <summary>
    ''' Saves the panel as one agent row after checking agent ID, then name, then password, stopping
    ''' at the first blank one and putting focus on it.
    ''' </summary>
    Private Sub SaveRec()
        On Error GoTo ErrHnd
        Dim retVal As MsgBoxResult
        If txtAgentID.Text.Trim.Length < 1 Then
            MsgBox("Please enter User Code!!!", MsgBoxStyle.OkOnly, "Error!")
            txtAgentID.Focus()
            Exit Sub
        End If
        If Txtbox_usrnm.Text.Trim.Length = 0 Then
            MsgBox("Please enter User Name!!!", MsgBoxStyle.Critical, "Error!")
            Txtbox_usrnm.Focus()
            Exit Sub
        End If
        If Txtbox_pass.Text.Trim.Length = 0 Then
            MsgBox("Please enter Passwrod!!!", MsgBoxStyle.Critical, "Error!")
            Txtbox_pass.Focus()
            Exit Sub
        End If
        retVal = MsgBox("Do You want save current changes....?", MsgBoxStyle.OkCancel, "modification")
        ' Cancel throws away the edits by clearing the panel, and nothing is written.
        If retVal = MsgBoxResult.Cancel Then
            tCntrFormat.ClearText(Panel1.Controls)
            If Btn_Add.Enabled = True Then
                Btn_Add.Focus()
            End If
            Exit Sub
        End If
        ' Add mode gets a new number at save time; any other mode opens a transaction and deletes
        ' the current row so the insert below can replace it.
        If procflag = "A" Then
            Txtbox_usrcode.Text = tDataRtn.GetMaxNo("usercode", "agent", "")
        Else
            tDataRtn.BeginTrans()
            tDataRtn.ExecNoQry("delete from agent where usercode=" & Val(Txtbox_usrcode.Text))
        End If
        If procflag <> "D" Then
            ' A blank code rolls back the transaction, which undoes the delete above.
            If Len(Txtbox_usrcode.Text) < 1 Then
                tDataRtn.RollbackTrans()
                MsgBox("Please enter User Code!", MsgBoxStyle.Critical, "Error!")
                Txtbox_usrcode.Focus()
                Exit Sub
            End If
            ' Text values are trimmed and each single quote is doubled, so O'Neil is stored as
            ' 'O''Neil'; the flag goes through Val and is then quoted, so "2" becomes '2' and "x"
            ' becomes '0'.
            tDataRtn.ExecNoQry("insert into agent(usercode,ccode,username,paswrd,FLAG ) values " & _
                                  "(" & Val(Txtbox_usrcode.Text) & _
                                  ",'" & Replace(Trim(txtAgentID.Text), "'", "''") & "','" & Replace(Trim(Txtbox_usrnm.Text), "'", "''") & _
                                  "' ,'" & Replace(Trim(Txtbox_pass.Text), "'", "''") & _
                                  "' ,'" & Val(txtbox_flag.Text) & "' )")
            ' The commit comes only after the insert, so the delete and insert are saved together,
            ' and the grid is reloaded with the same query fillGrid uses.
            tDataRtn.CommitTrans()
            DataGridView_Users.DataSource = tDataRtn.RtnDataTable("select usercode,ccode,username,FLAG From  agent order by usercode")
            DataGridView_Users.RowHeadersVisible = False

        End If
        Call DisableControls(Panel1)
        tCntrFormat.ClearText(Panel1.Controls)
        Exit Sub
ErrHnd:
        ' Any runtime error jumps here, and the transaction is rolled back before the message is
        ' shown.
        tDataRtn.RollbackTrans()
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error!")

    End Sub
End Class
