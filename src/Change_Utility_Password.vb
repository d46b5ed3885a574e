''' <summary>
''' Changes the utility password that the login window asks for.
''' </summary>
Public Class Change_Utility_Password

    ''' <summary>
    ''' Each check stops at the first failure and puts focus on the box to fix, so the update runs
    ''' only when the current password matches the stored one, the new one is not empty and both new
    ''' boxes agree.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        On Error GoTo ErrHnd
        If txtOldPass.Text <> tDataRtn.RtnValue("Pwd", "select Pwd from UtilityPassword") Then
            MsgBox("Please enter correct Current Password!!!", MsgBoxStyle.Critical, "Error!")
            txtOldPass.Focus()
            Exit Sub
        End If
        If txtNewPass.Text.Length = 0 Then
            MsgBox("Please enter New Password!!!", MsgBoxStyle.Critical, "Error!")
            txtNewPass.Focus()
            Exit Sub
        End If
        If txtNewPass.Text <> txtConfirmPass.Text Then
            MsgBox("New Password and Confirm Password do not match!!!", MsgBoxStyle.Critical, "Error!")
            txtConfirmPass.Focus()
            Exit Sub
        End If
        Open_DB_Connection()
        ' With no where clause, every row of UtilityPassword takes the new password, which
        ' FrmLogin then reads.
        Dim tcmd As New OleDb.OleDbCommand("update UtilityPassword set Pwd=?", cn)
        tcmd.Parameters.AddWithValue("@Pwd", txtNewPass.Text)
        tcmd.ExecuteNonQuery()
        cn.Close()
        MsgBox("Password Changed Successfully")
        tCntrFormat.ClearText(GroupBox1.Controls)
        Exit Sub
' An error from the lookup or the update is shown here, and the boxes keep their text.
ErrHnd:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error!")
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
