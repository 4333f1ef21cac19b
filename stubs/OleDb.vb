' Stand-in for the Jet OLE DB provider (Microsoft.Jet.OLEDB.4.0), a Windows-only COM engine that
' Mono does not have. These classes keep the System.Data.OleDb names that the program uses and hand
' the work to SQLite through Mono.Data.Sqlite, so data.dat is an SQLite database file.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits Common.DbConnection

        Friend ReadOnly Inner As New Global.Mono.Data.Sqlite.SqliteConnection()
        Private jetConnectionString As String

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>
        ''' Only the Data Source of the Jet string is used, with its Windows separators turned into
        ''' this machine's own. Write-ahead logging lets one connection write while another still
        ''' reads, as Jet allows.
        ''' </summary>
        Public Overrides Property ConnectionString As String
            Get
                Return jetConnectionString
            End Get
            Set(ByVal value As String)
                jetConnectionString = value
                For Each part As String In value.Split(";"c)
                    Dim pair() As String = part.Split(New Char() {"="c}, 2)
                    If pair.Length = 2 AndAlso pair(0).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                        Inner.ConnectionString = "Data Source=" & pair(1).Trim().Replace("\"c, IO.Path.DirectorySeparatorChar) & ";Journal Mode=Wal"
                    End If
                Next
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return Inner.Database
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return Inner.DataSource
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return Inner.ServerVersion
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Inner.ChangeDatabase(databaseName)
        End Sub

        Public Overrides Sub Open()
            Inner.Open()
        End Sub

        Public Overrides Sub Close()
            Inner.Close()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As Common.DbTransaction
            Return Inner.BeginTransaction(isolationLevel)
        End Function

        Protected Overrides Function CreateDbCommand() As Common.DbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Inner.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class OleDbCommand
        Inherits Common.DbCommand

        Private ReadOnly Inner As New Global.Mono.Data.Sqlite.SqliteCommand()
        Private owner As OleDbConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Shadows Property Connection As OleDbConnection
            Get
                Return owner
            End Get
            Set(ByVal value As OleDbConnection)
                owner = value
                Inner.Connection = If(value Is Nothing, Nothing, value.Inner)
            End Set
        End Property

        Protected Overrides Property DbConnection As Common.DbConnection
            Get
                Return owner
            End Get
            Set(ByVal value As Common.DbConnection)
                Connection = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                ' Each read wraps the same SQLite collection in a new object, so two reads are not
                ' the same instance as in System.Data.OleDb, though parameters added through
                ' either land on the command.
                Return New OleDbParameterCollection(Inner.Parameters)
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As Common.DbParameterCollection
            Get
                Return Inner.Parameters
            End Get
        End Property

        Public Overrides Property CommandText As String
            Get
                Return Inner.CommandText
            End Get
            Set(ByVal value As String)
                Inner.CommandText = value
            End Set
        End Property

        Public Overrides Property CommandTimeout As Integer
            Get
                Return Inner.CommandTimeout
            End Get
            Set(ByVal value As Integer)
                Inner.CommandTimeout = value
            End Set
        End Property

        Public Overrides Property CommandType As CommandType
            Get
                Return Inner.CommandType
            End Get
            Set(ByVal value As CommandType)
                Inner.CommandType = value
            End Set
        End Property

        Public Overrides Property DesignTimeVisible As Boolean
            Get
                Return Inner.DesignTimeVisible
            End Get
            Set(ByVal value As Boolean)
                Inner.DesignTimeVisible = value
            End Set
        End Property

        Public Overrides Property UpdatedRowSource As UpdateRowSource
            Get
                Return Inner.UpdatedRowSource
            End Get
            Set(ByVal value As UpdateRowSource)
                Inner.UpdatedRowSource = value
            End Set
        End Property

        Protected Overrides Property DbTransaction As Common.DbTransaction
            Get
                Return Inner.Transaction
            End Get
            Set(ByVal value As Common.DbTransaction)
                Inner.Transaction = CType(value, Global.Mono.Data.Sqlite.SqliteTransaction)
            End Set
        End Property

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Inner.ExecuteReader())
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As Common.DbDataReader
            ' Called through the base DbCommand.ExecuteReader, this returns the SQLite reader
            ' itself, whereas System.Data.OleDb returns an OleDbDataReader.
            Return Inner.ExecuteReader(behavior)
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Return Inner.ExecuteScalar()
        End Function

        Public Overrides Sub Cancel()
            Inner.Cancel()
        End Sub

        Public Overrides Sub Prepare()
            Inner.Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As Common.DbParameter
            Return Inner.CreateParameter()
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Inner.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly Inner As Common.DbParameterCollection

        Friend Sub New(ByVal parameters As Common.DbParameterCollection)
            Inner = parameters
        End Sub

        ''' <summary>
        ''' OLE DB binds ? markers by position, so the name is not passed on.
        ''' </summary>
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            ' This returns nothing, unlike System.Data.OleDb, whose AddWithValue returns the
            ' OleDbParameter it added.
            Inner.Add(New Global.Mono.Data.Sqlite.SqliteParameter() With {.Value = value})
        End Sub
    End Class

    ''' <summary>
    ''' Only Read, the by-name indexer, HasRows and Close exist here; the real OleDbDataReader is a
    ''' full DbDataReader with ordinal access, typed getters, Dispose and the rest.
    ''' </summary>
    Public Class OleDbDataReader
        Private ReadOnly Inner As Common.DbDataReader

        Friend Sub New(ByVal reader As Common.DbDataReader)
            Inner = reader
        End Sub

        Public Function Read() As Boolean
            Return Inner.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Inner(name)
            End Get
        End Property

        Public ReadOnly Property HasRows As Boolean
            Get
                Return Inner.HasRows
            End Get
        End Property

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    ''' <summary>
    ''' Empty in this stub: there is no constructor taking a select command, or a query and a
    ''' connection, as System.Data.OleDb's adapter has.
    ''' </summary>
    Public Class OleDbDataAdapter
        Inherits Common.DbDataAdapter
    End Class
End Namespace
