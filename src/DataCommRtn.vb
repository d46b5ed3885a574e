Namespace Global.ComApplication
    ''' <summary>
    ''' Reads and writes the shop database (StrDBName) on a connection of its own, opened on first
    ''' use with the connection string that Open_DB_Connection builds and kept until CloseCnn.
    ''' Errors are left to the caller.
    ''' </summary>
    Public Class DataCommRtn
        Private mCnn As New OleDb.OleDbConnection
        ' The transaction that BeginTrans opened; Nothing when none is pending.
        Private mTrans As OleDb.OleDbTransaction

        Private Function Cnn() As OleDb.OleDbConnection
            If mCnn.State <> ConnectionState.Open Then
                GARNENO.MdlFileHandling.Open_DB_Connection()
                mCnn.ConnectionString = GARNENO.MdlFileHandling.cn.ConnectionString
                mCnn.Open()
            End If
            Return mCnn
        End Function

        ''' <summary>
        ''' Hands back an open reader on the rows of ArgSql; the caller closes it.
        ''' </summary>
        Public Sub DataLoader(ByVal ArgSql As String, ByRef ArgReader As OleDb.OleDbDataReader)
            ArgReader = New OleDb.OleDbCommand(ArgSql, Cnn()) With {.Transaction = mTrans}.ExecuteReader()
        End Sub

        ''' <summary>
        ''' The rows of ArgSql, whose "?" markers take ArgValues in order.
        ''' </summary>
        Public Function RtnDataTable(ByVal ArgSql As String, ByVal ParamArray ArgValues() As Object) As DataTable
            Dim dt As New DataTable
            Using cmd As New OleDb.OleDbCommand(ArgSql, Cnn()) With {.Transaction = mTrans}
                For Each value As Object In ArgValues
                    cmd.Parameters.AddWithValue("?", value)
                Next
                Using da As New OleDb.OleDbDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
            Return dt
        End Function

        Public Sub ExecNoQry(ByVal ArgSql As String)
            Using cmd As New OleDb.OleDbCommand(ArgSql, Cnn()) With {.Transaction = mTrans}
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>
        ''' What runs from here to CommitTrans stands or falls together: RollbackTrans undoes it.
        ''' </summary>
        Public Sub BeginTrans()
            mTrans = Cnn().BeginTransaction()
        End Sub

        ''' <summary>
        ''' Keeps what ran since BeginTrans; with none pending, does nothing.
        ''' </summary>
        Public Sub CommitTrans()
            If mTrans IsNot Nothing Then mTrans.Commit()
            mTrans = Nothing
        End Sub

        ''' <summary>
        ''' Undoes what ran since BeginTrans; with none pending, does nothing.
        ''' </summary>
        Public Sub RollbackTrans()
            If mTrans IsNot Nothing Then mTrans.Rollback()
            mTrans = Nothing
        End Sub

        ''' <summary>
        ''' The next number for ArgField: the highest in ArgTable + 1, or 1 when there is none.
        ''' ArgCondition, when given, is the where clause without "where".
        ''' </summary>
        Public Function GetMaxNo(ByVal ArgField As String, ByVal ArgTable As String, ByVal ArgCondition As String) As Integer
            Dim sql As String = "select max(" & ArgField & ") as maxno from " & ArgTable
            If ArgCondition.Trim.Length > 0 Then sql = sql & " where " & ArgCondition
            Return Val(RtnValue("maxno", sql)) + 1
        End Function

        ''' <summary>
        ''' ArgField of the first row of ArgSql, or "" when there is no row.
        ''' </summary>
        Public Function RtnValue(ByVal ArgField As String, ByVal ArgSql As String) As String
            Dim rd As OleDb.OleDbDataReader = Nothing
            DataLoader(ArgSql, rd)
            RtnValue = ""
            If rd.Read Then RtnValue = rd.Item(ArgField).ToString
            rd.Close()
        End Function

        ''' <summary>
        ''' Binds the rows of ArgSql to the combo box, showing ArgDisplay and keeping ArgValue.
        ''' </summary>
        Public Sub FillDataCmb(ByVal ArgSql As String, ByVal ArgCombo As ComboBox, ByVal ArgDisplay As String, ByVal ArgValue As String)
            ArgCombo.DataSource = RtnDataTable(ArgSql)
            ArgCombo.DisplayMember = ArgDisplay
            ArgCombo.ValueMember = ArgValue
        End Sub

        Public Sub CloseCnn()
            mCnn.Close()
        End Sub
    End Class
End Namespace
