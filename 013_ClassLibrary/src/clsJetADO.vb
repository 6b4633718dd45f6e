''' <summary>
''' Holds one connection, one query string and one stored-procedure command per instance, so calls
''' on the same instance share and overwrite that state.
''' </summary>
Public Class clsJetADO

#Region "Properties"
    Private m_ConnectionString As String
    Private m_QueryString As String
    Private m_Connection As OleDb.OleDbConnection
    ''' <summary>
    ''' DataSet, DataTable and DataReader hold the result of the last successful call to the
    ''' matching Get function and are not cleared between calls.
    ''' </summary>
    Private m_DataSet As DataSet
    Private m_DataTable As DataTable
    Private m_DataReader As OleDb.OleDbDataReader
    Private m_OleDbCommand As OleDb.OleDbCommand
    Private m_OutputParameterName As String

    Public Property ConnectionString() As String
        Get
            Return m_ConnectionString
        End Get
        Set(ByVal Value As String)
            m_ConnectionString = Value
        End Set
    End Property
    Public Property QueryString() As String
        Get
            Return m_QueryString
        End Get
        Set(ByVal Value As String)
            m_QueryString = Value
        End Set
    End Property
    Public Property Connection() As OleDb.OleDbConnection
        Get
            Return m_Connection
        End Get
        Set(ByVal value As OleDb.OleDbConnection)
            m_Connection = value
        End Set
    End Property
    Public ReadOnly Property DataSet() As DataSet
        Get
            Return m_DataSet
        End Get
    End Property
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return m_DataTable
        End Get
    End Property
    Public ReadOnly Property DataReader() As OleDb.OleDbDataReader
        Get
            Return m_DataReader
        End Get
    End Property
    Public ReadOnly Property OleDbCommand() As OleDb.OleDbCommand
        Get
            Return m_OleDbCommand
        End Get
    End Property
#End Region

