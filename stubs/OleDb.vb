' Stand-in for the Jet OLE DB provider, which does not exist off Windows. It holds only the members
' that dbclass calls and hands the work to SQLite through Mono.Data.Sqlite: the connection string's
' Data Source is a SQLite file, ? placeholders bind by position and TIME() is the local time of day,
' as they are under Jet.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend Inner As Mono.Data.Sqlite.SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim builder As New Common.DbConnectionStringBuilder
            builder.ConnectionString = connectionString
            Inner = New Mono.Data.Sqlite.SqliteConnection("Data Source=" & builder("Data Source").ToString.Replace("\", "/"))
        End Sub

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Friend Inner As New Mono.Data.Sqlite.SqliteCommand
        Public ReadOnly Parameters As New OleDbParameterCollection With {.Inner = Inner.Parameters}

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            ' SQLite's own time() is UTC.
            Inner.CommandText = Text.RegularExpressions.Regex.Replace(sql, "\bTIME\(\)", "time('now', 'localtime')", Text.RegularExpressions.RegexOptions.IgnoreCase)
            Inner.Connection = connection.Inner
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function
    End Class

    ''' <summary>
    ''' Jet binds ? placeholders by position, so parameter names are not used.
    ''' </summary>
    Public Class OleDbParameterCollection
        Friend Inner As Mono.Data.Sqlite.SqliteParameterCollection

        Public Sub AddWithValue(ByVal name As String, ByVal value As Object)
            Inner.AddWithValue(Nothing, value)
        End Sub
    End Class

    ''' <summary>
    ''' Fill opens and closes the connection itself.
    ''' </summary>
    Public Class OleDbDataAdapter
        Public SelectCommand As OleDbCommand

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return New Mono.Data.Sqlite.SqliteDataAdapter(SelectCommand.Inner).Fill(dataTable)
        End Function

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return New Mono.Data.Sqlite.SqliteDataAdapter(SelectCommand.Inner).Fill(dataSet)
        End Function
    End Class

End Namespace
