''' <summary>
''' Drives the item screen through its controls, checking the ItemManagement table, the grid, the
''' total label, and the padded lines written to PRODUCTS.txt and BARCODE.txt. The constructor
''' inserts two units, KG and PCS, before every test, so the unit combo has two entries. AddItem
''' fills the form and saves it, with OK queued before the save is clicked so the answer is waiting.
''' An edit or delete first double-clicks the grid to load the row into the fields. A save refused
''' by validation, or by a trigger that aborts inserts, must leave the stored item as it was.
''' </summary>
Public Class ItemTests
    Inherits ScreenTest

    Public Sub New()
        UI.Exec("insert into Units(UCode,UName,UmName,USymbol,UFrac) values (1,'KG','KG','kg',1), (2,'PCS','PCS','pc',0)")
    End Sub

    Private Shared ReadOnly Property Form As ItemManagement
        Get
            Return Forms.ItemManagement
        End Get
    End Property

    ''' <summary>
    ''' The fields are filled in one run and the save is clicked in a separate run, after OK has
    ''' been queued for the confirmation.
    ''' </summary>
    Private Shared Sub AddItem(ByVal name As String, ByVal unitIndex As Integer)
        UI.Run(Sub()
                   Form.BtnAddItem.PerformClick()
                   Form.TxtItemName.Text = name
                   ' This is an index into the combo and not a unit code: with KG and PCS loaded,
                   ' index 1 is stored as ItemUnit 2.
                   Form.CmbItemUnit.SelectedIndex = unitIndex
                   Form.TxtRate1.Text = "12.5"
                   Form.TxtBarcode.Text = "8901"
               End Sub)
        UI.Answers.Enqueue(DialogResult.OK)
        UI.Run(Sub() Form.btnSave.PerformClick())
    End Sub

    <Fact>
    Public Sub AddEditAndDeleteKeepTheItemsAndTheirTextFiles()
        UI.Run(Sub() Form.Show())
        AddItem("rice", 1)
        ' Single fails unless the save stored exactly one row.
        Dim row As DataRow = UI.Query("select * from ItemManagement").Rows.Cast(Of DataRow).Single()
        ' The name is upper-cased on save ("rice" becomes "RICE"), the first code is 1, and the
        ' text "12.5" is stored as the number 12.5.
        Assert.Equal({1L, "RICE", 2L, 12.5}, {row("ItemCode"), row("ItemName"), row("ItemUnit"), row("Rate1")})
        UI.Run(Sub()
                   Assert.Equal("Total Items:1", Form.lblTotQty.Text)
                   Assert.Equal(1, Shown(Form.DataGridView1).Count)
               End Sub)
        ' PRODUCTS.txt holds the code padded to four digits and the name padded with spaces;
        ' BARCODE.txt holds the code and the padded barcode, ending in @.
        Assert.Contains("0001,RICE                      ,", TextFile("PRODUCTS.txt"))
        Assert.Contains("0001,8901                @", TextFile("BARCODE.txt"))

        UI.Run(Sub()
                   ' The grid has no PerformClick, so its double-click handler is raised through
                   ' UI.Fire; this loads the current row into the fields.
                   UI.Fire(Form.DataGridView1, "OnDoubleClick", EventArgs.Empty)
                   Assert.Equal("RICE", Form.TxtItemName.Text)
                   ' Stored unit 2 is turned back into combo index 1.
                   Assert.Equal(1, Form.CmbItemUnit.SelectedIndex)
                   Form.BtnEdit.PerformClick()
                   Form.TxtItemName.Text = "basmati"
               End Sub)
        UI.Answers.Enqueue(DialogResult.OK)
        UI.Run(Sub() Form.btnSave.PerformClick())
        ' The edited name is upper-cased as well and keeps code 1.
        Assert.Equal("BASMATI", UI.Query("select ItemName from ItemManagement where ItemCode=1").Rows.Cast(Of DataRow).Single()(0))
        Assert.Contains("0001,BASMATI", TextFile("PRODUCTS.txt"))

        UI.Run(Sub() UI.Fire(Form.DataGridView1, "OnDoubleClick", EventArgs.Empty))
        UI.Answers.Enqueue(DialogResult.OK)
        UI.Run(Sub() Form.BtnDelete.PerformClick())
        Assert.Equal(0, UI.Query("select * from ItemManagement").Rows.Count)
        ' The total label is refreshed after the delete.
        UI.Run(Sub() Assert.Equal("Total Items:0", Form.lblTotQty.Text))
    End Sub

    <Fact>
    Public Sub AnEditThatCannotBeStoredKeepsTheItem()
        UI.Run(Sub() Form.Show())
        AddItem("rice", 1)
        UI.Run(Sub()
                   UI.Fire(Form.DataGridView1, "OnDoubleClick", EventArgs.Empty)
                   Form.BtnEdit.PerformClick()
                   ' An empty name makes the save stop at validation.
                   Form.TxtItemName.Text = ""
               End Sub)
        UI.Answers.Enqueue(DialogResult.OK)
        UI.Run(Sub() Form.btnSave.PerformClick())
        Assert.Contains("Please enter Item name!", UI.Shown)
        Assert.Equal({"RICE"}, UI.Query("select ItemName from ItemManagement").Rows.Cast(Of DataRow).Select(Function(r) r(0)))

        ' The trigger aborts every insert into the table, so the next save gets past validation
        ' and fails in the database; its message must reach the user and RICE must stay. The form
        ' is not reopened: this save follows the failed one directly.
        UI.Exec("create trigger refused before insert on ItemManagement begin select raise(abort, 'The table refuses the row.'); end")
        UI.Run(Sub() Form.TxtItemName.Text = "basmati")
        UI.Answers.Enqueue(DialogResult.OK)
        UI.Run(Sub() Form.btnSave.PerformClick())
        Assert.Contains(UI.Shown, Function(m) m.Contains("The table refuses the row."))
        Assert.Equal({"RICE"}, UI.Query("select ItemName from ItemManagement").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
    End Sub

    <Fact>
    Public Sub SearchFiltersByNameAndRefreshShowsAll()
        UI.Run(Sub() Form.Show())
        AddItem("rice", 0)
        AddItem("sugar", 0)
        UI.Run(Sub()
                   ' The search matches any part of the name: "ug" finds SUGAR and not RICE.
                   ' Cells(1) holds the name.
                   Form.TxtSearchItemName.Text = "ug"
                   Form.BtnSearch.PerformClick()
                   Assert.Equal({"SUGAR"}, Shown(Form.DataGridView1).Select(Function(r) r.Cells(1).Value.ToString))
                   ' Refresh drops the filter and shows both items again.
                   Form.BtnRefresh.PerformClick()
                   Assert.Equal(2, Shown(Form.DataGridView1).Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveWithNoUnitChosenChangesNothing()
        ' With no units stored, no unit can be chosen. No answer is queued, and the refusal comes
        ' without any confirmation.
        UI.Exec("delete from Units")
        UI.Run(Sub()
                   Form.Show()
                   Form.BtnAddItem.PerformClick()
                   Form.TxtItemName.Text = "rice"
                   Form.btnSave.PerformClick()
               End Sub)
        Assert.Contains("Please Select Unit!!!", UI.Shown)
        Assert.Equal(0, UI.Query("select * from ItemManagement").Rows.Count)
    End Sub

    <Fact>
    Public Sub SendUploadsProducts()
        UI.Run(Sub() Form.Show())
        AddItem("rice", 0)
        UI.Run(Sub()
                   ' With port BBP the file goes to the UI.Machine folder, where its copy must
                   ' match the local PRODUCTS.txt exactly.
                   Form.cmbPort.Text = "BBP"
                   Form.ToolStripBtnSend.PerformClick()
               End Sub)
        Assert.Equal(TextFile("PRODUCTS.txt"), IO.File.ReadAllText(IO.Path.Combine(UI.Machine, "PRODUCTS.txt")))
        Assert.Contains("Data Send Successfully", UI.Shown)
    End Sub

    <Fact>
    Public Sub StockSearchListsItemCodesAndNames()
        UI.Exec("insert into ItemManagement(ItemCode,ItemName) values (1,'RICE'), (2,'SALT')")
        UI.Run(Sub()
                   Dim f = Forms.Stock_Detail
                   f.Show()
                   f.BtnSearch.PerformClick()
                   ' An empty search shows only this prompt and does not query.
                   Assert.Equal({"enter name to search"}, UI.Shown)
                   ' "IC" matches RICE but not SALT.
                   f.TxtSearchItemName.Text = "IC"
                   f.BtnSearch.PerformClick()
                   Assert.Equal({"ItemCode", "ItemName"}, f.DataGridView1.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))
                   Assert.Equal({"1|RICE"}, Shown(f.DataGridView1).Select(Function(r) r.Cells(0).Value.ToString & "|" & r.Cells(1).Value.ToString))
               End Sub)
    End Sub
End Class
