''' <summary>
''' Drives the units screen on the helper's screen thread and checks its results from outside,
''' through the Units table and the UNITS.txt export. Each test seeds rows with UI.Exec and does its
''' clicks inside UI.Run. Before a save that asks for confirmation, it queues a DialogResult.
''' Afterwards it compares the table against Units() and reads the export with TextFile. The tests
''' also cover a double click on an empty list and sending to the machine folder.
''' </summary>
Public Class UnitTests
    Inherits ScreenTest

    Private Shared ReadOnly Property Form As frmUnit
        Get
            Return Forms.frmUnit
        End Get
    End Property

    ''' <summary>
    ''' Joins each row's columns with "|" and orders rows by code, so the whole table compares as
    ''' one string array; for example (4,'KG','KILO','kg',1) becomes "4|KG|KILO|kg|1".
    ''' </summary>
    Private Shared Function Units() As String()
        Return UI.Query("select UCode,UName,UmName,USymbol,UFrac from Units order by UCode").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray()
    End Function

    <Fact>
    Public Sub AddEditAndDeleteKeepTheUnitsAndUnitsText()
        UI.Exec("insert into Units values (4,'KG','KILO','kg',1)")
        UI.Run(Sub()
                   Form.Show()
                   Assert.Equal(1, Shown(Form.DataGridView_Units).Count)
                   Form.Btn_Add.PerformClick()
                   ' With 4 as the only code, Add is expected to offer the next code, 5.
                   Assert.Equal("5", Form.txtUCode.Text)
                   Form.txtUName.Text = "LTR"
                   Form.txtUMName.Text = "LITRE"
                   Form.txtUSymbol.Text = "l"
                   Form.CheckBox1.Checked = True
               End Sub)
        ' The save's confirmation box has more than an OK button, so its answer must be queued
        ' before the click runs; without it, Wait fails with "No answer for the message box".
        UI.Answers.Enqueue(DialogResult.OK)
        UI.Run(Sub() Form.Btn_update.PerformClick())
        Assert.Equal({"4|KG|KILO|kg|1", "5|LTR|LITRE|l|1"}, Units())
        ' The export pads each column to a fixed width and ends each record with "@"; code 5
        ' appears as "05".
        Assert.Contains("05,LTR                 ,LITRE          ,l    ,1@", TextFile("UNITS.txt"))

        UI.Run(Sub()
                   ' Selecting the row and then firing the double click loads that row into the
                   ' text boxes; a grid has no PerformClick for a double click, so UI.Fire raises
                   ' it.
                   Form.DataGridView_Units.CurrentCell = Form.DataGridView_Units.Rows(1).Cells(0)
                   UI.Fire(Form.DataGridView_Units, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0))
                   Assert.Equal("LITRE", Form.txtUMName.Text)
                   Form.Btn_edit.PerformClick()
                   Form.txtUName.Text = "LITRE"
               End Sub)
        UI.Answers.Enqueue(DialogResult.OK)
        UI.Run(Sub() Form.Btn_update.PerformClick())
        Assert.Equal({"4|KG|KILO|kg|1", "5|LITRE|LITRE|l|1"}, Units())
        Assert.Contains("05,LITRE", TextFile("UNITS.txt"))

        UI.Run(Sub()
                   Form.DataGridView_Units.CurrentCell = Form.DataGridView_Units.Rows(0).Cells(0)
                   UI.Fire(Form.DataGridView_Units, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0))
                   Form.Btn_delete.PerformClick()
                   ' Delete shows only an OK box, so no answer is queued; its text is checked
                   ' below.
                   Assert.Equal(1, Shown(Form.DataGridView_Units).Count)
               End Sub)
        Assert.Contains("Data Deleted Successfully", UI.Shown)
        Assert.Equal({"5|LITRE|LITRE|l|1"}, Units())
    End Sub

    <Fact>
    Public Sub AnUnknownCodeOrAnEditThatCannotBeStoredKeepsTheUnits()
        UI.Exec("insert into Units values (4,'KG','KILO','kg',1)")
        UI.Run(Sub()
                   Form.Show()
                   UI.Fire(Form.DataGridView_Units, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0))
                   Form.Btn_edit.PerformClick()
                   ' An unknown code followed by a focus change is expected to blank the fields
                   ' and show "Invalid User ID!!!".
                   Form.txtUCode.Text = "9"
                   Form.txtUSymbol.Focus()
                   Assert.Equal({"", ""}, {Form.txtUCode.Text, Form.txtUName.Text})
               End Sub)
        Assert.Equal({"Invalid User ID!!!"}, UI.Shown)

        ' The trigger aborts every insert into Units, so this save is expected to fail, show the
        ' database's error, and leave the row unchanged.
        UI.Exec("create trigger refused before insert on Units begin select raise(abort, 'The table refuses the row.'); end")
        UI.Run(Sub()
                   Form.txtUCode.Text = "4"
                   Form.txtUName.Text = "KILO"
               End Sub)
        UI.Answers.Enqueue(DialogResult.OK)
        UI.Run(Sub() Form.Btn_update.PerformClick())
        Assert.Contains(UI.Shown, Function(m) m.Contains("The table refuses the row."))
        Assert.Equal({"4|KG|KILO|kg|1"}, Units())
    End Sub

    <Fact>
    Public Sub ADoubleClickOnAnEmptyListLoadsNothing()
        UI.Run(Sub()
                   Forms.frmuser.Show()
                   UI.Fire(Forms.frmuser.DataGridView_Users, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0))
                   Assert.Equal("", Forms.frmuser.Txtbox_usrnm.Text)
                   Form.Show()
                   UI.Fire(Form.DataGridView_Units, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0))
                   Assert.Equal("", Form.txtUName.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveCancelledChangesNothing()
        UI.Run(Sub()
                   Form.Show()
                   Form.Btn_Add.PerformClick()
                   Form.txtUName.Text = "LTR"
               End Sub)
        ' Cancelling the confirmation is expected to clear the name and store nothing.
        UI.Answers.Enqueue(DialogResult.Cancel)
        UI.Run(Sub()
                   Form.Btn_update.PerformClick()
                   Assert.Equal("", Form.txtUName.Text)
               End Sub)
        Assert.Empty(Units())
    End Sub

    <Fact>
    Public Sub SendUploadsUnits()
        UI.Exec("insert into Units values (1,'KG','KILO','kg',1)")
        UI.Run(Sub()
                   Form.Show()
                   ' The port "BBP" makes the program send into UI.Machine, where the copy must
                   ' equal the exported file.
                   Form.cmbPort.Text = "BBP"
                   Form.ToolStripBtnSend.PerformClick()
               End Sub)
        Assert.Equal(TextFile("UNITS.txt"), IO.File.ReadAllText(IO.Path.Combine(UI.Machine, "UNITS.txt")))
        Assert.Contains("Data Send Successfully", UI.Shown)
    End Sub
End Class
