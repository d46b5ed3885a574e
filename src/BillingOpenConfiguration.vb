' Edits the billing configuration. On load it lists the serial ports and fills the controls from
' BILLCONF.csv. On save it writes the controls to two files: BILLCONF.csv, with one numbered,
' labelled line per setting, and CONFIG.txt, a single comma-separated line. On send it uploads
' CONFIG.txt to the device on the chosen port, so Save must come first for the upload to carry
' current settings. The two files encode the same settings with different codes, so changing one
' setting needs matching edits in both save sections and in the load code.
Imports System.IO
Imports PC2M
Public Class BillingOpenConfiguration
    ''' <summary>
    ''' Holds the bill type captured by Button1_Click (0 for continuous, 1 for daily reset), which
    ''' Button2_Click applies back to the radio buttons; nothing else in the class reads it.
    ''' </summary>
    Private tbilltype As Integer

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the current bill-type choice into tbilltype and shows the value.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If OptContinuos.Checked = True Then
            tbilltype = 0
        Else
            tbilltype = 1
        End If
        MsgBox("value of Bill Type is " & tbilltype)
    End Sub

    ''' <summary>
    ''' Sets the bill-type radio buttons from tbilltype; any value other than 0 selects daily reset.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Val(tbilltype) = 0 Then
            OptContinuos.Checked = True
        Else
            OptDailyReset.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Each file is deleted before writing, so AppendAllText creates a fresh file instead of adding
    ''' to the old one. Any error jumps to ErrDesc and shows its message; if the error comes while
    ''' building or writing CONFIG.txt, BILLCONF.csv has already been replaced.
    ''' </summary>
    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        On Error GoTo ErrDesc
        Dim tstr As String = Nothing
        Dim tval As String = Nothing
        ' The first line is a header that the Load handler skips by position. Each setting line
        ' after it has the form: code, 20-character label, value, then "@".
        tstr = "$TCONFIG                  @" & vbCrLf

        If OptContinuos.Checked = True Then
            tval = "00@" & vbCrLf
        Else
            tval = "01@" & vbCrLf
        End If
        ' Continuous numbering is written as "00", daily reset as "01".
        tstr = tstr & "01,BILL NUMBER         ," & tval
        ' With no rounding or discount chosen, "00" (none) is written, not the code before it.
        tval = "00@" & vbCrLf
        If RbNoRoundOff.Checked = True Then
            tval = "00@" & vbCrLf
        ElseIf RBOFF25.Checked = True Then
            tval = "01@" & vbCrLf
        ElseIf RBOFF50.Checked = True Then
            tval = "02@" & vbCrLf
        ElseIf RBOFF1.Checked = True Then
            tval = "03@" & vbCrLf
        End If
        tstr = tstr & "02,ROUND BILL AMOUNT   ," & tval
        tval = "00@" & vbCrLf
        If RbNoDisc.Checked = True Then
            tval = "00@" & vbCrLf
        ElseIf RbItemWiseDiscPer.Checked = True Then
            tval = "01@" & vbCrLf
        ElseIf RbPreTaxDiscPer.Checked = True Then
            tval = "02@" & vbCrLf
        ElseIf RbPostTaxDiscper.Checked = True Then
            tval = "03@" & vbCrLf
        ElseIf RbPosttaxDiscAmt.Checked = True Then
            tval = "04@" & vbCrLf
        End If
        tstr = tstr & "03,DISCOUNT TYPE       ," & tval
        ' In BILLCONF.csv a checked box is stored as "00" and an unchecked one as "01", the
        ' reverse of CONFIG.txt, where checked is "1".
        If CHKUSERDEF.Checked = True Then
            tval = "00@" & vbCrLf
        Else
            tval = "01@" & vbCrLf
        End If
        tstr = tstr & "04,USER DEFINE FIELD   ," & tval
        tstr = tstr & "05," & TxtFieldName.Text.Trim.PadRight(20) & ",00@" & vbCrLf
        tstr = tstr & "06," & TxtMaxLimit.Text.Trim.PadRight(20) & ",00@" & vbCrLf
        tstr = tstr & "07,KITCHEN ORDER TABLE ," & IIf(chkKitOrdT.Checked = True, "00", "01") & "@" & vbCrLf
        tstr = tstr & "08,SELECT KOT - PANAL  ," & IIf(chkKOT.Checked = True, "00", "01") & "@" & vbCrLf
        tstr = tstr & "09,CHANGE PRICE BILLING," & IIf(CheckBox4.Checked = True, "00", "01") & "@" & vbCrLf
        tstr = tstr & "10,PRINT CASH RECEIVED ," & IIf(CheckBox6.Checked = True, "00", "01") & "@" & vbCrLf
        tstr = tstr & "11,OTHER CHARGE        ," & IIf(CheckBox5.Checked = True, "00", "01") & "@" & vbCrLf
        ' The percentage is formatted with two digits on each side of the point, so "5" becomes
        ' "05.00" and text that Val cannot read becomes "00.00". Chr(4) closes the file after the
        ' last line break.
        tstr = tstr & "12," & txtOthChg.Text.Trim.PadRight(20) & "," & Format(Val(TxtOtherChargePercentage.Text), "00.00") & "@" & vbCrLf & Chr(4)
        If File.Exists(gAppPath & "\textfile\BILLCONF.csv") Then File.Delete(gAppPath & "\textfile\BILLCONF.csv")
        File.AppendAllText(gAppPath & "\textfile\BILLCONF.csv", tstr)

        ' CONFIG.txt holds one line: "$T" directly followed by the bill-type digit, e.g. "$T1" for
        ' daily reset, then the remaining settings separated by commas.
        tstr = "$T"
        If OptContinuos.Checked = True Then
            tval = "0"
        Else
            tval = "1"
        End If
        tstr = tstr & tval

        ' The rounding codes here are not the ones in BILLCONF.csv. None is 0, 0.50 is 1 and 1 is
        ' 2; any other choice, or none, sends 0.
        tval = "0"
        If RbNoRoundOff.Checked = True Then
            tval = "0"
        ElseIf RBOFF50.Checked = True Then
            tval = "1"
        ElseIf RBOFF1.Checked = True Then
            tval = "2"
        End If
        tstr = tstr & "," & tval
        tval = "0"
        If RbNoDisc.Checked = True Then
            tval = "0"
        ElseIf RbItemWiseDiscPer.Checked = True Then
            tval = "1"
        ElseIf RbPreTaxDiscPer.Checked = True Then
            tval = "2"
        ElseIf RbPostTaxDiscper.Checked = True Then
            tval = "3"
        ElseIf RbPosttaxDiscAmt.Checked = True Then
            tval = "4"
        End If
        tstr = tstr & "," & tval
        If CHKUSERDEF.Checked = True Then
            tval = "1"
        Else
            tval = "0"
        End If
        tstr = tstr & "," & tval
        tstr = tstr & "," & TxtFieldName.Text.Trim.PadRight(20)
        ' Max limit is written with at least three digits, so "25" becomes "025", and unreadable
        ' text gives "000".
        tstr = tstr & "," & Format(Val(TxtMaxLimit.Text), "000")
        tstr = tstr & "," & IIf(chkKitOrdT.Checked = True, "1", "0")
        tstr = tstr & "," & IIf(chkKOT.Checked = True, "1", "0")
        tstr = tstr & "," & IIf(CheckBox4.Checked = True, "1", "0")
        tstr = tstr & "," & IIf(CheckBox6.Checked = True, "1", "0")
        tstr = tstr & "," & IIf(CheckBox5.Checked = True, "1", "0")
        tstr = tstr & "," & txtOthChg.Text.Trim.PadRight(20) & "," & Format(Val(TxtOtherChargePercentage.Text), "00.00") & "@" & vbCrLf & Chr(4)
        ' Deleting first makes the append below write a fresh file.
        If File.Exists(gAppPath & "\textfile\CONFIG.txt") Then File.Delete(gAppPath & "\textfile\CONFIG.txt")
        File.AppendAllText(gAppPath & "\textfile\CONFIG.txt", tstr)
        Exit Sub
ErrDesc:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error!")

    End Sub

    ''' <summary>
    ''' Serial ports are listed first, so the port box is filled even when BILLCONF.csv is missing
    ''' and the handler exits early.
    ''' </summary>
    Private Sub BillingOpenConfiguration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrDesc

        Dim I As Int16
        For I = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            cmbPort.Items.Add(My.Computer.Ports.SerialPortNames(I))
        Next


        Dim tfile As String = gAppPath & "\textfile\BILLCONF.csv"
        Dim Str() As String
        Dim t As String
        Dim I1 As Int16
        ' I1 counts the lines read, starting at 1, so the header line is skipped.
        I1 = 1

        If Not File.Exists(tfile) Then Exit Sub
        Dim objReader As StreamReader = New StreamReader(tfile)
        While objReader.Peek() <> -1
            Dim tmpstr As String
            tmpstr = objReader.ReadLine
            ' After "@" is removed and the line is split on commas, Str(0) is the setting code,
            ' Str(1) the label or user text, and Str(2) the value. For example, "02,ROUND BILL
            ' AMOUNT   ,01@" gives "02", the padded label and "01", which selects RBOFF25. The
            ' Chr(4) after the last line break forms a final line whose code matches no case, so
            ' it is ignored.
            tmpstr = tmpstr.Replace("@", "")
            Str = tmpstr.Split(",")
            If I1 > 1 Then
                Select Case Str(0)
                    Case "01"
                        t = Str(2).Trim
                        If t = "00" Then
                            OptContinuos.Checked = True
                            OptDailyReset.Checked = False
                        Else
                            OptDailyReset.Checked = True
                            OptContinuos.Checked = False
                        End If

                    Case "02"
                        t = Str(2).Trim
                        ' All round-off buttons are cleared first, so an unknown code leaves none
                        ' of them selected.
                        RbNoRoundOff.Checked = False
                        RBOFF25.Checked = False
                        RBOFF50.Checked = False
                        RBOFF1.Checked = False
                        Select Case t
                            Case "00"
                                RbNoRoundOff.Checked = True
                            Case "01"
                                RBOFF25.Checked = True
                            Case "02"
                                RBOFF50.Checked = True
                            Case "03"
                                RBOFF1.Checked = True
                        End Select
                    Case "03"
                        t = Str(2).Trim
                        ' As with rounding, clearing every discount button first means an unknown
                        ' code leaves none selected.
                        RbNoDisc.Checked = False
                        RbPosttaxDiscAmt.Checked = False
                        RbPostTaxDiscper.Checked = False
                        RbPreTaxDiscPer.Checked = False
                        RbItemWiseDiscPer.Checked = False
                        Select Case t
                            Case "00"
                                RbNoDisc.Checked = True
                            Case "01"
                                RbItemWiseDiscPer.Checked = True
                            Case "02"
                                RbPreTaxDiscPer.Checked = True
                            Case "03"
                                RbPostTaxDiscper.Checked = True
                            Case "04"
                                RbPosttaxDiscAmt.Checked = True
                        End Select
                    Case "04"
                        t = Str(2).Trim
                        ' "00" means checked, matching how the save code writes these flags.
                        CHKUSERDEF.Checked = (t = "00")
                    Case "05"
                        TxtFieldName.Text = Str(1).Trim
                    Case "06"
                        TxtMaxLimit.Text = Str(1).Trim
                    Case "07"
                        t = Str(2).Trim
                        chkKitOrdT.Checked = (t = "00")
                    Case "08"
                        t = Str(2).Trim
                        chkKOT.Checked = (t = "00")
                    Case "09"
                        t = Str(2).Trim
                        CheckBox4.Checked = (t = "00")
                    Case "10"
                        t = Str(2).Trim
                        CheckBox6.Checked = (t = "00")
                    Case "11"
                        t = Str(2).Trim
                        CheckBox5.Checked = (t = "00")
                    Case "12"
                        txtOthChg.Text = Str(1).Trim
                        TxtOtherChargePercentage.Text = Str(2).Trim

                End Select
            End If
            I1 = I1 + 1
        End While
        objReader.Close()
        Exit Sub
ErrDesc:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error!")
    End Sub

    ''' <summary>
    ''' Sends whatever the last save wrote to CONFIG.txt, not the current controls, and does nothing
    ''' when no port is chosen. The success message appears once UploadData returns.
    ''' </summary>
    Private Sub ToolStripBtnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripBtnSend.Click
        If cmbPort.Text.Length > 0 Then
            Dim Ppm As New PC2M.PC2M
            Ppm.UploadData(gAppPath & "\textfile\CONFIG.txt", cmbPort.Text, gBaudRate)
            MsgBox("Data Send Successfully")
        End If

    End Sub

End Class