#Region "Constructor"
    Public Sub New()
        MyBase.New()

    End Sub
    Public Sub New(ByVal ConnectionString As String)
        MyBase.New()
        Try
            ' The string is only stored. Nothing connects until Open runs or a call supplies its
            ' own connection string.
            m_ConnectionString = ConnectionString
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub
    Public Sub New(ByVal DBConnection As OleDb.OleDbConnection)
        MyBase.New()
        Try
            ' The connection is used as given and is not opened here. Dispose later disposes it,
            ' so it should not be used after this object is disposed.
            m_Connection = DBConnection
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Sub

    ''' <summary>
    ''' On Error Resume Next lets every release step run even when an earlier one fails. The
    ''' connection is handled last so the command and reader are released while it is still
    ''' available. A connection passed to the constructor is disposed here too.
    ''' </summary>
    Public Sub Dispose()
        On Error Resume Next

        If Not m_OleDbCommand Is Nothing Then
            m_OleDbCommand.Dispose()
        End If
        If Not m_DataSet Is Nothing Then
            m_DataSet.Dispose()
        End If
        If Not m_DataTable Is Nothing Then
            m_DataTable.Dispose()
        End If
        If Not m_DataReader Is Nothing Then
            m_DataReader.Close()
        End If
        If Not m_Connection Is Nothing Then
            If Not (m_Connection.State = ConnectionState.Closed) Then
                Me.Close()
            End If
            m_Connection.Dispose()
        End If
    End Sub
#End Region

#Region "Open/Close"

    ''' <summary>
    ''' Generates a connection string to an MS Jet database
    ''' </summary>
    ''' <param name="sPath">Path to MS Jet database</param>
    ''' <param name="sFileName">File name of MS Jet database</param>
    ''' <param name="sUserID">Optional: User ID for database</param>
    ''' <param name="sPwd">Optional: Password for database</param>
    ''' <returns>Connection string to the database</returns>
    Public Function GenerateConnectionString(ByVal sPath As String, ByVal sFileName As String, ByVal sUserID As String, ByVal sPwd As String) As String
        Try
            ' sPath and sFileName are joined without a separator, so sPath needs its trailing
            ' backslash. For example, "C:\Data\" and "Sales.mdb" give
            ' "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\Data\Sales.mdb;".
            Dim sConnectionString As String = _
                "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sPath & sFileName & ";"
            ' An empty user ID or password leaves that key out of the string entirely.
            If sUserID <> "" Then
                sConnectionString = sConnectionString & "User Id=" & sUserID & ";"
            End If
            If sPwd <> "" Then
                sConnectionString = sConnectionString & "Password=" & sPwd & ";"
            End If
            Return sConnectionString
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Opens the connection to the MS Jet database
    ''' </summary>
    Public Overloads Function Open() As Short
        ' The result is always 0, and any failure is reported only as an exception.
        Open = 0
        If m_Connection Is Nothing Then
            ' create and open
            Try
                ' The stored connection string is read only when no connection object exists yet.
                ' An existing connection, including one passed to the constructor, keeps its own
                ' connection string.
                m_Connection = New OleDb.OleDbConnection(m_ConnectionString)
                m_Connection.Open()
            Catch ex As Exception
                Throw New Exception(ex.Message, ex.InnerException)
            End Try
        Else
            ' An already open connection is closed and reopened rather than reused. Closing it
            ' also ends any reader still open on it.
            If Not (m_Connection.State = ConnectionState.Closed) Then
                Try
                    m_Connection.Close()
                    m_Connection.Open()
                Catch ex As Exception
                    Throw New Exception(ex.Message, ex.InnerException)
                End Try
            Else
                Try
                    m_Connection.Open()
                Catch ex As Exception
                    Throw New Exception(ex.Message, ex.InnerException)
                End Try
            End If
        End If
    End Function

    ''' <summary>
    ''' Opens the connection to the MS Jet database
    ''' </summary>
    ''' <param name="sConnectionString">Connection string</param>
    Public Overloads Function Open(ByVal sConnectionString As String) As Short
        Try
            m_ConnectionString = sConnectionString
            ' A connection that already exists takes the new string too, else Open would reopen it
            ' on the old one.
            If m_Connection IsNot Nothing Then m_Connection.Close() : m_Connection.ConnectionString = sConnectionString
            Return Open()
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Opens the connection to the MS Jet database
    ''' </summary>
    ''' <param name="sPath">Path to MS Jet database</param>
    ''' <param name="sFileName">File name of MS Jet database</param>
    ''' <param name="sUserID">Optional: User ID for database</param>
    ''' <param name="sPwd">Optional: Password for database</param>
    Public Overloads Function Open(ByVal sPath As String, ByVal sFileName As String, ByVal sUserID As String, ByVal sPwd As String) As Short
        Try
            Return Open(GenerateConnectionString(sPath, sFileName, sUserID, sPwd))
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Closes the connection to the MS Jet database
    ''' </summary>
    Public Sub Close()
        Try
            ' This requires a connection object. With none, the resulting error is rethrown as a
            ' plain Exception.
            m_Connection.Close()
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Execute other query except SELECT,UPDATE,INSERT,DELETE
    ''' </summary>
    ''' <param name="sQueryString">Query to be executed</param>
    ''' <param name="sConnectionString">Optional: Connection string to be used</param>
    ''' <returns>True:Successful execution, False:Error</returns>
    Public Function ExecuteNonQuery(Optional ByVal sQueryString As String = "", _
                                    Optional ByVal sConnectionString As String = "") As Boolean

        ' Unlike the Get functions, errors here are not swallowed, and the caller receives the
        ' exception. No ValidQuery check is made, so INSERT, UPDATE and DELETE statements belong
        ' here.
        ExecuteNonQuery = False
        ' setup for data access
        If SetUpForDataAccess(sQueryString, sConnectionString) Then

            Dim SqlCmd As New OleDb.OleDbCommand(m_QueryString, m_Connection)

            Try
                SqlCmd.CommandType = Data.CommandType.Text
                SqlCmd.ExecuteNonQuery()
                ExecuteNonQuery = True
            Catch ex As Exception
                Throw New Exception(ex.Message, ex.InnerException)
            Finally
                ' cleanup for data accesss
                SqlCmd.Dispose()
                ' This runs on failure too, so a connection opened for this call is always closed
                ' again.
                CleanUpAfterDataAccess(sQueryString, sConnectionString)
            End Try

        End If

    End Function

    ''' <summary>
    ''' Function for SELECT - returning Data set
    ''' </summary>
    ''' <param name="sQueryString">Optional: Query to be executed</param>
    ''' <param name="sConnectionString">Optional: Connection string to be used</param>
    ''' <returns>Dataset containing result of the query</returns>
    Public Function GetDataSet(Optional ByVal sQueryString As String = "", _
                               Optional ByVal sConnectionString As String = "") As DataSet

        ' Any failure, including a rejected query or a failed open, returns Nothing instead of
        ' throwing.
        Dim TmpDs As New DataSet
        Dim TmpDa As OleDb.OleDbDataAdapter

        Try
            ' setup for data access
            If SetUpForDataAccess(sQueryString, sConnectionString) Then
                ' execute the SQL string
                TmpDa = New OleDb.OleDbDataAdapter(m_QueryString, m_Connection)

                ' validate query string
                If ValidQuery(m_QueryString) Then
                    Try
                        ' fill up the data set
                        TmpDa.Fill(TmpDs)
                        ' This is set only after Fill succeeds, so DataSet keeps the previous
                        ' result when this call fails.
                        m_DataSet = TmpDs
                    Catch ex As Exception
                        Throw New Exception(ex.Message, ex.InnerException)

                    End Try
                End If

                ' set return value
                GetDataSet = TmpDs

                ' cleanup
                TmpDa.Dispose()
                TmpDs.Dispose()

                ' cleanup for data access
                CleanUpAfterDataAccess(sQueryString, sConnectionString)
            Else
                Return Nothing
            End If

        Catch ex As Exception
            If sConnectionString <> "" AndAlso m_Connection IsNot Nothing Then m_Connection.Close()
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Function for Select - returning Data table
    ''' </summary>
    ''' <param name="sQueryString">Optional: Query to be executed</param>
    ''' <param name="sConnectionString">Optional: Connection string to be used</param>
    ''' <returns>Datatable containing result of the query</returns>
    Public Function GetDataTable(Optional ByVal sQueryString As String = "", _
                                    Optional ByVal sConnectionString As String = "") As DataTable

        ' The same error rules as GetDataSet apply: any failure returns Nothing.
        Dim TmpDt As New DataTable
        Dim TmpDa As OleDb.OleDbDataAdapter

        Try
            ' setup for data access
            If SetUpForDataAccess(sQueryString, sConnectionString) Then
                ' execute the SQL string
                TmpDa = New OleDb.OleDbDataAdapter(m_QueryString, m_Connection)

                ' validate query string
                If ValidQuery(m_QueryString) Then
                    Try
                        ' fill up the data table
                        TmpDa.Fill(TmpDt)
                        ' This is set only after Fill succeeds, so DataTable keeps the previous
                        ' result when this call fails.
                        m_DataTable = TmpDt
                    Catch ex As Exception
                        Throw New Exception(ex.Message, ex.InnerException)

                    End Try
                End If

                ' set return value
                GetDataTable = TmpDt

                ' cleanup
                TmpDa.Dispose()
                TmpDt.Dispose()

                ' cleanup for data access
                CleanUpAfterDataAccess(sQueryString, sConnectionString)
            Else
                Return Nothing
            End If

        Catch ex As Exception
            If sConnectionString <> "" AndAlso m_Connection IsNot Nothing Then m_Connection.Close()
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Function for SELECT - returning DataReader
    ''' </summary>
    ''' <param name="sQueryString">Optional: Query to be executed</param>
    ''' <param name="sConnectionString">Optional: Connection string to be used</param>
    ''' <returns>DataReader containing result of the query</returns>
    Public Function GetDataReader(Optional ByVal sQueryString As String = "", _
                                  Optional ByVal sConnectionString As String = "") As OleDb.OleDbDataReader

        Dim TmpDr As OleDb.OleDbDataReader
        Dim TmpCmd As OleDb.OleDbCommand

        Try
            ' The same error rules as GetDataSet apply: any failure returns Nothing.
            TmpDr = Nothing
            ' setup for data access
            If SetUpForDataAccess(sQueryString, sConnectionString) Then
                ' set up the SQL string
                TmpCmd = New OleDb.OleDbCommand(m_QueryString, m_Connection)

                ' validate query string
                If ValidQuery(m_QueryString) Then
                    Try
                        ' return the data reader
                        TmpDr = TmpCmd.ExecuteReader(If(sConnectionString <> "", CommandBehavior.CloseConnection, CommandBehavior.Default))
                        m_DataReader = TmpDr

                    Catch ex As Exception
                        Throw New Exception(ex.Message, ex.InnerException)
                    End Try
                End If

                ' set return value
                GetDataReader = TmpDr

                ' cleanup
                TmpCmd.Dispose()

                ' cleanup for data access; a connection opened from sConnectionString is closed with the reader
                CleanUpAfterDataAccess(sQueryString, "")
            Else
                Return Nothing
            End If

        Catch ex As Exception
            If sConnectionString <> "" AndAlso m_Connection IsNot Nothing Then m_Connection.Close()
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Function to return single value for commands like COUNT(), SUM(), AVG()
    ''' </summary>
    ''' <param name="sQueryString">Optional: Query to be executed</param>
    ''' <param name="sConnectionString">Optional: Connection string to be used</param>
    ''' <returns>Single value as result of the query</returns>
    Public Function ExecuteScalarQuery(Optional ByVal sQueryString As String = "", _
                                       Optional ByVal sConnectionString As String = "") As Object
        Dim TmpResult As Object
        Dim TmpCmd As OleDb.OleDbCommand
        Try
            TmpResult = Nothing
            ' setup for data access
            If SetUpForDataAccess(sQueryString, sConnectionString) Then
                ' setup the SQL command
                TmpCmd = New OleDb.OleDbCommand(m_QueryString, m_Connection)

                ' validate query string
                If ValidQuery(m_QueryString) Then

                    Try
                        ' return the result
                        TmpCmd.CommandType = Data.CommandType.Text
                        ' ExecuteScalar yields the first column of the first row. It returns
                        ' Nothing when no row comes back and DBNull.Value when that column is
                        ' null.
                        TmpResult = TmpCmd.ExecuteScalar()

                    Catch ex As Exception
                        Throw New Exception(ex.Message, ex.InnerException)
                    End Try
                End If

                ' set return value
                ExecuteScalarQuery = TmpResult

                ' cleanup
                TmpResult = Nothing
                TmpCmd.Dispose()

                ' cleanup for data access
                CleanUpAfterDataAccess(sQueryString, sConnectionString)
            Else
                Return Nothing
            End If

        Catch ex As Exception
            If sConnectionString <> "" AndAlso m_Connection IsNot Nothing Then m_Connection.Close()
            Return Nothing

        End Try
    End Function

    ''' <summary>
    ''' Function to return number of row(s) returned by the query
    ''' </summary>
    ''' <param name="sQueryString">Optional: Query to be executed</param>
    ''' <param name="sConnectionString">Optional: Connection string to be used</param>
    ''' <returns>Integer, number of row(s)</returns>
    Public Function GetRecordCount(Optional ByVal sQueryString As String = "", _
                                   Optional ByVal sConnectionString As String = "") As Long

        ' Any failure, including GetDataReader returning Nothing, is reported as -1.
        Try
            ' create DataReader
            Dim m_Dr As OleDb.OleDbDataReader = GetDataReader(sQueryString, sConnectionString)
            ' return number of Row(s) returned by the DataReader, counted by reading them (RecordsAffected is -1 for SELECT)
            Dim lCount As Long = 0
            While m_Dr.Read()
                lCount += 1
            End While
            m_Dr.Close()
            GetRecordCount = lCount
        Catch ex As Exception
            Return -1
        End Try

    End Function

