Imports System.IO

Public Class frmSendBarcode
    ''' <summary>
    ''' Turns Enter into Tab so each Enter moves focus to the next control, which only works because
    ''' Load sets KeyPreview.
    ''' </summary>
    Private Sub FrmSendBarcode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub FrmSendBarcode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lets the form get key events before its controls, so the KeyDown handler sees Enter from
        ' any field.
        Me.KeyPreview = True
        Dim i As Short
        ' Fills the port list with the serial port names found when the form loads; ports added
        ' later do not appear.
        For i = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            cmbPort.Items.Add(My.Computer.Ports.SerialPortNames(i))
        Next
        If Not Directory.Exists(gAppPath & "\Backup") Then
            Call Directory.CreateDirectory(gAppPath & "\Backup")
        End If
        ' The upload below reads BARCODE.txt from this folder.
        If Not Directory.Exists(gAppPath & "\textfile") Then
            Call Directory.CreateDirectory(gAppPath & "\textfile")
        End If
        Call ReadIniFile()

    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Dim answer As MsgBoxResult
        answer = MsgBox("Do U Want to Exit?", MsgBoxStyle.YesNo, "Confirmation")
        If answer = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub btnGPRS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGPRS.Click
        ' With no port chosen, the click does nothing and shows no message.
        If cmbPort.Text.Length > 0 Then
            Dim PC2M_obj As New PC2M.PC2M
            Call PC2M_obj.UploadData(gAppPath & "\textfile\BARCODE.txt", cmbPort.Text, gBaudRate)
            ' Shown once UploadData returns.
            MsgBox("Data Send Successfully")
        End If
    End Sub

End Class
