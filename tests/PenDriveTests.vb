Imports System.IO

''' <summary>
''' With a pen drive path set, Export and Import take the text files on the drive; here the drive
''' is a folder "PD" beside the program, named as a drive is, by its first characters.
''' </summary>
Public Class PenDriveTests
    Inherits ScreenTest

    ''' <summary>
    ''' Each test gets the PD folder. The current directory is set to the program's folder so the
    ''' relative pen drive path resolves there.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Path.Combine(UI.AppDir, "PD"))
        Environment.CurrentDirectory = UI.AppDir
        GARNENO.mdlvariable.gPenDrive = "PD/ITEMS.TXT"
    End Sub

    ''' <summary>
    ''' Each row's fields are joined with |, one string per row.
    ''' </summary>
    Private Shared Function Rows(ByVal sql As String) As String()
        Return UI.Query(sql).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray()
    End Function

    <Fact>
    Public Sub ItemsGoToTheDriveAndComeBack()
        UI.Exec("insert into ItemManagement(ItemCode,ItemName,UName,ItemUnit,Vat,STax,Discount,Rate1,Rate2,Rate3,Flag,Stock) values (1,'RICE','CHAWAL',2,0,0,1,12.5,12,11,'1',4)")
        UI.Run(Sub()
                   Forms.ItemManagement.Show()
                   Forms.ItemManagement.Export.PerformClick()
               End Sub)
        ' Header names carry trailing spaces, lines end in CRLF, and the final empty element comes
        ' from the newline after the last row.
        Assert.Equal({"ItemCode ,Itemname ,Uname ,ItemUnit ,Vat ,Stax ,Discount ,Rate1 ,rate2 ,rate3 ,Flag,Stock ", "1,RICE,CHAWAL,2,0,0,1,12.5,12,11,1,4", ""},
                     File.ReadAllText(Path.Combine(UI.AppDir, "PD", "ITEMS.TXT")).Split({vbNewLine}, StringSplitOptions.None))

        ' Item 1 is altered and item 2 added. The import restores item 1 from the file and keeps
        ' item 2, whose missing rate shows as 0 through ifnull.
        UI.Exec("update ItemManagement set ItemName='OLD', UName='', Rate1=0")
        UI.Exec("insert into ItemManagement(ItemCode,ItemName) values (2,'KEPT')")
        UI.Run(Sub() Forms.ItemManagement.Import.PerformClick())
        Assert.Equal({"1|RICE|CHAWAL|2|12.5|1", "2|KEPT|||0|"}, Rows("select ItemCode,ItemName,UName,ItemUnit,ifnull(Rate1,0),Flag from ItemManagement order by ItemCode"))
    End Sub

    <Fact>
    Public Sub UnitsGoToTheDriveUnderTheUnitFileNameAndComeBack()
        UI.Exec("insert into Units values (1,'KG','KILO','kg',1)")
        UI.Run(Sub()
                   Forms.frmUnit.Show()
                   Forms.frmUnit.Export.PerformClick()
               End Sub)
        ' Units are written to UNIT.CSV in the drive folder, not to the file named in the path.
        Assert.Equal("UCode,UName,UmName,USymbol,UFrac " & vbNewLine & "1,KG,KILO,kg,1" & vbNewLine, File.ReadAllText(Path.Combine(UI.AppDir, "PD", "UNIT.CSV")))
        ' The item file is not created by the unit export.
        Assert.False(File.Exists(Path.Combine(UI.AppDir, "PD", "ITEMS.TXT")))

        UI.Exec("update Units set UName='X', UmName='Y'")
        UI.Run(Sub() Forms.frmUnit.Import.PerformClick())
        ' UmName comes back padded with spaces.
        Assert.Equal({"1|KG|KILO           |kg|1"}, Rows("select UCode,UName,UmName,USymbol,UFrac from Units"))
    End Sub

    <Fact>
    Public Sub AnExportToADriveThatIsGoneIsNotReportedAsDone()
        ' No PX folder exists, so both exports fail with a message naming PX.
        GARNENO.mdlvariable.gPenDrive = "PX/ITEMS.TXT"
        UI.Run(Sub()
                   Forms.ItemManagement.Export.PerformClick()
                   Forms.frmUnit.Export.PerformClick()
               End Sub)
        Assert.Equal(2, UI.Shown.Where(Function(m) m.Contains("PX")).Count)
        Assert.DoesNotContain("Export Data Successfully!!!", UI.Shown)
    End Sub
End Class
