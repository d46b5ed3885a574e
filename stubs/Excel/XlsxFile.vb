' Reads and writes an .xlsx workbook as a list of sheets, for the Excel stand-in and the ACE
' provider of the OleDb stand-in, handing on to MiniExcel. Each sheet is a DataTable named after
' it whose first row names its columns; an empty sheet has no columns. Each cell keeps its value as
' the file holds it, a number as a number.
Imports MiniExcelLibs

Namespace Global.Microsoft.Office.Interop.Excel

    Friend Module XlsxFile

        Public Function Load(ByVal file As String) As List(Of DataTable)
            Dim book As New List(Of DataTable)
            For Each name As String In MiniExcel.GetSheetNames(file)
                Dim sheet As New DataTable(name)
                For Each row As IDictionary(Of String, Object) In MiniExcel.Query(file, useHeaderRow:=False, sheetName:=name)
                    If sheet.Columns.Count = 0 Then
                        For Each cell As Object In row.Values
                            sheet.Columns.Add(If(cell, "").ToString, GetType(Object))
                        Next
                    Else
                        sheet.Rows.Add(row.Values.ToArray)
                    End If
                Next
                book.Add(sheet)
            Next
            Return book
        End Function

        Public Sub Save(ByVal file As String, ByVal book As List(Of DataTable))
            Dim sheets As New Dictionary(Of String, Object)
            For Each sheet As DataTable In book
                sheets.Add(sheet.TableName, sheet)
            Next
            MiniExcel.SaveAs(file, sheets, overwriteFile:=True)
        End Sub
    End Module
End Namespace
