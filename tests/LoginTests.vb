Public Class LoginTests
    Implements IDisposable

    Public Sub New()
        UI.Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        UI.Reset()
    End Sub

    Private Shared Function Login() As FrmLogin
        Return Application.OpenForms.OfType(Of FrmLogin).Single()
    End Function

    <Fact>
    Public Sub StartingPasswordOpensTheMenu()
        Dim main As Task = UI.Start(Sub() GARNENO.Module1.main())
        UI.Run(Sub() Assert.True(Login().Visible))
        Dim ok As Task = UI.Start(Sub()
                                      Login().txtPassword.Text = "1234"
                                      Login().btnOK.PerformClick()
                                  End Sub)
        UI.Run(Sub()
                   Assert.True(GARNENO.My.MyProject.Forms.frmMenu.Visible)
                   Assert.False(Login().Visible)
                   GARNENO.My.MyProject.Forms.frmMenu.Hide()
               End Sub)
        UI.Wait(ok)
        UI.Wait(main)
    End Sub
End Class
