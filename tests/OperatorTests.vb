''' <summary>
''' Drives the operator screen, whose grid and fields map onto the agent table, and checks both the
''' table, read through Agents, and the padded lines in AGENTS.txt. Add proposes the code after the
''' highest one stored. Edits and deletes first load the current grid row with a double-click. A
''' save is confirmed by an OK queued before Btn_update is clicked. A save the database refuses, or
''' one with no password, must leave the table unchanged, and Send must copy AGENTS.txt unchanged to
''' the machine folder.
''' </summary>
Public Class OperatorTests
    Inherits ScreenTest

    Private Shared ReadOnly Property Form As frmuser
        Get
            Return Forms.frmuser
        End Get
    End Property

    ''' <summary>
    ''' Rows are ordered by usercode and their fields joined with |, so whole rows are compared as
    ''' strings.
    ''' </summary>
    Private Shared Function Agents() As String()
        Return UI.Query("select usercode,ccode,username,paswrd,flag from agent order by usercode").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray()
    End Function

    ''' <summary>
    ''' Names are lower-cased, so the column checks ignore case.
    ''' </summary>
    Private Shared Function Columns() As String()
        Return Form.DataGridView_Users.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Name.ToLower).ToArray()
    End Function

    <Fact>
    Public Sub AddEditAndDeleteKeepTheOperatorsAndAgentsText()
        UI.Exec("insert into agent values (1,'A1','RAM','1111','1'), (3,'A3','SAM','3333','0')")
        UI.Run(Sub()
                   Form.Show()
                   Assert.Equal(2, Shown(Form.DataGridView_Users).Count)
                   ' The grid shows four columns and leaves out paswrd.
                   Assert.Equal({"usercode", "ccode", "username", "flag"}, Columns())
                   Form.Btn_Add.PerformClick()
                   ' With codes 1 and 3 stored, Add proposes 4, one past the highest code rather
                   ' than the count of rows plus one.
                   Assert.Equal("4", Form.Txtbox_usrcode.Text)
                   Form.txtAgentID.Text = "A4"
                   Form.Txtbox_usrnm.Text = "JOHN"
                   Form.Txtbox_pass.Text = "AB12"
                   Form.txtbox_flag.Text = "1"
               End Sub)
        UI.Answers.Enqueue(DialogResult.OK)
        UI.Run(Sub() Form.Btn_update.PerformClick())
        Assert.Equal({"1|A1|RAM|1111|1", "3|A3|SAM|3333|0", "4|A4|JOHN|AB12|1"}, Agents())
        ' Each AGENTS.txt line has a two-digit code and space-padded fields, and ends with @.
        Assert.Contains("04,A4  ,AB12  ,JOHN ,1@", TextFile("AGENTS.txt"))
        UI.Run(Sub() Assert.DoesNotContain("paswrd", Columns()))

        UI.Run(Sub()
                   ' The current cell decides which row the double-click loads: row 1 is SAM, code
                   ' 3.
                   Form.DataGridView_Users.CurrentCell = Form.DataGridView_Users.Rows(1).Cells(0)
                   UI.Fire(Form.DataGridView_Users, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0))
                   Assert.Equal("SAM", Form.Txtbox_usrnm.Text)
                   Form.Btn_edit.PerformClick()
                   Form.Txtbox_usrnm.Text = "SAMY"
               End Sub)
        UI.Answers.Enqueue(DialogResult.OK)
        UI.Run(Sub() Form.Btn_update.PerformClick())
        Assert.Equal({"1|A1|RAM|1111|1", "3|A3|SAMY|3333|0", "4|A4|JOHN|AB12|1"}, Agents())
        ' The edited line keeps its code and password and takes the new name.
        Assert.Contains("03,A3  ,3333  ,SAMY ,0@", TextFile("AGENTS.txt"))

        UI.Run(Sub()
                   ' Row 0 is RAM, code 1; the delete runs with no answer queued.
                   Form.DataGridView_Users.CurrentCell = Form.DataGridView_Users.Rows(0).Cells(0)
                   UI.Fire(Form.DataGridView_Users, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0))
                   Form.Btn_delete.PerformClick()
               End Sub)
        Assert.Contains("Data Deleted Successfully", UI.Shown)
        Assert.Equal({"3|A3|SAMY|3333|0", "4|A4|JOHN|AB12|1"}, Agents())
    End Sub

    <Fact>
    Public Sub AnEditThatCannotBeStoredKeepsTheOperator()
        UI.Exec("insert into agent values (1,'A1','RAM','1111','1')")
        ' The trigger aborts every insert into agent, so the edit fails in the database.
        UI.Exec("create trigger refused before insert on agent begin select raise(abort, 'The table refuses the row.'); end")
        UI.Run(Sub()
                   Form.Show()
                   ' No cell is set, so the only row, RAM, is loaded.
                   UI.Fire(Form.DataGridView_Users, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0))
                   Form.Btn_edit.PerformClick()
                   Form.Txtbox_usrnm.Text = "RAMU"
               End Sub)
        UI.Answers.Enqueue(DialogResult.OK)
        UI.Run(Sub() Form.Btn_update.PerformClick())
        Assert.Contains(UI.Shown, Function(m) m.Contains("The table refuses the row."))
        ' RAM is still stored unchanged.
        Assert.Equal({"1|A1|RAM|1111|1"}, Agents())
    End Sub


    <Fact>
    Public Sub SaveWithNoPasswordChangesNothing()
        UI.Run(Sub()
                   Form.Show()
                   Form.Btn_Add.PerformClick()
                   Form.txtAgentID.Text = "A1"
                   Form.Txtbox_usrnm.Text = "RAM"
                   Form.Btn_update.PerformClick()
               End Sub)
        Assert.Contains("Please enter Passwrod!!!", UI.Shown)
        ' Nothing was stored.
        Assert.Empty(Agents())
    End Sub

    <Fact>
    Public Sub SendUploadsAgents()
        UI.Exec("insert into agent values (1,'A1','RAM','1111','1')")
        UI.Run(Sub()
                   Form.Show()
                   Form.cmbPort.Text = "BBP"
                   Form.ToolStripBtnSend.PerformClick()
               End Sub)
        ' The machine folder's copy must equal the local AGENTS.txt.
        Assert.Equal(TextFile("AGENTS.txt"), IO.File.ReadAllText(IO.Path.Combine(UI.Machine, "AGENTS.txt")))
        Assert.Contains("Data Send Successfully", UI.Shown)
    End Sub
End Class
