' Stand-in for System.Data.OleDb, whose Mono version throws "OleDb is not implemented". It holds
' only the members that the program calls. The Jet provider (an .MDB) hands on to an SQLite file
' through Mono.Data.Sqlite; the ACE provider (an .xlsx, "Excel 12.0") reads the workbook into an
' in-memory SQLite database and, when a statement has changed it, writes it back as the connection
' closes.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Public Property ConnectionString As String = ""
        Friend Sqlite As SqliteConnection
        ' The workbook of an ACE connection, and its sheets in order; Nothing for Jet.
        Private mWorkbook As String
        Private mSheets As List(Of String)
        ' Whether a statement has changed the data since Open.
        Friend Changed As Boolean

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Sqlite Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Private Function Setting(ByVal name As String) As String
            For Each part As String In ConnectionString.Split(";"c)
                Dim eq As Integer = part.IndexOf("="c)
                If eq > 0 AndAlso String.Equals(part.Substring(0, eq).Trim, name, StringComparison.OrdinalIgnoreCase) Then
                    Return part.Substring(eq + 1).Trim
                End If
            Next
            Return ""
        End Function

        Public Sub Open()
            If Sqlite IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim source As String = Setting("Data Source").Replace("\"c, "/"c)
            If Setting("Provider").StartsWith("Microsoft.ACE.OLEDB", StringComparison.OrdinalIgnoreCase) Then
                Sqlite = New SqliteConnection("Data Source=:memory:")
                Sqlite.Open()
                mWorkbook = source
                mSheets = New List(Of String)
                If IO.File.Exists(source) Then
                    For Each sheet As DataTable In Global.Microsoft.Office.Interop.Excel.XlsxFile.Load(source)
                        mSheets.Add(sheet.TableName)
                        If sheet.Columns.Count > 0 Then AddTable(sheet)
                    Next
                End If
                Changed = False
            Else
                ' The WAL journal lets a reader left open on one connection stand beside a write on
                ' another, as with Jet.
                Sqlite = New SqliteConnection("Data Source=" & source & ";FailIfMissing=True;Journal Mode=WAL")
                Sqlite.Open()
            End If
        End Sub

        Private Sub Execute(ByVal sql As String, ByVal ParamArray values() As Object)
            Dim c As New OleDbCommand(sql, Me)
            c.Parameters.Values.AddRange(values)
            c.ExecuteNonQuery()
        End Sub

        Private Shared Function Quote(ByVal name As String) As String
            Return """" & name.Replace("""", """""") & """"
        End Function

        Private Sub AddTable(ByVal sheet As DataTable)
            Dim cols As New List(Of String)
            For Each col As DataColumn In sheet.Columns
                cols.Add(Quote(col.ColumnName))
            Next
            Execute("CREATE TABLE " & Quote(sheet.TableName) & " (" & String.Join(",", cols) & ")")
            Dim insert As String = "INSERT INTO " & Quote(sheet.TableName) & " VALUES (" & String.Join(",", Enumerable.Repeat("?", cols.Count)) & ")"
            For Each row As DataRow In sheet.Rows
                Execute(insert, row.ItemArray)
            Next
        End Sub

        ''' <summary>
        ''' For ACE, [NAME$] names sheet NAME as [NAME] does.
        ''' </summary>
        Friend Function Translate(ByVal sql As String) As String
            If mWorkbook Is Nothing Then Return sql
            Return Regex.Replace(sql, "\[([^\[\]]+)\$\]", "[$1]")
        End Function

        Public Sub Close()
            If Sqlite Is Nothing Then Exit Sub
            If mWorkbook IsNot Nothing AndAlso Changed Then SaveWorkbook()
            Sqlite.Close()
            Sqlite = Nothing
            mWorkbook = Nothing
        End Sub

        ''' <summary>
        ''' Writes every sheet back in order, the tables made since Open at the end.
        ''' </summary>
        Private Sub SaveWorkbook()
            Dim tables As New List(Of String)
            Using c As SqliteCommand = Sqlite.CreateCommand()
                c.CommandText = "SELECT name FROM sqlite_master WHERE type='table' ORDER BY rowid"
                Using rd As SqliteDataReader = c.ExecuteReader()
                    While rd.Read
                        tables.Add(rd.GetString(0))
                        If Not mSheets.Contains(rd.GetString(0)) Then mSheets.Add(rd.GetString(0))
                    End While
                End Using
            End Using
            Dim book As New List(Of DataTable)
            For Each name As String In mSheets
                Dim sheet As New DataTable(name)
                If tables.Contains(name) Then
                    Using da As New SqliteDataAdapter("SELECT * FROM " & Quote(name), Sqlite)
                        da.Fill(sheet)
                    End Using
                End If
                book.Add(sheet)
            Next
            Global.Microsoft.Office.Interop.Excel.XlsxFile.Save(mWorkbook, book)
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            ' With the connection closed this stub fails with a NullReferenceException, where
            ' System.Data.OleDb throws an InvalidOperationException.
            Return New OleDbTransaction(Sqlite.BeginTransaction())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    ''' <summary>
    ''' An SQLite transaction holds its whole connection, so every command on it takes part.
    ''' </summary>
    Public Class OleDbTransaction
        Private ReadOnly mTransaction As SqliteTransaction

        Friend Sub New(ByVal transaction As SqliteTransaction)
            mTransaction = transaction
        End Sub

        Public Sub Commit()
            mTransaction.Commit()
        End Sub

        Public Sub Rollback()
            mTransaction.Rollback()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        ''' <summary>
        ''' The name is not used: "?" markers bind by position, as in OLE DB.
        ''' </summary>
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            ' Nothing is returned here, unlike the real AddWithValue, which gives back the new
            ' OleDbParameter.
            Values.Add(value)
        End Sub

        Public Sub Clear()
            Values.Clear()
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public Property Connection As OleDbConnection
        Public Property CommandText As String
        Public Property CommandType As CommandType = CommandType.Text
        ''' <summary>
        ''' This value is never read in this stub: every command on the connection joins its pending
        ''' transaction, whereas System.Data.OleDb throws when a command lacks the transaction
        ''' pending on its connection.
        ''' </summary>
        Public Property Transaction As OleDbTransaction
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Friend Function Prepare() As SqliteCommand
            If Connection Is Nothing OrElse Connection.Sqlite Is Nothing Then Throw New InvalidOperationException("The connection is not open.")
            Dim c As SqliteCommand = Connection.Sqlite.CreateCommand()
            c.CommandText = Connection.Translate(CommandText)
            For Each v As Object In Parameters.Values
                c.Parameters.Add(New SqliteParameter With {.Value = v})
            Next
            Return c
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using c As SqliteCommand = Prepare()
                ExecuteNonQuery = c.ExecuteNonQuery()
                Connection.Changed = True
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Prepare().ExecuteReader())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataReader
        Implements IDisposable

        Private ReadOnly mReader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            mReader = reader
        End Sub

        Public Function Read() As Boolean
            Return mReader.Read()
        End Function

        ''' <summary>
        ''' The value of the named column, whatever the name's case.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                For i As Integer = 0 To mReader.FieldCount - 1
                    If String.Equals(mReader.GetName(i), name, StringComparison.OrdinalIgnoreCase) Then Return mReader.GetValue(i)
                Next
                Throw New IndexOutOfRangeException(name)
            End Get
        End Property

        Public ReadOnly Property HasRows As Boolean
            Get
                Return mReader.HasRows
            End Get
        End Property

        Public Sub Close()
            mReader.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Private ReadOnly mCommand As OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            mCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            mCommand = selectCommand
        End Sub

        ''' <summary>
        ''' The connection must already be open, since Prepare throws otherwise; the real
        ''' DbDataAdapter.Fill opens a closed connection itself and closes it again afterwards.
        ''' </summary>
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Using da As New SqliteDataAdapter(mCommand.Prepare())
                Return da.Fill(dataTable)
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
