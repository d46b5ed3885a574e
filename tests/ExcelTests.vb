Imports System.IO
Imports MiniExcelLibs

Public Class ExcelTests
    Inherits ScreenTest

    ''' <summary>
    ''' One fixed workbook under the program's Backup folder serves as both the export target and
    ''' the import source; each test queues it as the answer taken by the screen's next prompt.
    ''' </summary>
    Private Shared ReadOnly Property Workbook As String
        Get
            Return Path.Combine(UI.AppDir, "Backup", "export.xlsx")
        End Get
    End Property

    ''' <summary>
    ''' With the header row used as keys, MiniExcel returns each row as a dictionary keyed by column
    ''' title, so the Cast succeeds and cells are read by name.
    ''' </summary>
    Private Shared Function Sheet(ByVal name As String) As List(Of IDictionary(Of String, Object))
        Return MiniExcel.Query(Workbook, useHeaderRow:=True, sheetName:=name).Cast(Of IDictionary(Of String, Object)).ToList()
    End Function

    <Fact>
    Public Sub ItemsExportToAProductSheetAndImportReplacesThem()
        UI.Exec("insert into Units values (1,'KG','KG','kg',1)")
        UI.Exec("insert into ItemManagement(ItemCode,ItemName,UName,ItemUnit,Rate1,Rate2,Rate3,SGST,CGST,Discount,Flag,Stock,HSNCode,Barcode) values (1,'RICE','',1,12.5,0,0,2.5,2.5,0,'1',10,'1006','8901'), (2,'SALT','',1,5,0,0,0,0,0,'0',3,'2501','8902')")
        UI.Answers.Enqueue(Workbook)
        UI.Run(Sub()
                   Forms.ItemManagement.Show()
                   Forms.ItemManagement.Export.PerformClick()
               End Sub)
        Assert.Contains("Export Data Successfully!!!", UI.Shown)
        ' The export writes exactly one sheet, named PRODUCT.
        Assert.Equal({"PRODUCT"}, MiniExcel.GetSheetNames(Workbook))
        Dim rows = Sheet("PRODUCT")
        ' Titles are compared in order and with their mixed case exactly as exported (Itemname,
        ' rate2, barcode), so changing the case of any title breaks this test.
        Assert.Equal({"ItemCode", "Itemname", "Uname", "ItemUnit", "SGST", "CGST", "Discount", "Rate1", "rate2", "rate3", "Flag", "Stock", "HSNCode", "barcode"}, rows(0).Keys)
        Assert.Equal({"RICE", "SALT"}, rows.Select(Function(r) r("Itemname").ToString))
        ' These columns come back as Double, so they were written as numbers and not as text;
        ' Flag, HSNCode and barcode are not checked here.
        For Each number In {"ItemCode", "ItemUnit", "SGST", "CGST", "Discount", "Rate1", "rate2", "rate3", "Stock"}
            Assert.IsType(Of Double)(rows(0)(number))
        Next
        ' The bytes are kept so the import can be shown to leave the workbook untouched.
        Dim exported As Byte() = File.ReadAllBytes(Workbook)

        ' After the export, item 2 is removed and item 7 added; the import must restore 2 and drop
        ' 7, so it replaces the table rather than merging into it.
        UI.Exec("delete from ItemManagement where ItemCode=2")
        UI.Exec("insert into ItemManagement(ItemCode,ItemName) values (7,'OLD')")
        UI.Answers.Enqueue(Workbook)
        UI.Run(Sub() Forms.ItemManagement.Import.PerformClick())
        Assert.Contains("Import Data Successfully!!!", UI.Shown)
        Assert.Equal(exported, File.ReadAllBytes(Workbook))
        Dim items = UI.Query("select ItemCode,ItemName,Rate1,Barcode from ItemManagement order by ItemCode").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray))
        Assert.Equal({"1|RICE|12.5|8901", "2|SALT|5|8902"}, items)
        ' The grid shows two rows after the import, so the screen reloads its list.
        UI.Run(Sub() Assert.Equal(2, Shown(Forms.ItemManagement.DataGridView1).Count))
    End Sub

    <Fact>
    Public Sub UnitsExportToAUnitSheetAndImportReplacesThem()
        UI.Exec("insert into Units values (1,'KG','KILO','kg',1), (2,'PCS','PIECE','pc',0)")
        UI.Answers.Enqueue(Workbook)
        UI.Run(Sub()
                   Forms.frmUnit.Show()
                   Forms.frmUnit.Export.PerformClick()
               End Sub)
        Assert.Equal({"UNIT"}, MiniExcel.GetSheetNames(Workbook))
        Assert.Equal({"KG", "PCS"}, Sheet("UNIT").Select(Function(r) r("UName").ToString))
        ' UCode is read back as Double 1.0 and 2.0, so codes are stored as numbers.
        Assert.Equal({1.0, 2.0}, Sheet("UNIT").Select(Function(r) r("UCode")))

        ' The table is left holding only unit 9; after the import only units 1 and 2 remain.
        UI.Exec("delete from Units")
        UI.Exec("insert into Units values (9,'BOX','BOX','bx',0)")
        UI.Answers.Enqueue(Workbook)
        UI.Run(Sub() Forms.frmUnit.Import.PerformClick())
        Dim units = UI.Query("select UCode,UName,UmName,USymbol,UFrac from Units order by UCode").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray))
        ' UmName comes back held to 15 bytes, as RetStrin fits it.
        Assert.Equal({"1|KG|KILO           |kg|1", "2|PCS|PIECE          |pc|0"}, units)
    End Sub

    <Fact>
    Public Sub AnExportThatFailsIsNotReportedAsDone()
        ' With both tables dropped, the query behind each export fails.
        UI.Exec("drop table ItemManagement")
        UI.Exec("drop table Units")
        UI.Answers.Enqueue(Workbook)
        ' Answers are taken in order: the item export gets the first path and the unit export the
        ' second.
        UI.Answers.Enqueue(Path.ChangeExtension(Workbook, ".units.xlsx"))
        UI.Run(Sub()
                   Forms.ItemManagement.Export.PerformClick()
                   Forms.frmUnit.Export.PerformClick()
               End Sub)
        ' Each screen shows its own database error, two messages in all, and neither reports
        ' success.
        Assert.Equal(2, UI.Shown.Where(Function(m) m.Contains("no such table")).Count)
        Assert.DoesNotContain("Export Data Successfully!!!", UI.Shown)
    End Sub
End Class
