' Stand-in for the OLE DB provider (System.Data.OleDb): Mono does not implement it and the Jet
' engine is a Windows component. Only the members the program calls, each handed on to SQLite
' through Mono.Data.Sqlite, which takes ? placeholders by position. A database file that does
' not exist yet is created from the schema shipped beside the program (Data\schema.sql).
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable
        Friend Inner As SqliteConnection
        Public ConnectionString As String

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>The file that Data Source= names, with / for \.</summary>
        Public ReadOnly Property DataSource() As String
            Get
                For Each part As String In ConnectionString.Split(";"c)
                    Dim kv() As String = part.Split(New Char() {"="c}, 2)
                    If kv.Length = 2 AndAlso kv(0).Trim.ToLower = "data source" Then Return kv(1).Trim.Replace("\", "/")
                Next
                Return ""
            End Get
        End Property

        Public ReadOnly Property State() As ConnectionState
            Get
                If Inner Is Nothing Then Return ConnectionState.Closed
                Return Inner.State
            End Get
        End Property

        Public Sub Open()
            Dim file As String = DataSource
            Dim isNew As Boolean = Not IO.File.Exists(file)
            Inner = New SqliteConnection("Data Source=" & file)
            Inner.Open()
            If isNew Then
                Dim schema As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "schema.sql")
                Using cmd As New SqliteCommand(IO.File.ReadAllText(schema), Inner)
                    cmd.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction With {.Inner = Inner.BeginTransaction()}
        End Function

        Public Sub Close()
            If Inner IsNot Nothing Then Inner.Close()
            Inner = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbTransaction
        Friend Inner As SqliteTransaction

        Public Sub Commit()
            Inner.Commit()
        End Sub

        Public Sub Rollback()
            Inner.Rollback()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend Inner As SqliteParameterCollection

        ''' <summary>The name is not used: OLE DB binds ? by the order the values are added.</summary>
        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As SqliteParameter
            Dim p As New SqliteParameter With {.Value = value}
            Inner.Add(p)
            Return p
        End Function
    End Class

    Public Class OleDbCommand
        Implements IDisposable
        Friend Inner As New SqliteCommand
        Public Connection As OleDbConnection
        Public Transaction As OleDbTransaction
        Public ReadOnly Parameters As New OleDbParameterCollection With {.Inner = Inner.Parameters}

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            Inner.CommandText = sql
            Me.Connection = connection
        End Sub

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection, ByVal transaction As OleDbTransaction)
            Me.New(sql, connection)
            Me.Transaction = transaction
        End Sub

        ''' <summary>Joins the command to the open SQLite connection and its transaction.</summary>
        Friend Function Ready() As SqliteCommand
            Inner.Connection = Connection.Inner
            If Transaction IsNot Nothing Then Inner.Transaction = Transaction.Inner
            Return Inner
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Ready().ExecuteNonQuery()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable
        Private ReadOnly command As OleDbCommand

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            command = New OleDbCommand(sql, connection)
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            command = selectCommand
        End Sub

        ''' <summary>Opens a closed connection for the read and closes it again, as OLE DB does.</summary>
        Public Function Fill(ByVal table As DataTable) As Integer
            Dim conn As OleDbConnection = command.Connection
            Dim wasClosed As Boolean = conn.State = ConnectionState.Closed
            If wasClosed Then conn.Open()
            Try
                Using da As New SqliteDataAdapter(command.Ready())
                    Return da.Fill(table)
                End Using
            Finally
                If wasClosed Then conn.Close()
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
