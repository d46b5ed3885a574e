Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Mono.Data.Sqlite

''' <summary>
''' Runs the program's screens on one thread of their own, as the program does, and answers the
''' message boxes and file dialogs that they open while a test waits: a message box with more than
''' an OK button takes the next DialogResult queued in Answers, a file dialog the next path (Nothing
''' cancels it). What each message box said is kept in Shown.
''' </summary>
Friend NotInheritable Class UI
    Private Shared Poster As Control
    Friend Shared ReadOnly Answers As New Queue(Of Object)
    Friend Shared ReadOnly Shown As New List(Of String)
    Private Shared ReadOnly Faults As New List(Of String)
    Private Shared ReadOnly Handled As New HashSet(Of Form)
    Private Shared ShippedIni As String
    Private Shared ReadOnly Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    Private Shared Sub Launch()
        Dim ready As New ManualResetEventSlim
        Dim t As New Thread(Sub()
                                Poster = New Control()
                                Poster.CreateControl()
                                Dim answerer As New Windows.Forms.Timer With {.Interval = 50}
                                AddHandler answerer.Tick, AddressOf Answer
                                answerer.Start()
                                ready.Set()
                                Application.Run()
                            End Sub) With {.IsBackground = True}
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ready.Wait()
    End Sub

    ''' <summary>
    ''' Starts the action on the screens' thread, inside whatever window is open there, and does not
    ''' wait for it.
    ''' </summary>
    Friend Shared Function Start(ByVal action As Action) As Task
        If Poster Is Nothing Then Launch()
        Dim done As New TaskCompletionSource(Of Boolean)
        Poster.BeginInvoke(New MethodInvoker(Sub()
                                                 Try
                                                     action()
                                                     done.SetResult(True)
                                                 Catch ex As Exception
                                                     done.SetException(ex)
                                                 End Try
                                             End Sub))
        Return done.Task
    End Function

    ''' <summary>
    ''' Waits for what Start began, and hands back its exception, or a message box or dialog that no
    ''' answer was queued for.
    ''' </summary>
    Friend Shared Sub Wait(ByVal started As Task)
        Try
            If Not started.Wait(120000) Then Throw New TimeoutException("The screen did not answer.")
        Catch ex As AggregateException
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        End Try
        If Faults.Count > 0 Then
            Dim f As String = String.Join("; ", Faults)
            Faults.Clear()
            Throw New Xunit.Sdk.XunitException(f)
        End If
    End Sub

    Friend Shared Sub Run(ByVal action As Action)
        Wait(Start(action))
    End Sub

    Friend Shared Function [Get](Of T)(ByVal fn As Func(Of T)) As T
        Dim result As T
        Run(Sub() result = fn())
        Return result
    End Function

    Private Shared Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Handled.Contains(f) Then Continue For
            Select Case f.GetType().Name
                Case "MessageBoxForm"
                    Handled.Add(f)
                    Shown.Add(f.GetType().GetField("msgbox_text", Flags).GetValue(f))
                    If CType(f.GetType().GetField("msgbox_buttons", Flags).GetValue(f), MessageBoxButtons) = MessageBoxButtons.OK Then
                        f.DialogResult = DialogResult.OK
                    ElseIf Answers.Count > 0 AndAlso TypeOf Answers.Peek() Is DialogResult Then
                        f.DialogResult = Answers.Dequeue()
                    Else
                        Faults.Add("No answer for the message box: " & Shown.Last)
                        f.DialogResult = DialogResult.Cancel
                    End If
                Case "DialogForm"
                    Handled.Add(f)
                    Dim dialog As Object = f.GetType().GetField("owner", Flags).GetValue(f)
                    Dim field = Function(name As String) GetType(FileDialog).GetField(name, Flags).GetValue(dialog)
                    If Answers.Count > 0 AndAlso (Answers.Peek() Is Nothing OrElse TypeOf Answers.Peek() Is String) Then
                        Dim path As String = Answers.Dequeue()
                        If path Is Nothing Then
                            field("cancelButton").PerformClick()
                        Else
                            field("fileNameComboBox").Text = path
                            field("openSaveButton").PerformClick()
                        End If
                    Else
                        Faults.Add("No answer for the file dialog")
                        field("cancelButton").PerformClick()
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Clicks a control as the user does, for those that have no PerformClick.
    ''' </summary>
    Friend Shared Sub Click(ByVal ctl As Control)
        Fire(ctl, "OnClick", EventArgs.Empty)
    End Sub

    Friend Shared Sub Fire(ByVal ctl As Control, ByVal handler As String, ByVal args As EventArgs)
        GetType(Control).GetMethod(handler, Flags).Invoke(ctl, {args})
    End Sub

    ''' <summary>
    ''' The program's folder, which the program reads and writes.
    ''' </summary>
    Friend Shared ReadOnly Property AppDir As String
        Get
            Return GARNENO.mdlvariable.gAppPath
        End Get
    End Property

    ''' <summary>
    ''' The folder that plays the billing machine, named by the port text "BBP".
    ''' </summary>
    Friend Shared ReadOnly Property Machine As String
        Get
            Return Path.Combine(AppDir, "BBP")
        End Get
    End Property

    ''' <summary>
    ''' Closes every screen, and lays the program's folder anew: a new database from the shipped
    ''' schema, the shipped Config.ini, empty textfile and Backup folders, and an empty machine.
    ''' </summary>
    Friend Shared Sub Reset()
        Run(Sub()
                ' Disposed, not closed: closing the menu ends the program.
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    f.Dispose()
                Next
                Handled.Clear()
                GARNENO.mdlvariable.tDataRtn.CloseCnn()
                GARNENO.MdlFileHandling.Close_DB_Connection()
            End Sub)
        Answers.Clear()
        Shown.Clear()
        Faults.Clear()
        For Each dir As String In {"data", "textfile", "Backup", "BBP", "PD"}
            If Directory.Exists(Path.Combine(AppDir, dir)) Then Directory.Delete(Path.Combine(AppDir, dir), True)
            Directory.CreateDirectory(Path.Combine(AppDir, dir))
        Next
        Using cnn As New SqliteConnection("Data Source=" & Path.Combine(AppDir, "data", "DATA.MDB") & ";Journal Mode=WAL")
            cnn.Open()
            Using cmd As SqliteCommand = cnn.CreateCommand()
                cmd.CommandText = File.ReadAllText(Path.Combine(AppDir, "schema.sql"))
                cmd.ExecuteNonQuery()
            End Using
        End Using
        If ShippedIni Is Nothing Then ShippedIni = File.ReadAllText(Path.Combine(AppDir, "Config.ini"))
        File.WriteAllText(Path.Combine(AppDir, "Config.ini"), ShippedIni)
        GARNENO.mdlvariable.gPenDrive = ""
        GARNENO.mdlvariable.ReadIniFile()
    End Sub

    ''' <summary>
    ''' Runs SQL on the database, as a check from outside the program.
    ''' </summary>
    Friend Shared Function Query(ByVal sql As String) As DataTable
        Dim dt As New DataTable
        Using cnn As New SqliteConnection("Data Source=" & Path.Combine(AppDir, "data", "DATA.MDB") & ";Journal Mode=WAL")
            Using da As New SqliteDataAdapter(sql, cnn)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    Friend Shared Sub Exec(ByVal sql As String)
        Query(sql)
    End Sub
End Class

''' <summary>
''' Each test starts, and leaves, with no screen open and the program's folder laid anew.
''' </summary>
Public MustInherit Class ScreenTest
    Implements IDisposable

    Protected Sub New()
        UI.Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        UI.Reset()
    End Sub

    Friend Shared ReadOnly Property Forms As GARNENO.My.MyProject.MyForms
        Get
            Return GARNENO.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' The rows that a grid shows, less the empty one for a new row.
    ''' </summary>
    Friend Shared Function Shown(ByVal grid As DataGridView) As List(Of DataGridViewRow)
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).ToList()
    End Function

    Protected Shared Function TextFile(ByVal name As String) As String
        Return IO.File.ReadAllText(IO.Path.Combine(UI.AppDir, "textfile", name))
    End Function
End Class
