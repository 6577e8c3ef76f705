' Stand-in for the Microsoft Jet OLE DB provider (System.Data.OleDb), which Mono does not implement
' and no Jet engine runs beside. These classes take the place of the framework's and hand on to
' SQLite (Mono.Data.Sqlite): the Access file named by "Data Source=" is a SQLite file, and the Jet
' SQL the program sends is first translated (JetSql) where SQLite reads it differently.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable
        Friend ReadOnly Inner As Mono.Data.Sqlite.SqliteConnection
        Private ReadOnly FileName As String = ""

        ' Provider, User ID, Mode and the Jet database password have no SQLite counterpart.
        Public Sub New(ByVal connectionString As String)
            For Each part As String In connectionString.Split(";"c)
                Dim pair() As String = part.Split(New Char() {"="c}, 2)
                If pair.Length = 2 AndAlso String.Equals(pair(0).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase) Then
                    FileName = pair(1).Trim().Replace("\"c, IO.Path.DirectorySeparatorChar)
                End If
            Next
            Inner = New Mono.Data.Sqlite.SqliteConnection("Data Source=" & FileName)
        End Sub

        ' Jet will not open a database file that is not there.
        Public Sub Open()
            If Not IO.File.Exists(FileName) Then Throw New IO.FileNotFoundException("Could not find file '" & FileName & "'.", FileName)
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Inner.BeginTransaction())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class OleDbTransaction
        Implements IDisposable
        Friend ReadOnly Inner As Mono.Data.Sqlite.SqliteTransaction

        Friend Sub New(ByVal transaction As Mono.Data.Sqlite.SqliteTransaction)
            Inner = transaction
        End Sub

        Public Sub Commit()
            Inner.Commit()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable
        Private ReadOnly Inner As Mono.Data.Sqlite.SqliteCommand

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection, Optional ByVal transaction As OleDbTransaction = Nothing)
            Inner = New Mono.Data.Sqlite.SqliteCommand(JetSql.ToSqlite(sql), connection.Inner)
            If transaction IsNot Nothing Then Inner.Transaction = transaction.Inner
        End Sub

        Public Property CommandTimeout() As Integer
            Get
                Return Inner.CommandTimeout
            End Get
            Set(ByVal value As Integer)
                Inner.CommandTimeout = value
            End Set
        End Property

        ' "?" placeholders bind by position.
        Public ReadOnly Property Parameters() As Mono.Data.Sqlite.SqliteParameterCollection
            Get
                Return Inner.Parameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable
        Private ReadOnly Inner As Mono.Data.Sqlite.SqliteDataAdapter

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            Inner = New Mono.Data.Sqlite.SqliteDataAdapter(New Mono.Data.Sqlite.SqliteCommand(JetSql.ToSqlite(sql), connection.Inner))
        End Sub

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return Inner.Fill(dataSet)
        End Function

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Inner.Fill(dataSet, srcTable)
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Inner.Fill(dataTable)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

End Namespace
