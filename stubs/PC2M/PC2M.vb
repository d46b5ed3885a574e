' Stand-in for the maker's PC2M transfer library and the billing machine behind it (a device,
' not rebuilt). The port text names a folder that plays the machine: an absolute path, or one
' relative to the program's folder. A folder that is not there is a machine not connected.
Namespace Global.PC2M

    Public Class PC2M

        ''' <summary>
        ''' Sends the file to the machine: it is copied into the port's folder under its own name.
        ''' The baud rate is taken and not used.
        ''' </summary>
        Public Sub UploadData(ByVal FileName As String, ByVal Port As String, ByVal BaudRate As String)
            Dim name As String = FileName.Substring(FileName.LastIndexOfAny({"\"c, "/"c}) + 1)
            IO.File.Copy(FileName, IO.Path.Combine(Machine(Port), name), True)
        End Sub

        ''' <summary>
        ''' Receives what the machine holds for Mode ("D" bills, "B" KOT): its "Mode.CSV" is copied
        ''' to FileName. When it holds none, no file is made.
        ''' </summary>
        Public Sub DownLoad(ByVal FileName As String, ByVal Mode As String, ByVal Port As String, ByVal BaudRate As String)
            Dim held As String = IO.Path.Combine(Machine(Port), Mode & ".CSV")
            If IO.File.Exists(held) Then IO.File.Copy(held, FileName, True)
        End Sub

        Private Shared Function Machine(ByVal Port As String) As String
            Dim folder As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(PC2M).Assembly.Location), Port.Trim)
            If Not IO.Directory.Exists(folder) Then Throw New IO.IOException("No billing machine is connected on " & Port & ".")
            Return folder
        End Function
    End Class
End Namespace
