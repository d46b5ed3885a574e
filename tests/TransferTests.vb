Imports System.IO

Public Class TransferTests
    Inherits ScreenTest

    ''' <summary>
    ''' The caller picks which option to check; the port text and OK click follow.
    ''' </summary>
    Private Shared Sub Download(ByVal choice As Func(Of Download, RadioButton), ByVal port As String)
        UI.Run(Sub()
                   Dim f = Forms.Download
                   f.Show()
                   choice(f).Checked = True
                   f.cmbPort.Text = port
                   f.BtnOk.PerformClick()
               End Sub)
    End Sub

    ''' <summary>
    ''' This reads a file as the machine folder holds it.
    ''' </summary>
    Private Shared Function Held(ByVal name As String) As String
        Return File.ReadAllText(Path.Combine(UI.Machine, name))
    End Function

    <Fact>
    Public Sub BillsAndKotDownloadHeadedFromConfigIni()
        ' The key is written with surrounding spaces, and the header still comes out as
        ' "BILL,AMOUNT".
        File.AppendAllText(Path.Combine(UI.AppDir, "Config.ini"), " billheader = BILL,AMOUNT" & vbNewLine)
        ' The bill option reads D.CSV from the machine, and the KOT option reads B.CSV.
        File.WriteAllText(Path.Combine(UI.Machine, "D.CSV"), "1,100.00" & vbNewLine)
        File.WriteAllText(Path.Combine(UI.Machine, "B.CSV"), "7,T2" & vbNewLine)
        Dim target As String = Path.Combine(UI.AppDir, "Backup", "bills.csv")
        ' Browse takes this queued path as the target file.
        UI.Answers.Enqueue(target)
        UI.Run(Sub()
                   Forms.Download.Show()
                   Forms.Download.BtnBrowse.PerformClick()
               End Sub)
        Download(Function(f) f.RadioButton1, "BBP")
        Assert.Equal("BILL,AMOUNT" & vbNewLine & "1,100.00" & vbNewLine, File.ReadAllText(target))
        Download(Function(f) f.RadioButton4, "BBP")
        ' With no KOTHEADER in Config.ini the first line is blank.
        Assert.Equal(vbNewLine & "7,T2" & vbNewLine, File.ReadAllText(target))
        ' Each download shows one success message.
        Assert.Equal(2, UI.Shown.Where(Function(m) m = "File Generated Successfully!!!").Count)
    End Sub

    <Fact>
    Public Sub DownloadMakesNoFileWhenTheMachineHoldsNoneAndFailsWhenNoneIsConnected()
        Dim target As String = Path.Combine(UI.AppDir, "Backup", "bills.csv")
        UI.Run(Sub()
                   ' The target is typed in directly instead of chosen with Browse.
                   Forms.Download.txtFilePath.Text = target
                   ' The status of a download shows on the form.
                   Assert.True(Forms.Download.lblStatus.Parent.ClientRectangle.Contains(Forms.Download.lblStatus.Bounds))
               End Sub)
        Download(Function(f) f.RadioButton1, "BBP")
        ' With no D.CSV on the machine, no file is made and no message shows.
        Assert.False(File.Exists(target))
        Assert.Empty(UI.Shown)
        Download(Function(f) f.RadioButton1, "COM9")
        ' A port with no machine gives this single message.
        Assert.Equal({"No billing machine is connected on COM9."}, UI.Shown)
    End Sub

    <Fact>
    Public Sub AllMastersGoToTheMachineAndThePenDrive()
        UI.Exec("insert into Units values (1,'KG','KILO','kg',1)")
        ' LOGO.txt and CONFIG.txt are written beforehand so all six files exist to send.
        File.WriteAllText(Path.Combine(UI.AppDir, "textfile", "LOGO.txt"), "$LLOGO@")
        File.WriteAllText(Path.Combine(UI.AppDir, "textfile", "CONFIG.txt"), "$T0@")
        Download(Function(f) f.RadioButton2, "BBP")
        Assert.Contains("Data Send Successfully", UI.Shown)
        For Each name As String In {"HEADER.txt", "AGENTS.txt", "PRODUCTS.txt", "UNITS.txt", "LOGO.txt", "CONFIG.txt"}
            ' Each file on the machine must equal its local copy.
            Assert.Equal(TextFile(name), Held(name))
        Next

        ' A pen drive path keeps only its first two characters, the drive, here a folder beside.
        Environment.CurrentDirectory = UI.AppDir
        GARNENO.mdlvariable.gPenDrive = "PD/PRODUCT.CSV"
        ' The pen drive option needs no port.
        Download(Function(f) f.RadioButton3, "")
        Assert.Contains("Text file Save to Pendrive Successfully!!!!", UI.Shown)
        Assert.Equal(TextFile("UNITS.txt"), File.ReadAllText(Path.Combine(UI.AppDir, "PD", "UNITS.txt")))
        ' The drive folder ends up with exactly the six files.
        Assert.Equal(6, Directory.GetFiles(Path.Combine(UI.AppDir, "PD")).Length)
    End Sub

    <Fact>
    Public Sub SendBarcodeUploadsBarcodeText()
        UI.Exec("insert into ItemManagement(ItemCode,ItemName,Barcode) values (3,'RICE','8901')")
        ' BARCODE.txt is built directly before the screen sends it.
        GARNENO.MdlFileHandling.CreateBarcodeText()
        UI.Run(Sub()
                   Forms.frmSendBarcode.Show()
                   Forms.frmSendBarcode.cmbPort.Text = "BBP"
                   Forms.frmSendBarcode.btnGPRS.PerformClick()
               End Sub)
        ' Code 3 is written padded as 0003.
        Assert.Contains("0003,8901", Held("BARCODE.txt"))
    End Sub

    <Fact>
    Public Sub SendLogoUploadsLogoText()
        File.WriteAllText(Path.Combine(UI.AppDir, "textfile", "LOGO.txt"), "$LLOGO@")
        UI.Run(Sub()
                   Forms.frmCommunication.Show()
                   Forms.frmCommunication.cmbPort.Text = "BBP"
                   Forms.frmCommunication.btnGPRS.PerformClick()
               End Sub)
        ' The logo text arrives unchanged.
        Assert.Equal("$LLOGO@", Held("LOGO.txt"))
        Assert.Contains("Data Send Successfully", UI.Shown)
    End Sub
End Class
