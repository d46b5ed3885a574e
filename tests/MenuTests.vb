Imports System.Runtime.InteropServices

Public Class MenuTests
    Inherits ScreenTest

    Private Shared ReadOnly Property Menu As frmMenu
        Get
            Return Forms.frmMenu
        End Get
    End Property

    ''' <summary>
    ''' The names of the entries shown, after checking that none lies over the middle of another,
    ''' where a click on it lands.
    ''' </summary>
    Private Shared Function Entries() As String()
        ' Hidden labels are filtered out and the rest keep this order, so each expected list must
        ' follow it.
        Dim shown = {Menu.lblBillOpConfg, Menu.lblBillHead, Menu.lblItemMgmt, Menu.lblStkMgmt, Menu.lblUnit, Menu.lblBarcode, Menu.lblChangeUtilityPass, Menu.lblDownload, Menu.lblCreateLogo, Menu.lblSendLogo}.Where(Function(l) l.Visible).ToArray()
        For Each l In shown
            ' The control found at a label's centre, skipping invisible ones, must be the label
            ' itself, so no visible control covers the spot where a click lands.
            Assert.Same(l, l.Parent.GetChildAtPoint(New Point(l.Left + l.Width \ 2, l.Top + l.Height \ 2), GetChildAtPointSkip.Invisible))
        Next
        Return shown.Select(Function(l) l.Name).ToArray()
    End Function

    <Fact>
    Public Sub EachGroupShowsItsEntriesAlone()
        UI.Run(Sub()
                   Menu.Show()
                   ' With no group opened yet, no entry shows.
                   Assert.Empty(Entries())
                   UI.Click(Menu.lblBills)
                   Assert.Equal({"lblBillOpConfg", "lblBillHead"}, Entries())
                   UI.Click(Menu.lblItems)
                   Assert.Equal({"lblItemMgmt", "lblStkMgmt", "lblUnit", "lblBarcode"}, Entries())
                   UI.Click(Menu.lblPassword)
                   Assert.Equal({"lblChangeUtilityPass"}, Entries())
                   UI.Click(Menu.lblSetting)
                   Assert.Equal({"lblDownload"}, Entries())
                   UI.Click(Menu.lblLogo)
                   Assert.Equal({"lblCreateLogo", "lblSendLogo"}, Entries())
                   ' Operator has no entries; its click opens frmuser instead, as the next test
                   ' checks.
                   UI.Click(Menu.lblOperator)
                   Assert.Empty(Entries())
               End Sub)
    End Sub

    <Fact>
    Public Sub EveryEntryOpensItsScreen()
        UI.Run(Sub()
                   Menu.Show()
                   ' Each form is looked up after its label is clicked, not when the dictionary is
                   ' built.
                   Dim screens As New Dictionary(Of Label, Func(Of Form)) From {
                       {Menu.lblBillOpConfg, Function() Forms.BillingOpenConfiguration}, {Menu.lblBillHead, Function() Forms.frmHeaderFooter},
                       {Menu.lblItemMgmt, Function() Forms.ItemManagement}, {Menu.lblStkMgmt, Function() Forms.Stock_Detail},
                       {Menu.lblUnit, Function() Forms.frmUnit}, {Menu.lblBarcode, Function() Forms.frmSendBarcode},
                       {Menu.lblChangeUtilityPass, Function() Forms.Change_Utility_Password}, {Menu.lblDownload, Function() Forms.Download},
                       {Menu.lblOperator, Function() Forms.frmuser}, {Menu.lblSendLogo, Function() Forms.frmCommunication}}
                   For Each entry In screens
                       UI.Click(entry.Key)
                       Assert.True(entry.Value.Invoke().Visible, entry.Key.Name)
                       ' Every screen opened is owned by the menu.
                       Assert.Same(Menu, entry.Value.Invoke().Owner)
                   Next
               End Sub)
        ' No entry shows a message while opening.
        Assert.Empty(UI.Shown)
    End Sub

    ''' <summary>
    ''' A volume inserted (a Windows message, not raised under Mono) points gPenDrive at the
    ''' product file on its drive, read from Config.ini when the menu loads.
    ''' </summary>
    <Fact>
    Public Sub AnInsertedVolumePointsThePenDriveAtIt()
        GARNENO.mdlvariable.gImpExpFile = Nothing
        ' Twenty bytes hold five Int32 values.
        Dim volume As IntPtr = Marshal.AllocHGlobal(20)
        Try
            ' Each value is written at the pointer, and the pointer then moves on four bytes.
            For Each value In {20, 2, 0, 1 << 4, 0}
                Marshal.WriteInt32(volume, value)
                volume += 4
            Next
            ' The pointer is moved back to the start, so both the message and FreeHGlobal use the
            ' block's own address.
            volume -= 20
            UI.Run(Sub()
                       Menu.Show()
                       ' The block goes in as the message's LParam, with the menu's handle as its
                       ' window.
                       Dim m As Message = Message.Create(Menu.Handle, &H219, New IntPtr(&H8000), volume)
                       ' WndProc is protected, so it is called by reflection.
                       GetType(frmMenu).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Menu, {m})
                   End Sub)
        Finally
            ' The block is freed even when an assertion inside the run fails.
            Marshal.FreeHGlobal(volume)
        End Try
        Assert.Equal("E:\PRODUCT.CSV", GARNENO.mdlvariable.gPenDrive)
    End Sub
End Class
