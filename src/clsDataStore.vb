' Runs SQL text against the application's database through provider-neutral ADO.NET types, with
' the provider chosen per call by wf_DBProvider from licensing globals. The shared methods of
' Access each open their own connection, run one statement or fill, and close it in Finally, so
' nothing carries over between calls. An Access.Transaction instance instead keeps a connection
' and a transaction in fields. After BeginTransaction, every statement method attaches to them,
' and CommitTransaction or RollbackTransaction ends the unit and clears both. With no transaction
' open, each method opens and closes a connection of its own. A stored procedure is run by setting
' SpName, adding parameters with SpAddParameters, then calling SpFill, which consumes the
' parameter list.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.Common
Public Class clsDataStore
    'Function Get Data Provider
    Private Shared Function wf_DBProvider() As DbProviderFactory

        ' The factory decides the concrete connection, command and adapter types. Example:
        ' lg_LicenseType 3 with any edition, or lg_Edition 4 with any license type, gives
        ' SqlClient; license 1 with edition 2 gives OleDb. Callers invoke this once per object
        ' they create, so the globals are read afresh each time.
        Dim DbProvider As DbProviderFactory = Nothing

        'Check for current License Type and Edition
        If lg_LicenseType = 3 Or lg_Edition = 4 Then
            DbProvider = SqlClientFactory.Instance
        Else
            DbProvider = OleDbFactory.Instance
        End If
        Return DbProvider

    End Function


    ''' <summary>
    ''' Shared, stateless helpers: each call builds, uses and disposes its own connection, so
    ''' consecutive calls never share a session or a transaction.
    ''' </summary>
    Public Class Access
        '*******************************************************
        ' Without Transaction Object
        ' 1. Insert Without transaction
        '*******************************************************
        Public Shared Function InsertStatement(ByVal sqlQuery As String) As Long
            Dim conInsertStmt As DbConnection = wf_DBProvider.CreateConnection
            Dim cmdInsertStmt As DbCommand = wf_DBProvider.CreateCommand
            Try
                conInsertStmt.ConnectionString = wf_connection()
                conInsertStmt.Open()
                cmdInsertStmt.CommandText = sqlQuery
                cmdInsertStmt.Connection = conInsertStmt
                ' The row count from ExecuteNonQuery is discarded here; success is judged only by
                ' the absence of an exception.
                cmdInsertStmt.ExecuteNonQuery()
                ' @@IDENTITY is scoped to the session, so it must run on this same open connection
                ' right after the insert; a fresh connection would not see the value. The scalar
                ' is converted to Integer and then widened to the Long return type.
                cmdInsertStmt.CommandText = "SELECT @@IDENTITY"
                Dim li_Identity As Integer = cmdInsertStmt.ExecuteScalar()
                Return li_Identity
            Catch ex As Exception
                Throw ex
            Finally
                ' Finally runs after the return value has been computed, so the connection is
                ' released on success and on failure alike.
                cmdInsertStmt.Dispose()
                conInsertStmt.Close()
                conInsertStmt.Dispose()
                conInsertStmt = Nothing
            End Try
        End Function
        ''' <summary>
        ''' ParameterValues are bound in order to the ? placeholders of sqlQuery.
        ''' </summary>
        Public Shared Function UpdateStatement(ByVal sqlQuery As String, ByVal ParamArray ParameterValues() As Object) As Integer
            Dim conUpdateStmt As DbConnection = wf_DBProvider.CreateConnection
            Dim cmdUpdateStmt As DbCommand = wf_DBProvider.CreateCommand
            Try
                conUpdateStmt.ConnectionString = wf_connection()
                conUpdateStmt.Open()
                cmdUpdateStmt.CommandText = sqlQuery
                ' When the caller passes no extra arguments, the ParamArray is an empty array and
                ' the query runs with no parameters.
                wp_AddParameters(cmdUpdateStmt, ParameterValues)
                cmdUpdateStmt.Connection = conUpdateStmt
                Return cmdUpdateStmt.ExecuteNonQuery()
            Catch ex As Exception
                Throw ex
            Finally
                conUpdateStmt.Close()
                cmdUpdateStmt.Dispose()
                conUpdateStmt.Dispose()
                conUpdateStmt = Nothing
            End Try
        End Function
        ''' <summary>
        ''' Returns the affected row count from ExecuteNonQuery. Any non-query statement is
        ''' accepted; nothing here checks that the text is a DELETE.
        ''' </summary>
        Public Shared Function DeleteStatement(ByVal sqlQuery As String) As Integer
            Dim conDeleteStmt As DbConnection = wf_DBProvider.CreateConnection
            Dim cmdDeleteStmt As DbCommand = wf_DBProvider.CreateCommand
            Try
                conDeleteStmt.ConnectionString = wf_connection()
                conDeleteStmt.Open()
                cmdDeleteStmt.CommandText = sqlQuery
                cmdDeleteStmt.Connection = conDeleteStmt
                Return cmdDeleteStmt.ExecuteNonQuery()
            Catch ex As Exception
                Throw ex
            Finally
                conDeleteStmt.Close()
                cmdDeleteStmt.Dispose()
                conDeleteStmt.Dispose()
                conDeleteStmt = Nothing
            End Try
        End Function
        ''' <summary>
        ''' The adapter runs SelectCommand over the connection that is already open. Fill leaves a
        ''' connection in the state it found it, so closing is left to Finally. An empty result
        ''' still yields a table with the result's columns and no rows.
        ''' </summary>
        Public Shared Function FillStatement(ByVal sqlQuery As String) As DataTable
            Dim FillTable As New DataTable

            Dim conFillStmt As DbConnection = wf_DBProvider.CreateConnection
            Dim adapFillStmt As DbDataAdapter = wf_DBProvider.CreateDataAdapter
            Dim cmdFillStmt As DbCommand = wf_DBProvider.CreateCommand
            Try
                conFillStmt.ConnectionString = wf_connection()
                conFillStmt.Open()
                cmdFillStmt.CommandText = sqlQuery
                cmdFillStmt.Connection = conFillStmt
                adapFillStmt.SelectCommand = cmdFillStmt
                adapFillStmt.Fill(FillTable)
                Return FillTable
            Catch ex As Exception
                Throw ex
            Finally
                conFillStmt.Dispose()
                cmdFillStmt.Dispose()
                adapFillStmt.Dispose()
                conFillStmt = Nothing
            End Try
        End Function
        ''' <summary>
        ''' Rows are added to the caller's table rather than to a new one. Existing rows stay, and
        ''' if the table has a primary key, Fill updates matching rows in place.
        ''' </summary>
        Public Shared Sub FillStatement(ByVal sqlQuery As String, ByRef Filltable As DataTable)
            'Arguments Returned: DataTable
            Dim conFillStmt As DbConnection = wf_DBProvider.CreateConnection
            Dim adapFillStmt As DbDataAdapter = wf_DBProvider.CreateDataAdapter
            Dim cmdFillStmt As DbCommand = wf_DBProvider.CreateCommand
            Try
                conFillStmt.ConnectionString = wf_connection()
                conFillStmt.Open()
                cmdFillStmt.CommandText = sqlQuery
                cmdFillStmt.Connection = conFillStmt
                adapFillStmt.SelectCommand = cmdFillStmt
                adapFillStmt.Fill(Filltable)
            Catch ex As Exception
                Throw ex
            Finally
                adapFillStmt.Dispose()
                conFillStmt.Dispose()
                cmdFillStmt.Dispose()
                conFillStmt = Nothing
            End Try
        End Sub
        ''' <summary>
        ''' Identical to the FillStatement overload above, except that the connection string comes
        ''' from wf_Connection_Temp.
        ''' </summary>
        Public Shared Sub FillStatement_Temp(ByVal sqlQuery As String, ByRef Filltable As DataTable)
            'Arguments Returned: DataTable
            Dim conFillStmt As DbConnection = wf_DBProvider.CreateConnection
            Dim adapFillStmt As DbDataAdapter = wf_DBProvider.CreateDataAdapter
            Dim cmdFillStmt As DbCommand = wf_DBProvider.CreateCommand
            Try
                conFillStmt.ConnectionString = wf_Connection_Temp()
                conFillStmt.Open()
                cmdFillStmt.CommandText = sqlQuery
                cmdFillStmt.Connection = conFillStmt
                adapFillStmt.SelectCommand = cmdFillStmt
                adapFillStmt.Fill(Filltable)
            Catch ex As Exception
                Throw ex
            Finally
                adapFillStmt.Dispose()
                conFillStmt.Dispose()
                cmdFillStmt.Dispose()
                conFillStmt = Nothing
            End Try
        End Sub
        ''' <summary>
        ''' Runs each query in collection order, each expected to return a count. The first positive
        ''' count returns False and skips the remaining queries; an empty collection returns True.
        ''' Example: counts of 0 then 3 give False after the second query, and Finally still closes
        ''' the connection.
        ''' </summary>
        Public Shared Function CanDeleteStatements(ByVal colsqlQueries As Collection) As Boolean
            Dim conCanDeleteStatements As DbConnection = wf_DBProvider.CreateConnection
            Dim cmdCanDeleteStatements As DbCommand = wf_DBProvider.CreateCommand
            Try
                conCanDeleteStatements.ConnectionString = wf_connection()
                conCanDeleteStatements.Open()
                cmdCanDeleteStatements.Connection = conCanDeleteStatements
                ' One command object is reused for every query; only its text changes.
                For Each sqlQuery As String In colsqlQueries
                    cmdCanDeleteStatements.CommandText = sqlQuery
                    ' A query that yields no rows returns Nothing, which converts to 0 and so
                    ' counts as no blocking rows.
                    Dim li_Count As Integer = cmdCanDeleteStatements.ExecuteScalar
                    If li_Count > 0 Then Return False
                Next sqlQuery
                Return True
            Catch ex As Exception
                Throw ex
            Finally
                conCanDeleteStatements.Close()
                cmdCanDeleteStatements.Dispose()
                conCanDeleteStatements.Dispose()
                conCanDeleteStatements = Nothing
            End Try
        End Function
        ''' <summary>
        ''' Returns the first column of the first row, Nothing if there are no rows, or DBNull.Value
        ''' when that cell is NULL. ParameterValues bind by position, as in UpdateStatement.
        ''' </summary>
        Public Shared Function GetSingleValue(ByVal sqlQuery As String, ByVal ParamArray ParameterValues() As Object) As Object
            Dim conGetSingleValue As DbConnection = wf_DBProvider.CreateConnection
            Dim cmdGetSingleValue As DbCommand = wf_DBProvider.CreateCommand
            Try
                conGetSingleValue.ConnectionString = wf_connection()
                conGetSingleValue.Open()
                cmdGetSingleValue.CommandText = sqlQuery
                wp_AddParameters(cmdGetSingleValue, ParameterValues)
                cmdGetSingleValue.Connection = conGetSingleValue
                Return cmdGetSingleValue.ExecuteScalar
            Catch ex As Exception
                Throw ex
            Finally
                conGetSingleValue.Close()
                conGetSingleValue.Dispose()
                cmdGetSingleValue.Dispose()
                conGetSingleValue = Nothing
            End Try
        End Function

        ''' <summary>
        ''' Adds one positional parameter to the command for each value, in order.
        ''' </summary>
        Private Shared Sub wp_AddParameters(ByVal cmdStatement As DbCommand, ByVal ParameterValues() As Object)
            For Each lo_Value As Object In ParameterValues
                Dim colparameter As DbParameter = cmdStatement.CreateParameter
                colparameter.Value = lo_Value
                cmdStatement.Parameters.Add(colparameter)
            Next
        End Sub

        '*******************************************************
        'Class Name : Transaction
        '*******************************************************
        Public Class Transaction

            '-------------------------------------------------
            'Algorithm for using transaction class for accessing db is as follows,
            '      1. Create an object of the transaction class.
            '      2. Call the "BeginTransaction" function before manipulating db.
            '      3. And at the end of required manipulations call either 
            '         "CommitTransaction" or "RollbackTransaction" function depending upon
            '         that if manipulation successful or not.
            '-------------------------------------------------

            Dim oConnection As DbConnection
            ''' <summary>
            ''' oConnection is the switch every statement method checks. When it is not Nothing, a
            ''' transaction started by BeginTransaction is open, and its oTransaction must be
            ''' attached to each command. Stand-alone calls set oConnection only for their own
            ''' duration and clear it again in Finally.
            ''' </summary>
            Dim oTransaction As DbTransaction

            'For StoredProcedures
            Dim tblParameters As DataTable
            ''' <summary>
            ''' Procedure name used by SpFill as the command text. Unlike the parameter list, it is
            ''' kept after SpFill, so one name can be reused with fresh parameters.
            ''' </summary>
            Dim ws_spname As String
            Public Property SpName() As String
                Get
                    Return ws_spname
                End Get

                Set(ByVal value As String)
                    ws_spname = value
                End Set
            End Property
            '*******************************************************

            '********************************************************
            'Procedure Name : BeginTransaction
            '********************************************************
            'Algorithm : 
            'This subroutine is used to create a connection to database and start a transaction.
            'Any updates done to database will not be reflected until the commit command is given.
            Sub BeginTransaction()
                ' Opens the connection that all later statement methods of this instance share.
                ' Must run before CommitTransaction or RollbackTransaction, which use oTransaction
                ' directly.
                Try
                    oConnection = wf_DBProvider.CreateConnection
                    oConnection.ConnectionString = wf_connection()
                    oConnection.Open()
                    ' The transaction uses the provider's default isolation level. Until commit or
                    ' rollback, every statement method of this instance runs inside it, and an
                    ' instance holds at most one transaction at a time.
                    oTransaction = oConnection.BeginTransaction()
                Catch ex As Exception
                    ' A connection that failed to open or to begin is dropped, so later calls run
                    ' stand-alone.
                    If Not IsNothing(oConnection) Then oConnection.Dispose()
                    oConnection = Nothing
                    Throw ex
                End Try
            End Sub
            '*******************************************************

            '********************************************************
            'Procedure Name : CommitTransaction
            '********************************************************
            'Algorithm : 
            'This subroutine is used to commit the changes to database if no error occurred
            'during updates done during the transaction.
            Sub CommitTransaction()
                Try
                    ' Commit must come before disposal, since disposing the connection of a
                    ' pending transaction rolls the work back. If Commit throws, nothing is
                    ' disposed, so the caller can still call RollbackTransaction. Both fields are
                    ' then cleared, as after a rollback.
                    oTransaction.Commit()
                    oTransaction.Dispose()
                    oConnection.Dispose()
                    oConnection = Nothing
                    oTransaction = Nothing
                Catch ex As Exception
                    Throw ex
                End Try
            End Sub

            '********************************************************
            'Procedure Name : RollbackTransaction
            '********************************************************
            'Algorithm : 
            'This subroutine is used to RollBack the changes to database if errors occurred
            'during updates done during the transaction.
            Sub RollbackTransaction()
                Try
                    ' Without an open transaction, oTransaction is Nothing and this throws
                    ' NullReferenceException. Like commit, rollback clears both fields, so methods
                    ' called afterwards run stand-alone again.
                    oTransaction.Rollback()
                    oTransaction.Dispose()
                    oConnection.Dispose()
                    oConnection = Nothing
                    oTransaction = Nothing
                Catch ex As Exception
                    Throw ex
                End Try
            End Sub

            '********************************************************
            'Procedure Name : InsertStatement
            '********************************************************
            'Algorithm : 
            'This function is used to insert a row and return the new identity value.
            Public Function InsertStatement(ByVal sqlQuery As String) As Long
                ' Records whether this call owns the connection. Only then does Finally close it,
                ' so a transaction's connection stays open for the next statement.
                Dim bo_CloseConnection As Boolean = False
                Dim cmdInsertStmt As DbCommand = wf_DBProvider.CreateCommand
                Try
                    ' The test is on oConnection, not on oTransaction, because BeginTransaction
                    ' always sets both together and clears them together on failure.
                    If IsNothing(oConnection) Then ' stand-alone command
                        bo_CloseConnection = True
                        oConnection = wf_DBProvider.CreateConnection
                        oConnection.ConnectionString = wf_connection()
                        oConnection.Open()
                    Else ' command executed within a transaction context
                        ' A command on a connection with a pending transaction must name that
                        ' transaction, or the provider throws InvalidOperationException when the
                        ' command executes.
                        cmdInsertStmt.Transaction = oTransaction
                    End If
                    cmdInsertStmt.CommandText = sqlQuery
                    cmdInsertStmt.Connection = oConnection
                    cmdInsertStmt.ExecuteNonQuery()
                    'For Insert 
                    cmdInsertStmt.CommandText = "SELECT @@IDENTITY"
                    Dim li_Identity As Integer = cmdInsertStmt.ExecuteScalar()
                    Return li_Identity
                Catch ex As Exception
                    Throw ex
                Finally
                    ' When the connection belongs to the open transaction, only the command is
                    ' disposed; the connection stays open until commit or rollback.
                    If bo_CloseConnection Then
                        oConnection.Close()
                        oConnection.Dispose()
                        oConnection = Nothing
                    End If
                    cmdInsertStmt.Dispose()
                End Try
            End Function

            '*******************************************************
            'Procedure Name : UpdateStatement
            '*******************************************************
            'Algorithm : 
            'This subroutine is used to create a connection to database and updates a row
            Public Function UpdateStatement(ByVal sqlQuery As String) As Integer
                ' Runs any non-query text and returns the affected row count. Unlike the shared
                ' Access version, it takes no parameter values.
                Dim bo_CloseConnection As Boolean = False
                Dim cmdUpdateStmt As DbCommand = wf_DBProvider.CreateCommand
                Try
                    If IsNothing(oConnection) Then ' stand-alone command
                        bo_CloseConnection = True
                        oConnection = wf_DBProvider.CreateConnection
                        oConnection.ConnectionString = wf_connection()
                        oConnection.Open()
                    Else  ' command executed within a transaction context
                        cmdUpdateStmt.Transaction = oTransaction
                    End If
                    cmdUpdateStmt.CommandText = sqlQuery
                    cmdUpdateStmt.Connection = oConnection
                    Return cmdUpdateStmt.ExecuteNonQuery()
                Catch ex As Exception
                    Throw ex
                Finally
                    If bo_CloseConnection Then
                        oConnection.Close()
                        oConnection.Dispose()
                        oConnection = Nothing
                    End If
                    cmdUpdateStmt.Dispose()
                End Try
            End Function

            '*******************************************************
            'Procedure Name : DeleteStatement
            '*******************************************************
            'Algorithm : 
            'This subroutine is used to create a connection to database and deletes a row
            Public Function DeleteStatement(ByVal sqlQuery As String) As Integer
                ' Same connection ownership rules as UpdateStatement; the result is the
                ' ExecuteNonQuery count for whatever statement is passed.
                Dim bo_CloseConnection As Boolean = False
                Dim cmdDeleteStmt As DbCommand = wf_DBProvider.CreateCommand
                Try
                    If IsNothing(oConnection) Then ' stand-alone command
                        bo_CloseConnection = True
                        oConnection = wf_DBProvider.CreateConnection
                        oConnection.ConnectionString = wf_connection()
                        oConnection.Open()
                    Else ' command executed within a transaction context
                        cmdDeleteStmt.Transaction = oTransaction
                    End If
                    cmdDeleteStmt.CommandText = sqlQuery
                    cmdDeleteStmt.Connection = oConnection
                    Return cmdDeleteStmt.ExecuteNonQuery()
                Catch ex As Exception
                    Throw ex
                Finally
                    If bo_CloseConnection Then
                        oConnection.Close()
                        oConnection.Dispose()
                        oConnection = Nothing
                    End If
                    cmdDeleteStmt.Dispose()
                End Try
            End Function

            '*******************************************************
            'Procedure Name : Fillstatement
            '*******************************************************
            'Algorithm : 
            'This subroutine is used to create a connection to database and 
            ' returns a datatable containing data
            Public Function FillStatement(ByVal sqlQuery As String) As DataTable
                Dim bo_CloseConnection As Boolean = False
                Dim adp_SQLDataAdapter As DbDataAdapter = wf_DBProvider.CreateDataAdapter
                Dim cmdFillStmt As DbCommand = wf_DBProvider.CreateCommand
                Try
                    ' A new table is created for every call and returned filled.
                    Dim FillTable As New DataTable
                    ' The command is attached to the adapter first, so the lines below configure
                    ' it through SelectCommand; both names refer to the same object.
                    adp_SQLDataAdapter.SelectCommand = cmdFillStmt
                    If IsNothing(oConnection) Then
                        bo_CloseConnection = True
                        oConnection = wf_DBProvider.CreateConnection
                        oConnection.ConnectionString = wf_connection()
                        oConnection.Open()
                    Else
                        ' Inside a transaction, the adapter's select command must carry
                        ' oTransaction, just like the other commands.
                        adp_SQLDataAdapter.SelectCommand.Transaction = oTransaction
                    End If
                    adp_SQLDataAdapter.SelectCommand.CommandText = sqlQuery
                    adp_SQLDataAdapter.SelectCommand.Connection = oConnection
                    ' Fill finds the connection open and leaves it open, so a transaction's
                    ' connection is still usable afterwards.
                    adp_SQLDataAdapter.Fill(FillTable)
                    Return FillTable
                Catch ex As Exception
                    Throw ex
                Finally
                    If bo_CloseConnection Then
                        oConnection.Close()
                        oConnection.Dispose()
                        oConnection = Nothing
                    End If
                    adp_SQLDataAdapter.Dispose()
                End Try
            End Function
            '*******************************************************
            'Procedure Name : FillStatement
            '*******************************************************
            'Algorithm : 
            'This subroutine is used to create a connection to database and 
            ' returns a datatable containing data
            Public Sub FillStatement(ByVal sqlQuery As String, ByRef FillTable As DataTable)
                ' Fills the caller's table instead of a new one, so rows already in it are kept.
                ' Passing Nothing makes Fill throw ArgumentNullException.
                Dim bo_CloseConnection As Boolean = False
                Dim adp_SQLDataAdapter As DbDataAdapter = wf_DBProvider.CreateDataAdapter
                Dim cmdFillStmt As DbCommand = wf_DBProvider.CreateCommand
                Try
                    adp_SQLDataAdapter.SelectCommand = cmdFillStmt
                    If IsNothing(oConnection) Then
                        bo_CloseConnection = True
                        oConnection = wf_DBProvider.CreateConnection
                        oConnection.ConnectionString = wf_connection()
                        oConnection.Open()
                    Else
                        adp_SQLDataAdapter.SelectCommand.Transaction = oTransaction
                    End If
                    adp_SQLDataAdapter.SelectCommand.CommandText = sqlQuery
                    adp_SQLDataAdapter.SelectCommand.Connection = oConnection
                    adp_SQLDataAdapter.Fill(FillTable)
                Catch ex As Exception
                    Throw ex
                Finally
                    If bo_CloseConnection Then
                        oConnection.Close()
                        oConnection.Dispose()
                        oConnection = Nothing
                    End If
                    adp_SQLDataAdapter.Dispose()
                    cmdFillStmt.Dispose()
                End Try
            End Sub
            Public Function CanDeleteStatements(ByVal colsqlQueries As Collection) As Boolean
                ' Inside a transaction, the count queries see that transaction's own uncommitted
                ' changes. Returning False from inside the loop still runs Finally, which releases
                ' an owned connection.
                Dim bo_CloseConnection As Boolean = False
                Dim cmdCanDeleteStatements As DbCommand = wf_DBProvider.CreateCommand
                Try
                    If IsNothing(oConnection) Then
                        bo_CloseConnection = True
                        oConnection = wf_DBProvider.CreateConnection
                        oConnection.ConnectionString = wf_connection()
                        oConnection.Open()
                    Else
                        cmdCanDeleteStatements.Transaction = oTransaction
                    End If
                    cmdCanDeleteStatements.Connection = oConnection
                    For Each sqlQuery As String In colsqlQueries
                        cmdCanDeleteStatements.CommandText = sqlQuery
                        ' No rows gives Nothing, which converts to 0 and does not block the
                        ' delete.
                        Dim li_Count As Integer = cmdCanDeleteStatements.ExecuteScalar
                        If li_Count > 0 Then Return False
                    Next sqlQuery
                    Return True
                Catch ex As Exception
                    Throw ex
                Finally
                    If bo_CloseConnection Then
                        oConnection.Close()
                        oConnection.Dispose()
                        oConnection = Nothing
                    End If
                    cmdCanDeleteStatements.Dispose()
                End Try
            End Function


            '*******************************************************
            'Function Name  : GetSingleValue
            '*******************************************************
            'Arguments Passed: SQLQuery
            Public Function GetSingleValue(ByVal sqlQuery As String) As Object

                ' Returns the first column of the first row, or Nothing when the query yields no
                ' rows. No parameter values can be bound in this version.
                Dim bo_CloseConnection As Boolean = False
                Dim cmdGetSingleValue As DbCommand = wf_DBProvider.CreateCommand
                Try
                    If IsNothing(oConnection) Then 'standalone command
                        bo_CloseConnection = True
                        oConnection = wf_DBProvider.CreateConnection
                        oConnection.ConnectionString = wf_connection()
                        oConnection.Open()
                    Else ' command executed within a transaction context
                        cmdGetSingleValue.Transaction = oTransaction
                    End If
                    cmdGetSingleValue.CommandText = sqlQuery
                    cmdGetSingleValue.Connection = oConnection
                    Return cmdGetSingleValue.ExecuteScalar
                Catch ex As Exception
                    Throw ex
                Finally
                    If bo_CloseConnection Then
                        oConnection.Close()
                        oConnection.Dispose()
                        oConnection = Nothing
                    End If
                    cmdGetSingleValue.Dispose()
                End Try
            End Function
            '*******************************************************
            'Procedure Name : SpAddParameters
            '*******************************************************
            'Algorithm : 
            'This subroutine is used to Add the parameters
            Public Sub SpAddParameters(ByVal ParameterName As String, ByVal ParameterValue As Object)
                Dim newParameterrow As DataRow
                Try
                    ' The parameter table is built lazily, on the first call after the instance is
                    ' created or after SpFill has cleared it. Names are not checked, so adding the
                    ' same name twice produces two rows and two parameters.
                    If IsNothing(tblParameters) Then
                        tblParameters = New DataTable
                        'Add Coloumns
                        tblParameters.Columns.Add("ParameterName")
                        tblParameters.Columns.Add("ParameterValue", GetType(Object))
                    End If
                    newParameterrow = tblParameters.NewRow
                    'Fill The data
                    newParameterrow("Parametername") = ParameterName
                    newParameterrow("Parametervalue") = ParameterValue
                    tblParameters.Rows.Add(newParameterrow)
                Catch ex As Exception
                    Throw ex
                Finally
                    newParameterrow = Nothing
                End Try
            End Sub

            '*******************************************************
            'Procedure Name : SpFill
            '*******************************************************
            'Algorithm : 
            'This subroutine is used to create a connection to database and 
            ' returns a datatable containing data
            Public Function SpFill() As DataTable
                Dim bo_CloseConnection As Boolean = False
                Dim cmdFillSPstmt As DbCommand = wf_DBProvider.CreateCommand
                Dim SPadapFillstmt As DbDataAdapter = wf_DBProvider.CreateDataAdapter
                Try
                    Dim fillTable As New DataTable
                    If IsNothing(oConnection) Then
                        bo_CloseConnection = True
                        oConnection = wf_DBProvider.CreateConnection
                        oConnection.ConnectionString = wf_connection()
                        oConnection.Open()
                    Else
                        cmdFillSPstmt.Transaction = oTransaction
                    End If

                    Dim colparameter As DbParameter
                    ' The command text is the procedure name set through SpName. With
                    ' CommandType.StoredProcedure, the provider calls the procedure by name
                    ' instead of treating the text as SQL.
                    cmdFillSPstmt.CommandText = ws_spname
                    cmdFillSPstmt.CommandType = CommandType.StoredProcedure
                    cmdFillSPstmt.Connection = oConnection
                    If Not IsNothing(tblParameters) Then
                        ' Parameters are added in the order they were registered, each with its
                        ' name and value; the provider infers each type from the value.
                        For Each row As DataRow In tblParameters.Rows
                            colparameter = cmdFillSPstmt.CreateParameter
                            colparameter.ParameterName = CStr(row("ParameterName"))
                            colparameter.Value = row("ParameterValue")
                            cmdFillSPstmt.Parameters.Add(colparameter)
                        Next row
                    End If

                    SPadapFillstmt.SelectCommand = cmdFillSPstmt
                    ' If the procedure returns several result sets, only the first is loaded into
                    ' fillTable.
                    SPadapFillstmt.Fill(fillTable)
                    Return fillTable
                Catch ex As Exception
                    Throw ex
                Finally
                    If bo_CloseConnection Then
                        oConnection.Close()
                        oConnection.Dispose()
                        oConnection = Nothing
                    End If
                    SPadapFillstmt.Dispose()
                    cmdFillSPstmt.Dispose()
                    ' The parameter list is discarded whether SpFill succeeds or fails, so each
                    ' call must add its parameters again; SpName is kept.
                    If Not IsNothing(tblParameters) Then tblParameters.Dispose()
                    tblParameters = Nothing
                End Try
            End Function
            'END Class Transaction
        End Class
        'End Class Access
    End Class
End Class
'End Class clsDataStore
