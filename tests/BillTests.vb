''' <summary>
''' Drives the billing configuration and header/footer screens as a user would, then checks what
''' they leave behind: the text files written, the HeadFoot rows, the copy that Send puts in
''' UI.Machine and the messages in UI.Shown. Form steps run inside UI.Run and most assertions follow
''' it. Two tests save, dispose the form, reopen it through Forms to see the saved values loaded,
''' and then send on port "BBP". The third saves with only daily reset chosen and expects Send to
''' leave no file and show no message.
''' </summary>
Public Class BillTests
    Inherits ScreenTest

    <Fact>
    Public Sub BillingOptionsAreSavedShownAgainAndSent()
        UI.Run(Sub()
                   Dim f = Forms.BillingOpenConfiguration
                   f.Show()
                   f.OptDailyReset.Checked = True
                   f.RBOFF50.Checked = True
                   f.RbPreTaxDiscPer.Checked = True
                   f.CHKUSERDEF.Checked = True
                   f.TxtFieldName.Text = "TABLE"
                   f.TxtMaxLimit.Text = "7"
                   f.chkKOT.Checked = True
                   f.txtOthChg.Text = "PACKING"
                   f.TxtOtherChargePercentage.Text = "5"
                   f.SaveToolStripButton.PerformClick()
                   ' Disposing makes Forms build a new instance on the next use, so the second run
                   ' sees only what was saved.
                   f.Dispose()
               End Sub)
        ' The field name and the other-charge text are each padded to 20 characters, the limit 7
        ' becomes 007, the percentage 5 becomes 05.00, and the line ends with CRLF and Chr(4).
        Assert.Equal("$T1,1,2,1,TABLE               ,007,0,1,0,0,0,PACKING             ,05.00@" & vbCrLf & Chr(4), TextFile("CONFIG.txt"))
        Assert.Contains("02,ROUND BILL AMOUNT   ,02@", TextFile("BILLCONF.csv"))

        UI.Run(Sub()
                   Dim f = Forms.BillingOpenConfiguration
                   f.Show()
                   ' The five boxes that were set come back checked and chkKitOrdT stays
                   ' unchecked; the percentage comes back as saved, "05.00".
                   Assert.Equal({True, True, True, True, True, False}, {f.OptDailyReset.Checked, f.RBOFF50.Checked, f.RbPreTaxDiscPer.Checked, f.CHKUSERDEF.Checked, f.chkKOT.Checked, f.chkKitOrdT.Checked})
                   Assert.Equal({"TABLE", "7", "PACKING", "05.00"}, {f.TxtFieldName.Text, f.TxtMaxLimit.Text, f.txtOthChg.Text, f.TxtOtherChargePercentage.Text})
                   f.cmbPort.Text = "BBP"
                   f.ToolStripBtnSend.PerformClick()
               End Sub)
        ' Send copies the saved CONFIG.txt unchanged into the machine folder.
        Assert.Equal(TextFile("CONFIG.txt"), IO.File.ReadAllText(IO.Path.Combine(UI.Machine, "CONFIG.txt")))
        Assert.Contains("Data Send Successfully", UI.Shown)
    End Sub

    <Fact>
    Public Sub NothingChosenSavesNoRoundingNorDiscountAndSendsNothing()
        UI.Run(Sub()
                   Forms.BillingOpenConfiguration.Show()
                   Forms.BillingOpenConfiguration.OptDailyReset.Checked = True
                   Forms.BillingOpenConfiguration.SaveToolStripButton.PerformClick()
                   Forms.BillingOpenConfiguration.ToolStripBtnSend.PerformClick()
               End Sub)
        Assert.StartsWith("$T1,0,0,0,", TextFile("CONFIG.txt"))
        ' Rounding and discount are both saved as 00 when neither is chosen.
        Assert.Contains("02,ROUND BILL AMOUNT   ,00@" & vbCrLf & "03,DISCOUNT TYPE       ,00@", TextFile("BILLCONF.csv"))
        Assert.Empty(IO.Directory.GetFiles(UI.Machine))
        Assert.Empty(UI.Shown)
    End Sub

    <Fact>
    Public Sub HeaderAndFooterLinesAreSavedLoadedAndSent()
        UI.Run(Sub()
                   Dim f = Forms.frmHeaderFooter
                   f.Show()
                   f.txtHeader1.Text = "MY SHOP"
                   f.CheckBox1.Checked = True
                   f.ComboBox1.SelectedIndex = 3
                   f.txtHeader6.Text = "THANK YOU"
               End Sub)
        ' A Yes is queued before the click so that the question the save puts is answered.
        UI.Answers.Enqueue(DialogResult.Yes)
        UI.Run(Sub() Forms.frmHeaderFooter.Btn_Save.PerformClick())
        ' Each HeadFoot row is flattened to "SrNo|text|FontSize|TF"; TF keeps a trailing space.
        Dim rows = UI.Query("select SrNo,trim(txtdata),FontSize,TF from HeadFoot order by SrNo").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray()
        Assert.Equal(10, rows.Length)
        ' Header 1, with CheckBox1 ticked and ComboBox1 at index 3, is saved with size 30 and "T
        ' ", while the untouched header 2 gets -10 and "F ".
        Assert.Equal({"1|MY SHOP|30|T ", "2||-10|F "}, rows.Take(2))
        Dim header = TextFile("HEADER.txt").Split({vbCrLf}, StringSplitOptions.None)
        ' Each text follows 20 spaces and is padded to 48 characters: MY SHOP (7) leaves 21
        ' trailing spaces, THANK YOU (9) leaves 19.
        Assert.Equal("H1," & Space(20) & "MY SHOP" & Space(21) & ",T ,30@", header(1))
        Assert.Equal("F6," & Space(20) & "THANK YOU" & Space(19) & ",F ,-10@", header(6))

        UI.Run(Sub()
                   Forms.frmHeaderFooter.Dispose()
                   Dim f = Forms.frmHeaderFooter
                   f.Show()
                   Assert.Equal({"MY SHOP", "THANK YOU"}, {f.txtHeader1.Text, f.txtHeader6.Text})
                   Assert.Equal(3, f.ComboBox1.SelectedIndex)
                   Assert.True(f.CheckBox1.Checked)
                   f.cmbPort.Text = "BBP"
                   f.ToolStripBtnSend.PerformClick()
               End Sub)
        Assert.Equal(TextFile("HEADER.txt"), IO.File.ReadAllText(IO.Path.Combine(UI.Machine, "HEADER.txt")))
    End Sub
End Class
