''' <summary>
''' The first window. The right utility password hides it and opens the main menu, whose closing
''' ends the program; Exit closes it, so main returns and the program ends.
''' </summary>
Public Class FrmLogin

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        On Error GoTo ErrHnd
        ' The password is kept in the one row of UtilityPassword.
        If txtPassword.Text.Length = 0 Or txtPassword.Text <> tDataRtn.RtnValue("Pwd", "select Pwd from UtilityPassword") Then
            MsgBox("Invalid Password!!!", MsgBoxStyle.Critical, "Error!")
            txtPassword.Clear()
            txtPassword.Focus()
            Exit Sub
        End If
        Me.Hide()
        frmMenu.ShowDialog()
        Exit Sub
ErrHnd:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error!")
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
