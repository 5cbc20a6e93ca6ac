' Stand-in for the Jet OLE DB provider (System.Data.OleDb.OleDbFactory), which Mono leaves empty and
' no Jet engine backs here. Compiled into the program, so that VB binds it ahead of Mono's own, and
' handing on to SQLite through Mono.Data.Sqlite: the Data Source of a Jet connection string names
' the database file (an SQLite file in this build), SELECT @@IDENTITY answers the identity made last
' on the same connection, and ? parameters bind in order.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbFactory
        Inherits DbProviderFactory

        Public Shared ReadOnly Instance As New OleDbFactory

        Public Overrides Function CreateConnection() As DbConnection
            Return New OleDbConnection
        End Function

        Public Overrides Function CreateCommand() As DbCommand
            Return New OleDbCommand
        End Function

        Public Overrides Function CreateDataAdapter() As DbDataAdapter
            Return New OleDbDataAdapter
        End Function
    End Class

    Public NotInheritable Class OleDbConnection
        Inherits DbConnection

        Private ws_ConnectionString As String = ""
        Friend ReadOnly Connection As New SqliteConnection

        ''' <summary>
        ''' A Jet connection string; its Data Source, written with backslashes, is the file opened.
        ''' </summary>
        Public Overrides Property ConnectionString As String
            Get
                Return ws_ConnectionString
            End Get
            Set(ByVal value As String)
                ws_ConnectionString = value
                ' Only Data Source is read; Provider, a database password and any other keyword go
                ' unused, where the real provider hands them to Jet.
                Dim lo_Jet As New DbConnectionStringBuilder With {.ConnectionString = value}
                Dim ls_File As String = CStr(lo_Jet("Data Source")).Replace("\"c, IO.Path.DirectorySeparatorChar)
                Connection.ConnectionString = New SqliteConnectionStringBuilder With {.DataSource = ls_File, .FailIfMissing = True}.ConnectionString
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return Connection.Database
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return Connection.DataSource
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return Connection.ServerVersion
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return Connection.State
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Connection.ChangeDatabase(databaseName)
        End Sub

        Public Overrides Sub Open()
            Connection.Open()
        End Sub

        Public Overrides Sub Close()
            Connection.Close()
        End Sub

        ''' <summary>
        ''' isolationLevel is ignored and the SqliteConnection's default is used, unlike the real
        ''' OleDbConnection, which passes the level on.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Return Connection.BeginTransaction()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand With {.Connection = Me}
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Connection.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private ReadOnly wo_Command As New SqliteCommand
        Private wo_Connection As OleDbConnection
        Private ws_CommandText As String = ""

        Public Overrides Property CommandText As String
            Get
                Return ws_CommandText
            End Get
            Set(ByVal value As String)
                ws_CommandText = value
                ' Only this exact statement is rewritten; any other SQL reaches SQLite as written,
                ' with no Jet dialect translated.
                If String.Equals(Trim(value), "SELECT @@IDENTITY", StringComparison.OrdinalIgnoreCase) Then
                    value = "SELECT last_insert_rowid()"
                End If
                wo_Command.CommandText = value
            End Set
        End Property

        Public Overrides Property CommandTimeout As Integer
            Get
                Return wo_Command.CommandTimeout
            End Get
            Set(ByVal value As Integer)
                wo_Command.CommandTimeout = value
            End Set
        End Property

        Public Overrides Property CommandType As CommandType
            Get
                Return wo_Command.CommandType
            End Get
            Set(ByVal value As CommandType)
                wo_Command.CommandType = value
            End Set
        End Property

        Public Overrides Property UpdatedRowSource As UpdateRowSource
            Get
                Return wo_Command.UpdatedRowSource
            End Get
            Set(ByVal value As UpdateRowSource)
                wo_Command.UpdatedRowSource = value
            End Set
        End Property

        Public Overrides Property DesignTimeVisible As Boolean

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return wo_Connection
            End Get
            Set(ByVal value As DbConnection)
                wo_Connection = CType(value, OleDbConnection)
                wo_Command.Connection = If(wo_Connection Is Nothing, Nothing, wo_Connection.Connection)
            End Set
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return wo_Command.Transaction
            End Get
            Set(ByVal value As DbTransaction)
                wo_Command.Transaction = CType(value, SqliteTransaction)
            End Set
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return wo_Command.Parameters
            End Get
        End Property

        Public Overrides Sub Cancel()
            wo_Command.Cancel()
        End Sub

        Public Overrides Sub Prepare()
            wo_Command.Prepare()
        End Sub

        ''' <summary>
        ''' Parameters are SqliteParameter objects rather than OleDbParameter, so code that casts
        ''' them to OleDbParameter fails here.
        ''' </summary>
        Protected Overrides Function CreateDbParameter() As DbParameter
            Return wo_Command.CreateParameter()
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return wo_Command.ExecuteReader(behavior)
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Return wo_Command.ExecuteNonQuery()
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Return wo_Command.ExecuteScalar()
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then wo_Command.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>
    ''' Only the parameterless constructor of DbDataAdapter exists; the real class also takes a
    ''' select command or SQL text with a connection, and offers OleDb-typed commands.
    ''' </summary>
    Public NotInheritable Class OleDbDataAdapter
        Inherits DbDataAdapter
    End Class

End Namespace