#Region "Stored Procedure Related Functions"

    Public Function ExecuteStoredProcedure(Optional ByRef OutputValue As Object = Nothing) As Boolean
        ' executes a stored procedure and returns the output value if specified
        Try
            With m_OleDbCommand
                ' This requires BuildNewSQLCommand to have run first. ExecuteNonQuery gives -1 for
                ' statements that report no row count, so those also yield True; only a count of
                ' zero yields False.
                ExecuteStoredProcedure = (.ExecuteNonQuery() <> 0)

                ' The output value is read only when the caller passes in a non-Nothing variable,
                ' so leaving the argument at its default skips it. It reads the last output
                ' parameter registered by AddParameterToSQLCommand.
                If Not (OutputValue Is Nothing) Then
                    OutputValue = .Parameters(m_OutputParameterName).Value
                End If
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' This requires BuildNewSQLCommand first. Unlike GetDataSet, exceptions propagate to the
    ''' caller, and DataSet is updated only on a successful fill.
    ''' </summary>
    Public Overloads Function GetDataSetFromSP() As DataSet
        ' executes stored procedure and returns dataset 

        Dim da As New OleDb.OleDbDataAdapter(m_OleDbCommand)
        Dim TmpDs As New DataSet

        Try
            ' fill up the data set
            da.Fill(TmpDs)
            m_DataSet = TmpDs

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

        ' set return value
        GetDataSetFromSP = TmpDs

        ' cleanup
        da.Dispose()
        TmpDs.Dispose()

    End Function

    ''' <summary>
    ''' This requires BuildNewSQLCommand first. Unlike GetDataTable, exceptions propagate to the
    ''' caller.
    ''' </summary>
    Public Overloads Function GetDataTableFromSP() As DataTable
        ' executes stored procedure and returns a datatable 

        Dim da As New OleDb.OleDbDataAdapter(m_OleDbCommand)
        Dim TmpDt As New DataTable

        Try
            ' fill up the data table
            da.Fill(TmpDt)
            m_DataTable = TmpDt

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

        ' set return value
        GetDataTableFromSP = TmpDt

        ' cleanup
        da.Dispose()
        TmpDt.Dispose()

    End Function

    ''' <summary>
    ''' The returned reader keeps the command's connection busy until the caller closes it.
    ''' </summary>
    Public Overloads Function GetDataReaderFromSP() As OleDb.OleDbDataReader
        Try
            ' return the data reader
            GetDataReaderFromSP = m_OleDbCommand.ExecuteReader

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Sub BuildNewSQLCommand(ByVal StoredProcedureName As String, Optional ByVal sConnectionString As String = "")
        ' creates a new Ole db command with the specified stored procedure name
        ' opens a connection if a connection string is specified

        Try
            ' This is cleared so that ExecuteStoredProcedure does not read an output parameter
            ' name left from an earlier command.
            m_OutputParameterName = ""

            ' The command object is reused across procedures; the parameters added for an earlier
            ' one are cleared so that they are not passed to this one.
            If m_OleDbCommand Is Nothing Then
                m_OleDbCommand = New OleDb.OleDbCommand
            Else
                m_OleDbCommand.Cancel()
            End If

            With m_OleDbCommand
                .CommandText = StoredProcedureName
                .CommandType = CommandType.StoredProcedure
                .Parameters.Clear()

                If sConnectionString <> "" Then
                    Open(sConnectionString)
                End If
                ' This is assigned after the optional Open so the command picks up a connection
                ' that Open has just created.
                .Connection = m_Connection
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub AddParameterToSQLCommand(ByVal DataType As SqlDbType, _
                                        ByVal sParameterName As String, _
                                        ByVal ParameterValue As Object, _
                                        Optional ByVal ParameterDirection As ParameterDirection = _
                                        ParameterDirection.Input)

        ' The "@" test uses the trimmed name. For example, "CustomerId" becomes "@CustomerId",
        ' while "@CustomerId" stays as it is.
        If Not Left(Trim(sParameterName), 1) = "@" Then
            sParameterName = "@" & sParameterName
        End If

        Dim TmpParam As New OleDb.OleDbParameter(sParameterName, DataType)
        With TmpParam
            .Value = ParameterValue
            .Direction = ParameterDirection
        End With

        ' Only the most recent Output parameter is remembered. InputOutput and ReturnValue
        ' parameters are not recorded.
        If ParameterDirection = Data.ParameterDirection.Output Then
            m_OutputParameterName = TmpParam.ParameterName
        End If

        ' This needs BuildNewSQLCommand first, since m_OleDbCommand is created there.
        m_OleDbCommand.Parameters.Add(TmpParam)
    End Sub
#End Region

#Region "Helper Functions"

    ''' <summary>
    ''' Returns the names of all tables in the current database and catalog.
    ''' </summary>
    ''' <param name="sConnectionString">Optional: string to be used</param>
    ''' <returns>OleDbDataReader: List of tables</returns>
    Public Function GetTables(Optional ByVal sConnectionString As String = "") As OleDb.OleDbDataReader
        Dim TmpSQL As String
        TmpSQL = "SELECT name FROM sysobjects WHERE type='U'"
        Return GetDataReader(TmpSQL, sConnectionString)
    End Function

    ''' <summary>
    ''' Returns the names of all views in the current database and catalog.
    ''' </summary>
    ''' <param name="sConnectionString">Optional: string to be used</param>
    ''' <returns>OleDbDataReader: List of views</returns>
    Public Function GetViews(Optional ByVal sConnectionString As String = "") As OleDb.OleDbDataReader
        Dim TmpSQL As String
        TmpSQL = "SELECT name FROM sysobjects WHERE type='V'"
        Return GetDataReader(TmpSQL, sConnectionString)
    End Function

    ''' <summary>
    ''' Returns the names of all stored proceduress in the current database and catalog.
    ''' </summary>
    ''' <param name="sConnectionString">Optional: string to be used</param>
    ''' <returns>OleDbDataReader: List of Stored Procedures</returns>
    Public Function GetStoredProcedures(Optional ByVal sConnectionString As String = "") As OleDb.OleDbDataReader
        Dim TmpSQL As String
        TmpSQL = "SELECT name FROM sysobjects WHERE type='P'"
        Return GetDataReader(TmpSQL, sConnectionString)
    End Function

    ''' <summary>
    ''' Returns the names of all Triggers in the current database and catalog.
    ''' </summary>
    ''' <param name="sConnectionString">Optional: string to be used</param>
    ''' <returns>OleDbDataReader: List of Triggers</returns>
    Public Function GetTriggers(Optional ByVal sConnectionString As String = "") As OleDb.OleDbDataReader
        Dim TmpSQL As String
        TmpSQL = "SELECT name FROM sysobjects WHERE type = 'TR'"
        Return GetDataReader(TmpSQL, sConnectionString)
    End Function

    ''' <summary>
    ''' Check if a table exists
    ''' </summary>
    ''' <param name="sTableName">Name of the table</param>
    ''' <param name="sConnectionString">Optional: string to be used</param>
    ''' <returns>True if exists else false</returns>
    Public Function TableExists(ByVal sTableName As String, _
                                Optional ByVal sConnectionString As String = "") As Boolean
        Dim TmpSQL As String
        ' Single quotes are doubled so the name stays inside the literal; for example,
        ' "Customer's" becomes 'Customer''s'. The other Exists functions do the same.
        TmpSQL = "SELECT name FROM sysobjects WHERE type = 'U' AND name='" & Replace(sTableName, "'", "''") & "'"
        ' GetRecordCount reads and closes the reader; a query that fails counts -1, so False.
        Return GetRecordCount(TmpSQL, sConnectionString) > 0
    End Function

    ''' <summary>
    ''' Check if a view exists
    ''' </summary>
    ''' <param name="sViewName">Name of the view</param>
    ''' <param name="sConnectionString">Optional: string to be used</param>
    ''' <returns>True if exists else false</returns>
    Public Function ViewExists(ByVal sViewName As String, _
                              Optional ByVal sConnectionString As String = "") As Boolean

        Dim TmpSQL As String
        TmpSQL = "SELECT name FROM sysobjects WHERE type = 'V' AND name='" & Replace(sViewName, "'", "''") & "'"
        Return GetRecordCount(TmpSQL, sConnectionString) > 0
    End Function

    ''' <summary>
    ''' Check if a stored procedure exists
    ''' </summary>
    ''' <param name="sStoredProcedureName">Name of the stored procedure</param>
    ''' <param name="sConnectionString">Optional: string to be used</param>
    ''' <returns>True if exists else false</returns>
    Public Function StoredProcedureExists(ByVal sStoredProcedureName As String, _
                                        Optional ByVal sConnectionString As String = "") As Boolean

        Dim TmpSQL As String
        TmpSQL = "SELECT name FROM sysobjects WHERE type = 'P' AND name='" & Replace(sStoredProcedureName, "'", "''") & "'"
        Return GetRecordCount(TmpSQL, sConnectionString) > 0
    End Function

    ''' <summary>
    ''' Check if a trigger exists
    ''' </summary>
    ''' <param name="sTriggerName">Name of the trigger</param>
    ''' <param name="sConnectionString">Optional: string to be used</param>
    ''' <returns>True if exists else false</returns>
    Public Function TriggerExists(ByVal sTriggerName As String, _
                                Optional ByVal sConnectionString As String = "") As Boolean

        Dim TmpSQL As String
        TmpSQL = "SELECT name FROM sysobjects WHERE type = 'TR' AND name='" & Replace(sTriggerName, "'", "''") & "'"
        Return GetRecordCount(TmpSQL, sConnectionString) > 0
    End Function

    ''' <summary>
    ''' Check if a column exists in a table
    ''' </summary>
    ''' <param name="sTableName">Name of the table</param>
    ''' <param name="sColumnName">Name of the column</param>
    ''' <param name="sConnectionString">Optional: string to be used</param>
    ''' <returns>True if exists else False</returns>
    Public Function ColumnExists(ByVal sTableName As String, _
                                ByVal sColumnName As String, _
                                Optional ByVal sConnectionString As String = "") As Boolean

        Dim TmpSQL As String
        ' Both names are escaped the same way as in TableExists.
        ' COALESCE turns a missing column's NULL length into 0, so the one row's value decides.
        TmpSQL = "SELECT COALESCE(COL_LENGTH('" & Replace(sTableName, "'", "''") & "', '" & Replace(sColumnName, "'", "''") & "'),0)"
        Return CLng(ExecuteScalarQuery(TmpSQL, sConnectionString)) > 0
    End Function
