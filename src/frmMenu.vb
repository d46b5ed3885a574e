' Main menu form that groups launcher labels into submenus and records where a newly inserted
' drive is mounted. Clicking a top-level label toggles Visible on a fixed set of submenu labels,
' and clicking a submenu label opens the matching form as an owned window, skipping Show when that
' form is already visible. Separately, WndProc watches device-arrival broadcasts and turns the
' volume bitmask into a drive root through GetDriveLetterFromMask. When the global gImpExpFile is
' non-blank, it stores that root joined with the file name in gPenDrive. Loading reads the INI
' file first, and closing the form closes tDataRtn's connection and ends the application.
Imports System.Runtime.InteropServices

Public Class frmMenu
    ''' <summary>
    ''' Mirrors the header that begins every device broadcast; its three Integer fields line up with
    ''' the first three fields of DEV_BROADCAST_VOLUME, so the same LParam pointer can be read as
    ''' either structure.
    ''' </summary>
    Public Structure DEV_BROADCAST_HDR
        Public dbch_size As Integer
        Public dbch_devicetype As Integer
        Public dbch_reserved As Integer
    End Structure

    ''' <summary>
    ''' Volume form of the broadcast, where dbcv_unitmask holds one bit per drive letter with bit 0
    ''' for A; structure fields are laid out in declared order, which PtrToStructure relies on to
    ''' map the native bytes.
    ''' </summary>
    Private Structure DEV_BROADCAST_VOLUME
        Public dbcv_size As Integer
        Public dbcv_devicetype As Integer
        Public dbcv_reserved As Integer
        Public dbcv_unitmask As Integer
        Public dbcv_flags As Short
    End Structure

    Const WM_DEVICECHANGE As Integer = &H219       ' device change event 
    Const DBT_DEVICEARRIVAL As Integer = &H8000    ' system detected a new device        
    Const DBT_DEVTYP_VOLUME As Integer = &H2       ' logical volume

    ''' <summary>
    ''' Returns the letter of the lowest bit set; for example, mask 8 = 2^3 gives "D", and a mask
    ''' with several volumes gives the first. A mask of none matches nothing, so the function
    ''' returns Chr(0) and the path begins with that character.
    ''' </summary>
    Private Function GetDriveLetterFromMask(ByRef Unit As Integer) As Char
        Dim i As Integer

        For i = 0 To 25 ' bit 0 is drive unit "A:" 
            ' unit > 1 if more than 1 drive inserted

            If (Unit And (1 << i)) <> 0 Then
                Return Chr(65 + i) ' for example, 65 is ASC code for "A"
            End If
        Next
    End Function

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        '  WndProc() receives all Windows messages. So, when the message "WM_DEVICECHANGE" arrives,
        '  we can detect whether a removable device has been inserted.
        '//////////////////////////////////////////////////////////////////////////////////

        Dim str As String
        Dim hdr As DEV_BROADCAST_HDR
        Dim vol As DEV_BROADCAST_VOLUME

        ' Only WM_DEVICECHANGE with DBT_DEVICEARRIVAL is acted on; removals and other device
        ' events pass through with gPenDrive left as it was, so after a drive is pulled it can
        ' still name that drive.
        Select Case m.Msg

            Case WM_DEVICECHANGE


                If m.WParam = DBT_DEVICEARRIVAL Then

                    ' The header is read first because the layout behind LParam depends on
                    ' dbch_devicetype; reading the larger volume structure for a non-volume device
                    ' would take unitmask and flags from unrelated bytes.
                    hdr = Marshal.PtrToStructure(m.LParam, GetType(DEV_BROADCAST_HDR))


                    If hdr.dbch_devicetype = DBT_DEVTYP_VOLUME Then

                        vol = Marshal.PtrToStructure(m.LParam, GetType(DEV_BROADCAST_VOLUME))
                        ' Example: a stick mounted as E sets unitmask 16 (2^4), which gives "E:\".
                        str = GetDriveLetterFromMask(vol.dbcv_unitmask) & ":\"

                        ' A blank or whitespace-only gImpExpFile leaves gPenDrive unchanged.
                        ' Otherwise every volume arrival overwrites it, so with several drives
                        ' inserted one after another the last arrival wins; with gImpExpFile
                        ' "data.txt" and drive E the result is "E:\data.txt".
                        If gImpExpFile.Trim.Length > 0 Then
                            gPenDrive = str & gImpExpFile
                        End If

                    End If

                End If


        End Select

        ' Parent's method has to be called to allow all messages to be processed.
        MyBase.WndProc(m)
    End Sub

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub lblBills_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lblBillOpConfg.Visible = True
        lblBillHead.Visible = True

        lblItemMgmt.Visible = False
        lblStkMgmt.Visible = False
        lblChangeUtilityPass.Visible = False
        lblDownload.Visible = False
        lblUnit.Visible = False
        lblBarcode.Visible = False

    End Sub

    Private Sub lblItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lblBillOpConfg.Visible = False
        lblBillHead.Visible = False
        lblDownload.Visible = False
        lblChangeUtilityPass.Visible = False

        lblItemMgmt.Visible = True
        lblStkMgmt.Visible = True
        lblUnit.Visible = True
        lblBarcode.Visible = True
    End Sub

    Private Sub lblPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lblChangeUtilityPass.Visible = True

        lblBillOpConfg.Visible = False
        lblBillHead.Visible = False
        lblItemMgmt.Visible = False
        lblStkMgmt.Visible = False
        lblDownload.Visible = False
        lblUnit.Visible = False
        lblBarcode.Visible = False

    End Sub

    ''' <summary>
    ''' Forms named by class here are VB default instances, so each is one shared object. The
    ''' Visible check avoids re-showing a window already open, and Show(Me) makes this menu its
    ''' owner, so it stays in front of the menu and closes with it.
    ''' </summary>
    Private Sub lblBillOpConfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBillOpConfg.Click
        If BillingOpenConfiguration.Visible = False Then
            BillingOpenConfiguration.Show(Me)
        End If
    End Sub

    Private Sub lblBillHead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBillHead.Click

        If frmHeaderFooter.Visible = False Then
            frmHeaderFooter.Show(Me)
        End If
    End Sub

    Private Sub lblItemMgmt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblItemMgmt.Click


        If ItemManagement.Visible = False Then
            ItemManagement.Show(Me)
        End If
    End Sub

    Private Sub lblStkMgmt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStkMgmt.Click

        ' Same open-once pattern as lblBillOpConfg_Click, applied to Stock_Detail.
        If Stock_Detail.Visible = False Then
            Stock_Detail.Show(Me)
        End If

    End Sub

    Private Sub lblChangeUtilityPass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblChangeUtilityPass.Click
        If Change_Utility_Password.Visible = False Then
            Change_Utility_Password.Show(Me)
        End If
    End Sub

    Private Sub lblChangeDevicePass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If frmuser.Visible = False Then
            frmuser.Show(Me)
        End If
    End Sub

    Private Sub lblUpgradeFirmware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lblChangeUtilityPass.Visible = False
        lblBillOpConfg.Visible = False
        lblBillHead.Visible = False
        lblItemMgmt.Visible = False
        lblStkMgmt.Visible = False
        lblDownload.Visible = False
        lblUnit.Visible = False
        lblBarcode.Visible = False
        Update_Firmware.Show(Me)
    End Sub

    Private Sub lblFastConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lblBillOpConfg.Visible = False
        lblBillHead.Visible = False
        lblItemMgmt.Visible = False
        lblStkMgmt.Visible = False
        lblChangeUtilityPass.Visible = False
        lblDownload.Visible = False
        lblUnit.Visible = False
        lblBarcode.Visible = False
        frmCommunication.Show(Me)
    End Sub

    Private Sub lblSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lblDownload.Visible = True

        lblChangeUtilityPass.Visible = False
        lblBillOpConfg.Visible = False
        lblBillHead.Visible = False
        lblItemMgmt.Visible = False
        lblStkMgmt.Visible = False
        lblUnit.Visible = False
        lblBarcode.Visible = False
    End Sub

    Private Sub frmMenu_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The connection is closed before End because End stops the application immediately; any
        ' statement placed after it would never run.
        tDataRtn.CloseCnn()
        End
    End Sub

    Private Sub frmMenu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The INI file is read on Load, before the form is first shown, so it runs ahead of every
        ' click handler on this menu.
        ReadIniFile()
    End Sub

    ''' <summary>
    ''' Each top-level handler shows its own group and hides every other submenu label. Groups share
    ''' positions: lblBillHead and lblItemMgmt both sit at 207,150. A label left visible would
    ''' overlap the new group, so any new submenu label must be hidden in every handler.
    ''' </summary>
    Private Sub lblBills_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBills.Click
        lblBillOpConfg.Visible = True
        lblBillHead.Visible = True

        lblItemMgmt.Visible = False
        lblStkMgmt.Visible = False
        lblChangeUtilityPass.Visible = False
        lblDownload.Visible = False
        lblUnit.Visible = False
        lblBarcode.Visible = False
        ' The logo labels are hidden here as well, because lblLogo_Click_1 may have left them
        ' visible.
        lblCreateLogo.Visible = False
        lblSendLogo.Visible = False

    End Sub

    Private Sub lblItems_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblItems.Click
        lblBillOpConfg.Visible = False
        lblBillHead.Visible = False
        lblDownload.Visible = False
        lblChangeUtilityPass.Visible = False

        lblItemMgmt.Visible = True
        lblStkMgmt.Visible = True
        lblUnit.Visible = True
        lblBarcode.Visible = True
        ' The Items group is the only one that shows four submenu labels at once; the logo pair is
        ' cleared as in the other group handlers.
        lblCreateLogo.Visible = False
        lblSendLogo.Visible = False
    End Sub

    Private Sub lblPassword_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPassword.Click
        lblChangeUtilityPass.Visible = True

        lblBillOpConfg.Visible = False
        lblBillHead.Visible = False
        lblItemMgmt.Visible = False
        lblStkMgmt.Visible = False
        lblDownload.Visible = False
        lblUnit.Visible = False
        lblBarcode.Visible = False
        lblCreateLogo.Visible = False
        lblSendLogo.Visible = False
    End Sub

    Private Sub lblSetting_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSetting.Click
        ' The Setting group has a single submenu label, lblDownload, which opens the Download
        ' form.
        lblDownload.Visible = True

        lblChangeUtilityPass.Visible = False
        lblBillOpConfg.Visible = False
        lblBillHead.Visible = False
        lblItemMgmt.Visible = False
        lblStkMgmt.Visible = False
        lblUnit.Visible = False
        lblBarcode.Visible = False
        lblCreateLogo.Visible = False
        lblSendLogo.Visible = False
    End Sub

    ''' <summary>
    ''' Firmware upgrade has no submenu of its own, so every submenu label is hidden before the form
    ''' opens, leaving no group from an earlier click on screen.
    ''' </summary>
    Private Sub lblUpgradeFirmware_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblUpgradeFirmware.Click
        lblChangeUtilityPass.Visible = False
        lblBillOpConfg.Visible = False
        lblBillHead.Visible = False
        lblItemMgmt.Visible = False
        lblUnit.Visible = False
        lblBarcode.Visible = False
        lblStkMgmt.Visible = False
        lblDownload.Visible = False
        lblCreateLogo.Visible = False
        lblSendLogo.Visible = False
        If Update_Firmware.Visible = False Then
            Update_Firmware.Show(Me)
        End If
    End Sub

    Private Sub lblFastConfig_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFastConfig.Click
        lblBillOpConfg.Visible = False
        lblBillHead.Visible = False
        lblItemMgmt.Visible = False
        lblUnit.Visible = False
        lblBarcode.Visible = False
        lblStkMgmt.Visible = False
        lblChangeUtilityPass.Visible = False
        lblDownload.Visible = False
        lblCreateLogo.Visible = False
        lblSendLogo.Visible = False
        ' lblSendLogo opens this same frmCommunication instance, so once either label has opened
        ' it, a click on the other leaves the open window as it is.
        If frmCommunication.Visible = False Then
            frmCommunication.Show(Me)
        End If
    End Sub

    Private Sub lblCreateLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCreateLogo.Click
        Dim Process As System.Diagnostics.Process
        Process = New System.Diagnostics.Process
        ' The converter is looked up beside this program's own executable, not in the current
        ' directory. Dispose frees only this Process object, and the started program keeps running
        ' on its own. If the file is absent, Start throws and no handler here catches it.
        Process.StartInfo = New System.Diagnostics.ProcessStartInfo(My.Application.Info.DirectoryPath & "\bmp_converter.exe")
        Process.Start()
        Process.Dispose()

    End Sub

    Private Sub lblDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDownload.Click
        ' Opens the single Download instance only when it is not already showing.
        If Download.Visible = False Then
            Download.Show(Me)
        End If
    End Sub

    Private Sub lblUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblUnit.Click
        ' Opens the single frmUnit instance only when it is not already showing.
        If frmUnit.Visible = False Then
            frmUnit.Show(Me)
        End If
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub lblLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lblBillOpConfg.Visible = False
        lblBillHead.Visible = False
        lblItemMgmt.Visible = False
        lblUnit.Visible = False
        lblBarcode.Visible = False
        lblStkMgmt.Visible = False
        lblChangeUtilityPass.Visible = False
        lblDownload.Visible = False

    End Sub

    Private Sub lblLogo_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLogo.Click
        lblBillOpConfg.Visible = False
        lblBillHead.Visible = False
        lblItemMgmt.Visible = False
        lblUnit.Visible = False
        lblBarcode.Visible = False
        lblStkMgmt.Visible = False
        lblChangeUtilityPass.Visible = False
        lblDownload.Visible = False
        ' The Logo group is made of just the create and send labels; every other submenu label is
        ' hidden so it cannot overlap them.
        lblCreateLogo.Visible = True
        lblSendLogo.Visible = True
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' Opens frmuser and hides all submenu labels.
    ''' </summary>
    Private Sub lblOperator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOperator.Click
        If frmuser.Visible = False Then
            frmuser.Show(Me)
        End If
        ' The labels are hidden after the form is opened; both steps finish inside this handler,
        ' so the menu shows no submenu group either way.
        lblBillOpConfg.Visible = False
        lblBillHead.Visible = False
        lblItemMgmt.Visible = False
        lblUnit.Visible = False
        lblBarcode.Visible = False
        lblStkMgmt.Visible = False
        lblChangeUtilityPass.Visible = False
        lblDownload.Visible = False
        lblCreateLogo.Visible = False
        lblSendLogo.Visible = False

    End Sub

    Private Sub lblExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblExit.Click
        Dim iconclick As MsgBoxResult
        ' Closing raises FormClosed, which ends the whole application.
        iconclick = MsgBox("Do U Want to Exit?", vbYesNo, "Confirmation")
        ' Any answer other than Yes leaves the menu open, and the empty Else branch does nothing.
        If iconclick = MsgBoxResult.Yes Then
            Me.Close()
        Else

        End If
    End Sub

    Private Sub lblSendLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSendLogo.Click
        If frmCommunication.Visible = False Then
            frmCommunication.Show(Me)

        End If
    End Sub

    Private Sub lblBarcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBarcode.Click
        ' Opens the single frmSendBarcode instance owned by this menu, reached from the Items
        ' group.
        If frmSendBarcode.Visible = False Then
            frmSendBarcode.Show(Me)

        End If
    End Sub
End Class
