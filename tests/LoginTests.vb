Imports System.Reflection

Public Class LoginTests
    Inherits ScreenTest

    ''' <summary>
    ''' Single fails if no login form is open, or more than one.
    ''' </summary>
    Private Shared Function Login() As FrmLogin
        Return Application.OpenForms.OfType(Of FrmLogin).Single()
    End Function

    ''' <summary>
    ''' Starts the program as Module1.main does and enters the password; tells whether the menu
    ''' opened. The menu is then hidden, and does not end the program as its closing does.
    ''' </summary>
    Private Shared Function LogsIn(ByVal password As String) As Boolean
        ' The login form keeps main from returning while it is open, so main is started rather
        ' than run, and the password is entered from a second task.
        Dim main As Task = UI.Start(Sub() GARNENO.Module1.main())
        Dim ok As Task = UI.Start(Sub()
                                      Assert.True(Login().Visible)
                                      Login().txtPassword.Text = password
                                      Login().btnOK.PerformClick()
                                  End Sub)
        ' The menu becoming visible is the sign that the password was accepted.
        Dim opened As Boolean = UI.Get(Function() Forms.frmMenu.Visible)
        If opened Then
            UI.Run(Sub()
                       Assert.False(Login().Visible)
                       ' Mono may raise the closing events of a modal window that is hidden.
                       Dim ends As MethodInfo = GetType(frmMenu).GetMethod("frmMenu_FormClosed", BindingFlags.NonPublic Or BindingFlags.Instance)
                       ' The handler is private, so it is found by name. A delegate built on the
                       ' same form and method compares equal to the one that was added, so
                       ' RemoveHandler detaches it.
                       RemoveHandler Forms.frmMenu.FormClosed, [Delegate].CreateDelegate(GetType(FormClosedEventHandler), Forms.frmMenu, ends)
                       Forms.frmMenu.Hide()
                   End Sub)
        Else
            ' On a refusal, the OK task is allowed to finish, then Exit closes the login form so
            ' main can return.
            UI.Wait(ok)
            UI.Run(Sub()
                       Assert.True(Login().Visible)
                       Login().btnExit.PerformClick()
                   End Sub)
        End If
        ' Both tasks are awaited, so the next LogsIn starts with no login form left open.
        UI.Wait(ok)
        UI.Wait(main)
        Return opened
    End Function

    <Fact>
    Public Sub StartingPasswordOpensTheMenu()
        Assert.True(LogsIn("1234"))
    End Sub

    <Fact>
    Public Sub WrongOrEmptyPasswordIsRefused()
        Assert.False(LogsIn("4321"))
        Assert.False(LogsIn(""))
        ' Each refused attempt, the empty password included, shows one message.
        Assert.Equal({"Invalid Password!!!", "Invalid Password!!!"}, UI.Shown)
    End Sub

    Private Shared Sub ChangePassword(ByVal current As String, ByVal newPassword As String, ByVal repeat As String)
        UI.Run(Sub()
                   Dim f = Forms.Change_Utility_Password
                   f.Show()
                   f.txtOldPass.Text = current
                   f.txtNewPass.Text = newPassword
                   f.txtConfirmPass.Text = repeat
                   f.btnSave.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub ChangedPasswordIsTheOneTheLoginAsksFor()
        ' Only the success message is shown.
        ChangePassword("1234", "9876", "9876")
        Assert.Equal({"Password Changed Successfully"}, UI.Shown)
        Assert.True(LogsIn("9876"))
        ' After the change, the old password no longer opens the menu.
        Assert.False(LogsIn("1234"))
    End Sub

    <Fact>
    Public Sub PasswordIsKeptUnlessTheCurrentIsRightAndTheNewRepeated()
        ' Three refusals are made in turn: a wrong current password, an empty new one, and a
        ' confirmation that differs; each shows its own message, in call order.
        ChangePassword("1111", "9876", "9876")
        ChangePassword("1234", "", "")
        ChangePassword("1234", "9876", "9867")
        Assert.Equal({"Please enter correct Current Password!!!", "Please enter New Password!!!", "New Password and Confirm Password do not match!!!"}, UI.Shown)
        ' The stored password is still 1234.
        Assert.Equal("1234", UI.Query("select Pwd from UtilityPassword").Rows(0)(0))
    End Sub
End Class