#End Region

#Region "Private Functions"
    ''' <summary>
    ''' Pairs with CleanUpAfterDataAccess. Both must receive the same two arguments so that only
    ''' what was set up for this call is undone.
    ''' </summary>
    Private Function SetUpForDataAccess(ByVal sQueryString As String, ByVal sConnectionString As String) As Boolean
        SetUpForDataAccess = True
        ' A non-empty query replaces QueryString only for this call, and CleanUpAfterDataAccess
        ' clears it afterwards. An empty argument keeps the value set through the QueryString
        ' property in use and leaves it untouched.
        If sQueryString <> "" Then
            m_QueryString = sQueryString
        End If
        ' A connection string given here means the call owns the connection: it is opened now and
        ' closed again in CleanUpAfterDataAccess. Without one, the caller must have opened
        ' Connection beforehand, and it stays open.
        If sConnectionString <> "" Then
            ' Open returns 0 on every path that does not throw, so this is False only in theory. A
            ' failed open arrives as an exception, which GetDataSet, GetDataTable, GetDataReader
            ' and ExecuteScalarQuery turn into Nothing and which ExecuteNonQuery passes on.
            SetUpForDataAccess = (Open(sConnectionString) = 0)
        End If
    End Function
    Private Sub CleanUpAfterDataAccess(ByVal sQueryString As String, ByVal sConnectionString As String)
        If sQueryString <> "" Then
            m_QueryString = ""
        End If
        If sConnectionString <> "" Then
            Close()
        End If
    End Sub
    ''' <summary>
    ''' Validate the query string
    ''' </summary>
    ''' <param name="QueryString">Query string to be validated</param>
    ''' <returns>True: If insert, update or delete is not there in the query </returns>
    Private Function ValidQuery(ByVal QueryString As String) As Boolean
        ' The test is a case-insensitive substring search, and each keyword must be followed by a
        ' space. For example, "SELECT * FROM Notes WHERE Body = 'update done'" is rejected because
        ' its uppercase form contains "UPDATE ".
        If InStr(UCase(QueryString), "INSERT ") = 0 And InStr(UCase(QueryString), "UPDATE ") = 0 And InStr(UCase(QueryString), "DELETE ") = 0 Then
            Return True
        Else
            ' This is never returned, because a rejected query always throws. The callers' outer
            ' Catch then turns that into Nothing.
            ValidQuery = False
            Throw New Exception("Insert, Update and Delete queries are not allowed")
        End If
    End Function
#End Region

End Class
