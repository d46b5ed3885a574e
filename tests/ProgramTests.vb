Imports System.Diagnostics
Imports System.IO

''' <summary>
''' The program run as a user runs it, in a process of its own, driven through its windows with
''' xdotool: its menu ends the program, which a test in this process could not survive.
''' </summary>
Public Class ProgramTests
    Inherits ScreenTest

    Private Shared Function Xdotool(ByVal ParamArray args() As String) As String
        Return Command("xdotool", args)
    End Function

    Private Shared Function Command(ByVal name As String, ByVal ParamArray args() As String) As String
        Using p As Process = Process.Start(New ProcessStartInfo(name, String.Join(" ", args)) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            Dim output As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output.Trim()
        End Using
    End Function

    ''' <summary>
    ''' The X window of the window or control whose text is given, once it shows.
    ''' </summary>
    Private Shared Function WindowOf(ByVal text As String) As String
        For i As Integer = 1 To 200
            Dim found As String = Xdotool("search", "--onlyvisible", "--name", "'^" & text & "$'")
            If found.Length > 0 Then Return found.Split(ControlChars.Lf).Last()
            Threading.Thread.Sleep(100)
        Next
        Throw New Xunit.Sdk.XunitException("No window shows " & text)
    End Function

    ''' <summary>
    ''' Clicks the window or control whose text is given, at its place on the screen as xwininfo
    ''' tells it (xdotool misplaces windows inside windows).
    ''' </summary>
    Private Shared Sub ClickOn(ByVal text As String)
        Dim place As String = "", settled As String
        ' A window is laid out after it shows: wait till it keeps its place.
        Do
            settled = place
            Threading.Thread.Sleep(300)
            place = System.Text.RegularExpressions.Regex.Match(Command("xwininfo", "-id", WindowOf(text)), "Absolute upper-left X:\s+(\d+)\s+Absolute upper-left Y:\s+(\d+)").Result("$1 $2")
        Loop Until place = settled
        Xdotool("mousemove", String.Join(" ", place.Split(" "c).Select(Function(n) CInt(n) + 5)), "click", "1")
        Xdotool("mousemove", "0", "0")
    End Sub

    Private Shared Function StartProgram() As Process
        Return Process.Start(New ProcessStartInfo("mono", "GARNENO.exe") With {.WorkingDirectory = UI.AppDir, .UseShellExecute = False})
    End Function

    <Fact>
    Public Sub ExitApplicationAsksThenEndsTheProgram()
        Using program As Process = StartProgram()
            Try
                WindowOf("Login")
                Xdotool("type", "--window", WindowOf("Login"), "1234")
                ClickOn("&OK")
                WindowOf("HSN Menu Ver 1.2  19-JUN-2018")
                ClickOn("Exit Application")
                WindowOf("Confirmation")
                ClickOn("Yes")
                Assert.True(program.WaitForExit(20000))
                Assert.Equal(0, program.ExitCode)
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub CreateLogoStartsTheLogoConverter()
        UI.Run(Sub()
                   Forms.frmMenu.Show()
                   UI.Click(Forms.frmMenu.lblCreateLogo)
               End Sub)
        Xdotool("windowkill", WindowOf("bmp_converter"))
    End Sub
End Class
