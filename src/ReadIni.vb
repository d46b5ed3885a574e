''' <summary>
''' Reads values from an .ini file. Section and key names match whatever their case and the spaces
''' around them.
''' </summary>
Public Class ReadIni
    Private ReadOnly mFile As String

    Public Sub New(ByVal ArgFile As String)
        mFile = ArgFile
    End Sub

    ''' <summary>
    ''' The value of ArgKey in [ArgSection], else ArgDefault.
    ''' </summary>
    Public Function GetString(ByVal ArgSection As String, ByVal ArgKey As String, ByVal ArgDefault As String) As String
        Dim inSection As Boolean = False
        For Each tLine As String In IO.File.ReadAllLines(mFile)
            tLine = tLine.Trim
            Dim eq As Integer = tLine.IndexOf("="c)
            If tLine.StartsWith("[") And tLine.EndsWith("]") Then
                inSection = String.Equals(tLine.Trim("["c, "]"c).Trim, ArgSection.Trim, StringComparison.OrdinalIgnoreCase)
            ElseIf inSection And eq > 0 Then
                If String.Equals(tLine.Substring(0, eq).Trim, ArgKey.Trim, StringComparison.OrdinalIgnoreCase) Then
                    Return tLine.Substring(eq + 1).Trim
                End If
            End If
        Next
        Return ArgDefault
    End Function
End Class
