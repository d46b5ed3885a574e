' Stand-in for Excel, driven by MdlFileHandling through Microsoft.Office.Interop.Excel. Excel is
' a host program that is not to be had here, and there is no COM; this holds only the members
' that the program calls and keeps each workbook as a list of sheets, read and written by
' XlsxFile as the ACE provider of the OleDb stand-in reads and writes them.
Namespace Global.Microsoft.Office.Interop.Excel

    Public Enum XlPlatform
        xlMacintosh = 1
        xlWindows = 2
        xlMSDOS = 3
    End Enum

    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
            Workbooks.Books.Clear()
        End Sub
    End Class

    Public Class Workbooks
        Friend ReadOnly Books As New List(Of Workbook)

        ''' <summary>
        ''' The workbook by its 1-based number.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal Index As Integer) As Workbook
            Get
                Return Books(Index - 1)
            End Get
        End Property

        ''' <summary>
        ''' A new workbook with the three empty sheets that Excel makes.
        ''' </summary>
        Public Function Add(Optional ByVal Template As Object = Nothing) As Workbook
            Dim sheets As New List(Of DataTable)
            For i As Integer = 1 To 3
                sheets.Add(New DataTable("Sheet" & i))
            Next
            Return Keep(New Workbook(Me, sheets, Nothing))
        End Function

        Public Function Open(ByVal Filename As String, Optional ByVal UpdateLinks As Object = Nothing, Optional ByVal [ReadOnly] As Object = Nothing,
                             Optional ByVal Format As Object = Nothing, Optional ByVal Password As Object = Nothing, Optional ByVal WriteResPassword As Object = Nothing,
                             Optional ByVal IgnoreReadOnlyRecommended As Object = Nothing, Optional ByVal Origin As Object = Nothing, Optional ByVal Delimiter As Object = Nothing,
                             Optional ByVal Editable As Object = Nothing, Optional ByVal Notify As Object = Nothing, Optional ByVal Converter As Object = Nothing,
                             Optional ByVal AddToMru As Object = Nothing, Optional ByVal Local As Object = Nothing, Optional ByVal CorruptLoad As Object = Nothing) As Workbook
            Return Keep(New Workbook(Me, XlsxFile.Load(Filename), Filename))
        End Function

        Private Function Keep(ByVal book As Workbook) As Workbook
            Books.Add(book)
            Return book
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly mOwner As Workbooks
        Friend ReadOnly Sheets As List(Of DataTable)
        Private mFile As String

        Friend Sub New(ByVal owner As Workbooks, ByVal sheets As List(Of DataTable), ByVal file As String)
            mOwner = owner
            Me.Sheets = sheets
            mFile = file
        End Sub

        ''' <summary>
        ''' The sheet by its 1-based number.
        ''' </summary>
        Public ReadOnly Property Worksheets(ByVal Index As Integer) As Worksheet
            Get
                Return New Worksheet(Me, Sheets(Index - 1))
            End Get
        End Property

        Public Sub SaveAs(ByVal Filename As String)
            mFile = Filename
            Save()
        End Sub

        Public Sub Save()
            XlsxFile.Save(mFile, Sheets)
        End Sub

        Public Sub Close()
            mOwner.Books.Remove(Me)
        End Sub
    End Class

    Public Class Worksheet
        Private ReadOnly mBook As Workbook
        Private ReadOnly mSheet As DataTable

        Friend Sub New(ByVal book As Workbook, ByVal sheet As DataTable)
            mBook = book
            mSheet = sheet
        End Sub

        Public Sub Delete()
            mBook.Sheets.Remove(mSheet)
        End Sub
    End Class
End Namespace
