''' <summary>
''' Form whose cancel button asks the user to confirm through a Yes/No message box.
''' </summary>
Public Class Update_Firmware

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Dim Msg As MsgBoxResult
        Msg = MsgBox("do you want to cancel", MsgBoxStyle.YesNo, "Confirmation")
        ' vbYes equals MsgBoxResult.Yes, so only a Yes answer enters this block.
        If Msg = vbYes Then
        End If
    End Sub
End Class
