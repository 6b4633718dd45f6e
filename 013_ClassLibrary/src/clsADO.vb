Imports System.Data.SqlClient
Imports System.Text
''' <summary>
''' One connection, one stored-procedure command, one transaction and the last results and log are
''' all kept in fields, so an instance runs one operation at a time.
''' </summary>
Public Class clsADO

#Region "Private Data Members"
    Private m_ConnectionString As String
    Private m_QueryString As String
    Private m_Connection As SqlConnection
    Private m_DataSet As DataSet
    Private m_DataTable As DataTable
    Private m_DataReader As SqlDataReader
    Private m_SQLCommand As SqlCommand
    Private m_OutputParameterName As String
    Private m_TransName As String
    Private m_SqlTrans As SqlTransaction
    Private m_bFireInfoMessageEventOnUserErrors As Boolean
    ''' <summary>
    ''' The timeout is in seconds, and the default 1200 is 20 minutes. It is applied as
    ''' CommandTimeout, where 0 means no limit.
    ''' </summary>
    Private m_TimeOut As Integer = 1200
#End Region
#Region "Information Message Event"

    'Create an InfoMessage event handler 
    Public Delegate Sub InfoMessageEventHandler(ByVal sender As Object, ByVal e As SqlInfoMessageEventArgs)
    ''' <summary>
    ''' Raised from SendInfoMessage for connections created by Open, and from InfoMsg during
    ''' stored-procedure runs when FireInfoMessageEventOnUserErrors is on.
    ''' </summary>
    Public Event InfoMessage As InfoMessageEventHandler

    Private m_log As String
    Private m_GenLog As Boolean
#End Region
#Region "Properties"

    ''' <summary>
    ''' Used only when Open creates a new connection.
    ''' </summary>
    Public Property ConnectionString() As String
        Get
            Return m_ConnectionString
        End Get
        Set(ByVal Value As String)
            m_ConnectionString = Value
        End Set
    End Property

    ''' <summary>
    ''' Used by the query methods whenever they are called with an empty query string.
    ''' </summary>
    Public Property QueryString() As String
        Get
            Return m_QueryString
        End Get
        Set(ByVal Value As String)
            m_QueryString = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting this makes Open reopen the given connection instead of creating one from
    ''' ConnectionString.
    ''' </summary>
    Public Property Connection() As SqlConnection
        Get
            Return m_Connection
        End Get
        Set(ByVal Value As SqlConnection)
            m_Connection = Value
        End Set
    End Property

    Public Property TimeOut() As Integer
        Get
            Return m_TimeOut
        End Get
        Set(value As Integer)
            m_TimeOut = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the result of the last GetDataSet or GetDataSetFromSP call.
    ''' </summary>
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

    Public ReadOnly Property DataReader() As SqlDataReader
        Get
            Return m_DataReader
        End Get
    End Property

    Public ReadOnly Property SQLCommand() As SqlCommand
        Get
            Return m_SQLCommand
        End Get
    End Property

    ''' <summary>
    ''' The name of the last Output parameter added since BuildNewSQLCommand, or "" when there is
    ''' none.
    ''' </summary>
    Public ReadOnly Property OutputParameterName() As String
        Get
            Return m_OutputParameterName
        End Get
    End Property

    ''' <summary>
    ''' Applied to the connection by ExecuteStoredProcedure and GetDataTableFromSP each time they
    ''' run.
    ''' </summary>
    Public Property FireInfoMessageEventOnUserErrors() As Boolean
        Get
            Return m_bFireInfoMessageEventOnUserErrors
        End Get
        Set(ByVal FireEvent As Boolean)
            m_bFireInfoMessageEventOnUserErrors = FireEvent
        End Set
    End Property

    Public Property newProp As Boolean
        Get
            Return True
        End Get
        Set(value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' returns log of last execute of a sp, select or other query
    ''' </summary>
    Public ReadOnly Property Log As String
        Get
            ' Overwritten by every data call, and "" whenever GenerateLog is off.
            Return m_log
        End Get
    End Property

    Public Property GenerateLog() As Boolean
        Get
            Return m_GenLog
        End Get
        Set(ByVal value As Boolean)
            m_GenLog = value
        End Set
    End Property

#End Region

#Region "Public Methods"

#Region "Constructor and Destructor"

    ''' <summary>
    ''' constructor </summary>
    Public Sub New()

    End Sub
    ''' <summary>constructor with timeout
    ''' </summary>
    ''' <param name="iTimeOut">timeout in seconds </param>
    Public Sub New(ByVal iTimeOut As Integer)
        Try
            m_TimeOut = iTimeOut
        Catch ex As Exception
            Throw (New Exception(ex.Message, ex.InnerException))
        End Try
    End Sub

    ''' <summary>
    ''' constructor with Connection string and optional timeout
    ''' </summary>
    ''' <param name="ConnectionString">connectionstring</param>
    ''' <param name="iTimeOut">timeout in seconds </param>
    Public Sub New(ByVal ConnectionString As String, Optional ByVal iTimeOut As Integer = 1200)
        Try
            m_ConnectionString = ConnectionString
            m_TimeOut = iTimeOut
        Catch ex As Exception
            Throw (New Exception(ex.Message, ex.InnerException))
        End Try
    End Sub

    ''' <summary>
    ''' constructor with an existing connection and optional timeout
    ''' </summary>
    ''' <param name="DBConnection">connection to use</param>
    ''' <param name="iTimeOut">timeout in seconds </param>
    Public Sub New(ByVal DBConnection As SqlConnection, Optional ByVal iTimeOut As Integer = 1200)
        Try
            m_Connection = DBConnection
            m_TimeOut = iTimeOut
        Catch ex As Exception
            Throw (New Exception(ex.Message, ex.InnerException))
        End Try
    End Sub

    ''' <summary>
    ''' Built connectionstring
    ''' </summary>
    Public Function GenerateConnectionString(ByVal sDataSource As String, ByVal sInitCatalog As String, ByVal sUserID As String, ByVal sPwd As String) As String
        Try
            ' Values are quoted where needed. ("srv","db","u","p") gives "Data
            ' Source=srv;Initial Catalog=db;User ID=u;Password=p".
            Dim csb As New SqlConnectionStringBuilder()
            csb.DataSource = sDataSource
            csb.InitialCatalog = sInitCatalog
            csb.UserID = sUserID
            csb.Password = sPwd
            Return csb.ConnectionString
        Catch ex As Exception
            Throw (New Exception(ex.Message, ex.InnerException))
        End Try
    End Function

    ''' <summary>
    ''' DestructorParams
    ''' </summary>
    Public Sub Dispose()
        ' Each step is attempted even if an earlier one throws. The reader is closed before the
        ' connection is closed and disposed.
        On Error Resume Next

        If Not (m_SQLCommand Is Nothing) Then m_SQLCommand.Dispose()
        If Not (m_DataSet Is Nothing) Then m_DataSet.Dispose()
        If Not (m_DataTable Is Nothing) Then m_DataTable.Dispose()
        If Not (m_DataReader Is Nothing) Then m_DataReader.Close()

        If Not (m_Connection Is Nothing) Then
            If m_Connection.State <> ConnectionState.Closed Then Call Close()
            m_Connection.Dispose()
        End If
    End Sub

#End Region

#Region "Opening and closing connection"

    ''' <summary>Opens the database connection if not open; uses Connection instance member if note overridden by parameter 1;</summary>
    ''' <returns>
    ''' always 0 </returns>
    ''' <remarks>
    ''' Throws an exception of open failure</remarks>
    Public Function Open() As Short
        Dim iErrNum As Short = 0

        If m_Connection Is Nothing Then
            Try
                m_Connection = New SqlConnection(m_ConnectionString)
                m_Connection.Open()
                ' The handler is attached only when the connection is created here. A connection
                ' given through the constructor or the Connection property does not forward
                ' InfoMessage through SendInfoMessage.
                AddHandler m_Connection.InfoMessage, AddressOf SendInfoMessage
            Catch ex As Exception
                ' Like the other wrappers in this class, this rethrows a plain Exception with the
                ' original message and inner exception. The original exception type is not
                ' preserved for callers.
                Throw (New Exception(ex.Message, ex.InnerException))
            End Try
        Else
            ' An already open connection is closed and reopened, so Open never leaves it in its
            ' earlier state.
            If m_Connection.State <> ConnectionState.Closed Then
                Try
                    'Close the connection if it is open.
                    m_Connection.Close()
                    'Open the connection
                    m_Connection.Open()
                Catch ex As Exception
                    Throw (New Exception(ex.Message, ex.InnerException))
                End Try
            Else
                Try
                    m_Connection.Open()
                Catch ex As Exception
                    Throw (New Exception(ex.Message, ex.InnerException))
                End Try
            End If
        End If

        ' Every failure throws, so the result is always 0.
        Return iErrNum
    End Function

    ''' <summary>Opens database connection using the specified connection string</summary>
    ''' <param name="sConnectionString">The connection string to connect to the database.</param>
    ''' <returns>
    ''' always 0 </returns>
    ''' <remarks>
    ''' Throws an exception of open failure</remarks>
    Public Function Open(ByVal sConnectionString As String) As Short
        Try
            m_ConnectionString = sConnectionString
            ' A connection that already exists takes the new string too, else Open would reopen it
            ' on the old one.
            If m_Connection IsNot Nothing Then m_Connection.Close() : m_Connection.ConnectionString = sConnectionString
            Return Open()
        Catch ex As Exception
            Throw (New Exception(ex.Message, ex.InnerException))
        End Try
    End Function

    Public Function Open(ByVal sDataSource As String, ByVal sInitCatalog As String, _
                         ByVal sUserID As String, ByVal sPwd As String) As Short
        Try
            Return Open(GenerateConnectionString(sDataSource, sInitCatalog, _
                                                 sUserID, sPwd))
        Catch ex As Exception
            Throw (New Exception(ex.Message, ex.InnerException))
        End Try
    End Function

    ''' <summary>Closes the current connection. Every call to Open must be followed by a call to Close.</summary>
    Public Sub Close()
        Try
            ' Requires a connection created by Open or supplied by the caller. With m_Connection
            ' still Nothing this throws.
            m_Connection.Close()
        Catch ex As Exception
            Throw (New Exception(ex.Message, ex.InnerException))
        End Try
    End Sub

    Private Sub SendInfoMessage(ByVal sender As Object, ByVal e As SqlInfoMessageEventArgs)
        Try
            RaiseEvent InfoMessage(sender, e)
        Catch ex As Exception
            ' Exceptions thrown by subscribers go to ErrorLog, so a failing handler does not
            ' interrupt the command that produced the message.
            Call ErrorLog(ex)
        End Try
    End Sub

#End Region

#Region "Queries"

    ''' <summary>Execute a query that does not generate an output (INSERT/DELETE/UPDATE)</summary>
    ''' <param name="sQueryString">String containing the query</param>
    ''' <param name="sConnectionString">String containing the database connection, if ConnectionString is not already set</param>
    ''' <returns>
    ''' Boolean - success or failure</returns>
    Public Function ExecuteNonQuery(Optional ByVal sQueryString As String = "", _
                                Optional ByVal sConnectionString As String = "") As Boolean

        Dim bSuccess As Boolean = False

        'Perform common setup actions
        If SetUpForDataAccess(sQueryString, sConnectionString) Then

            'Perform the query 
            Dim cmd As New SqlCommand(m_QueryString, m_Connection)
            cmd.CommandTimeout = m_TimeOut
            ' Attaches the pending transaction from BeginTrans, because SqlClient rejects commands
            ' on a connection that has an active transaction unless they are enlisted in it.
            If Not m_SqlTrans Is Nothing Then cmd.Transaction = m_SqlTrans
            Try
                cmd.CommandType = CommandType.Text
                cmd.ExecuteNonQuery()
                bSuccess = True
            Catch ex As Exception
                Throw (New Exception(ex.Message, ex.InnerException))
            Finally
                ' Written in Finally, so Log shows the failing statement as well as successful
                ' ones.
                m_log = CreateLog(cmd)
                cmd.Dispose()
                'Perform common clean-up actions
                CleanUpAfterDataAccess(sQueryString, sConnectionString)
            End Try
        End If
        Return bSuccess
    End Function

    ''' <summary>Execute a query and return the result as a DataSet</summary>
    ''' <param name="sQueryString">String containing the query</param>
    ''' <param name="sConnectionString">String containing the database connection, if ConnectionString is not already set</param>
    ''' <returns>       
    ''' DataSet or NULL if the query fails</returns>
    Public Function GetDataSet(Optional ByVal sQueryString As String = "", _
                               Optional ByVal sConnectionString As String = "") As DataSet

        Dim ds As DataSet
        Try
            ds = New DataSet

            'Perform common setup actions
            If SetUpForDataAccess(sQueryString, sConnectionString) Then
                Dim cmd As New SqlCommand(m_QueryString, m_Connection)
                cmd.CommandTimeout = m_TimeOut
                If Not m_SqlTrans Is Nothing Then cmd.Transaction = m_SqlTrans
                Dim da As New SqlDataAdapter(cmd)

                'Execute query
                If ValidQuery(m_QueryString) Then
                    Try
                        da.Fill(ds)
                        m_DataSet = ds
                    Catch ex As Exception
                        Throw (New Exception(ex.Message, ex.InnerException))
                    End Try
                End If
                'release resources

                GetDataSet = ds

                da.Dispose()
                ds.Dispose()
                m_log = CreateLog(cmd)

                'Perform common clean-up actions
                CleanUpAfterDataAccess(sQueryString, sConnectionString)
            Else
                Return Nothing
            End If
        Catch ex As Exception
            If sConnectionString <> "" AndAlso m_Connection IsNot Nothing Then m_Connection.Close()
            Throw (New Exception(ex.Message, ex.InnerException))
        End Try
    End Function

    ''' <summary>Execute a query and return the result as a DataTable</summary>
    ''' <param name="sQueryString">String containing the query</param>
    ''' <param name="sConnectionString">String containing the database connection, if ConnectionString is not already set</param>
    ''' <returns>
    ''' DataTable or NULL if the query fails</returns>
    Public Function GetDataTable(Optional ByVal sQueryString As String = "", Optional ByVal sConnectionString As String = "") As DataTable

        Dim dt As DataTable
        Try
            dt = New DataTable
            'Perform common setup actions
            If SetUpForDataAccess(sQueryString, sConnectionString) Then
                Dim cmd As New SqlCommand(m_QueryString, m_Connection)
                cmd.CommandTimeout = m_TimeOut
                If Not m_SqlTrans Is Nothing Then cmd.Transaction = m_SqlTrans
                Dim da As New SqlDataAdapter(cmd)

                'Execute query
                If ValidQuery(m_QueryString) Then
                    Try
                        da.Fill(dt)
                        m_DataTable = dt
                    Catch ex As Exception
                        Throw (New Exception(ex.Message, ex.InnerException))
                    End Try
                End If
                'release resources

                GetDataTable = dt

                da.Dispose()
                dt.Dispose()
                m_log = CreateLog(cmd)

                'Perform common clean-up actions
                CleanUpAfterDataAccess(sQueryString, sConnectionString)
            Else
                Return Nothing
            End If
        Catch ex As Exception
            If sConnectionString <> "" AndAlso m_Connection IsNot Nothing Then m_Connection.Close()
            Throw (New Exception(ex.Message, ex.InnerException))
        End Try
    End Function

    Public Function GetDataReader(Optional ByVal sQueryString As String = "", _
                               Optional ByVal sConnectionString As String = "") As SqlDataReader

        Dim rdr As SqlDataReader
        Try

            rdr = Nothing
            'Perform common setup actions
            If SetUpForDataAccess(sQueryString, sConnectionString) Then
                Dim cmd As New SqlCommand(m_QueryString, m_Connection)
                cmd.CommandTimeout = m_TimeOut
                If Not m_SqlTrans Is Nothing Then cmd.Transaction = m_SqlTrans
                'Execute query
                If ValidQuery(m_QueryString) Then
                    Try
                        ' The reader is also kept in m_DataReader so that Dispose can close it if
                        ' the caller does not.
                        rdr = cmd.ExecuteReader(If(sConnectionString <> "", CommandBehavior.CloseConnection, CommandBehavior.Default))
                        m_DataReader = rdr
                    Catch ex As Exception
                        Throw (New Exception(ex.Message, ex.InnerException))
                    End Try
                End If
                'release resources

                GetDataReader = rdr

                cmd.Dispose()
                m_log = CreateLog(cmd)

                'Perform common clean-up actions
                ' A connection opened from sConnectionString is closed when the reader is closed.
                CleanUpAfterDataAccess(sQueryString, "")
            Else
                Return Nothing
            End If
        Catch ex As Exception
            If sConnectionString <> "" AndAlso m_Connection IsNot Nothing Then m_Connection.Close()
            Throw (New Exception(ex.Message, ex.InnerException))
        End Try
    End Function

    ''' <summary>Execute a query that returns a single value</summary>
    ''' <param name="sQueryString">String containing the query</param>
    ''' <param name="sConnectionString">String containing the database connection, if ConnectionString is not already set</param>
    ''' <returns>Object representing the field retrieved</returns>
    Public Function ExecuteScalarQuery(Optional ByVal sQueryString As String = "", _
                                   Optional ByVal sConnectionString As String = "") As Object

        Dim objValue As Object

        Try
            objValue = Nothing
            'Perform common setup actions
            If SetUpForDataAccess(sQueryString, sConnectionString) Then
                Dim cmd As New SqlCommand(m_QueryString, m_Connection)
                cmd.CommandTimeout = m_TimeOut
                If Not m_SqlTrans Is Nothing Then cmd.Transaction = m_SqlTrans
                'Execute query
                If ValidQuery(m_QueryString) Then
                    Try
                        cmd.CommandType = CommandType.Text
                        ' ExecuteScalar returns the first column of the first row. It returns
                        ' Nothing when there are no rows and DBNull when that value is NULL.
                        objValue = cmd.ExecuteScalar
                    Catch ex As Exception
                        Throw (New Exception(ex.Message, ex.InnerException))
                    End Try
                End If
                'release resources
                ExecuteScalarQuery = objValue
                objValue = Nothing
                cmd.Dispose()
                m_log = CreateLog(cmd)

                'Perform common clean-up actions
                CleanUpAfterDataAccess(sQueryString, sConnectionString)
            Else
                Return Nothing
            End If
        Catch ex As Exception
            If sConnectionString <> "" AndAlso m_Connection IsNot Nothing Then m_Connection.Close()
            Throw (New Exception(ex.Message, ex.InnerException))
        End Try
    End Function

    ''' <summary>Counts the number of records returned by a SELECT query</summary>
    ''' <param name="sQueryString">String containing the query</param>
    ''' <param name="sConnectionString">String containing the database connection, if ConnectionString is not already set</param>
    ''' <returns>Long integer indicating the number of records</returns>
    Public Function GetRecordCount(Optional ByVal sQueryString As String = "", _
                                   Optional ByVal sConnectionString As String = "") As Long

        Dim Reader As SqlDataReader

        Try
            Reader = GetDataReader(sQueryString, sConnectionString)
            ' The rows are counted by reading them, since RecordsAffected is -1 for SELECT.
            Dim lCount As Long = 0
            While Reader.Read()
                lCount += 1
            End While
            Reader.Close()
            GetRecordCount = lCount
        Catch ex As Exception
            Throw (New Exception(ex.Message, ex.InnerException))
        End Try
    End Function

#End Region

#Region "Stored Procedures"

    ''' <summary>Executes the current SQL command tied to the object</summary>
    ''' <param name="sConnectionString">Connection string</param>
    ''' <returns>Returns parameter as defined in previous call to AddParameterToSQLCommand</returns>
    ''' <remarks>OutputValue must be defined to hold data.  Otherwise, no data will be returned; 
    ''' Use this function only when you define the SQL command using BuildNewSqlCommand()</remarks>
    Public Function ExecuteStoredProcedure(Optional ByVal sConnectionString As String = "", _
                                           Optional ByRef OutputValue As Object = Nothing) As Boolean
        Dim bRetVal As Boolean
        Try
            With m_SQLCommand
                ' A command run on a connection with an open transaction must carry that
                ' transaction, or SqlClient refuses to execute it.
                If Not m_SqlTrans Is Nothing Then .Transaction = m_SqlTrans

                ' A non-empty connection string opens the connection here and closes it again in
                ' the cleanup. An empty one requires the caller to have opened the connection
                ' already.
                If sConnectionString <> "" Then Call Open(sConnectionString)
                .Connection = m_Connection

                ' The flag is copied onto the connection on every call, so the property value at
                ' call time decides. When it is on, SqlClient reports low-severity server errors
                ' through InfoMessage instead of throwing them.
                m_Connection.FireInfoMessageEventOnUserErrors = m_bFireInfoMessageEventOnUserErrors
                ' Only connect event to InfoMsg if firing is enabled.
                If m_bFireInfoMessageEventOnUserErrors Then
                    AddHandler m_Connection.InfoMessage, AddressOf InfoMsg
                End If

                ' ExecuteNonQuery returns a row count, and storing it in a Boolean turns any
                ' nonzero count into True. For example, 0 rows gives False, 3 rows gives True, and
                ' -1 (returned when NOCOUNT is on) gives True.
                bRetVal = .ExecuteNonQuery

                ' The output value is read only when the caller passes a non-Nothing OutputValue,
                ' and it is looked up by the name of the last Output parameter added. It must be
                ' read before CleanUpAfterDataAccess, because that clears the parameter
                ' collection.
                If Not OutputValue Is Nothing Then OutputValue = .Parameters(m_OutputParameterName).Value

                'Make sure to disconnect the Event again!
                If m_bFireInfoMessageEventOnUserErrors Then
                    ' The handler is detached after each run so that repeated calls do not stack
                    ' handlers and raise each message several times.
                    RemoveHandler m_Connection.InfoMessage, AddressOf InfoMsg
                End If

                m_log = CreateLog()
                Call CleanUpAfterDataAccess(sConnectionString)

            End With
            Return bRetVal
        Catch ex As Exception
            If m_Connection IsNot Nothing Then
                RemoveHandler m_Connection.InfoMessage, AddressOf InfoMsg
                If sConnectionString <> "" Then m_Connection.Close()
            End If
            Throw (New Exception(ex.Message, ex.InnerException))
        End Try
    End Function

    ''' <summary>Executes the current SQL command tied to the object and returns the result as a DataSet</summary>
    ''' <param name="sConnectionString">Connection string</param>
    ''' <returns>DataSet</returns>
    ''' <remarks>Use this function only when the SQL command returns a row set</remarks>
    Public Function GetDataSetFromSP(Optional ByVal sConnectionString As String = "") As DataSet
        Dim oDa As SqlDataAdapter
        Dim oDs As DataSet

        If sConnectionString <> "" Then Call Open(sConnectionString)
        m_SQLCommand.Connection = m_Connection

        oDa = New SqlDataAdapter(m_SQLCommand)
        oDs = New DataSet
        Try
            oDa.Fill(oDs)
            m_DataSet = oDs
        Catch ex As Exception
            Throw (New Exception(ex.Message, ex.InnerException))
        Finally
            GetDataSetFromSP = oDs
            oDa.Dispose()
            oDs.Dispose()
            m_log = CreateLog()
            Call CleanUpAfterDataAccess(sConnectionString)
        End Try
    End Function

    ''' <summary>Executes the current SQL command tied to the object and returns the result as a DataTable</summary>
    ''' <param name="sConnectionString">Connection string</param>
    ''' <returns>DataTable</returns>
    ''' <remarks>Use this function only when the SQL command returns a row set</remarks>
    Public Function GetDataTableFromSP(Optional ByVal sConnectionString As String = "") As DataTable
        Dim da As SqlDataAdapter
        Dim oDt As DataTable

        If sConnectionString <> "" Then Call Open(sConnectionString)
        m_SQLCommand.Connection = m_Connection

        m_Connection.FireInfoMessageEventOnUserErrors = m_bFireInfoMessageEventOnUserErrors
        ' Only connect event to InfoMsg if firing is enabled.
        If m_bFireInfoMessageEventOnUserErrors Then
            AddHandler m_Connection.InfoMessage, AddressOf InfoMsg
        End If

        da = New SqlDataAdapter(m_SQLCommand)
        oDt = New DataTable
        Try
            da.Fill(oDt)
            m_DataTable = oDt
        Catch ex As Exception
            Throw (New Exception(ex.Message, ex.InnerException))
        Finally
            GetDataTableFromSP = oDt
            da.Dispose()
            oDt.Dispose()
            m_log = CreateLog()
            If m_bFireInfoMessageEventOnUserErrors Then RemoveHandler m_Connection.InfoMessage, AddressOf InfoMsg
            Call CleanUpAfterDataAccess(sConnectionString)
        End Try
    End Function
    ''' <summary>executes current sp and returns a sqldatareadexr object
    ''' </summary>
    Public Function GetDataReaderFromSP(Optional ByVal sConnectionString As String = "") As SqlDataReader
        Try
            If sConnectionString <> "" Then Call Open(sConnectionString)
            m_SQLCommand.Connection = m_Connection
            ' The reader is returned with its connection still open and no cleanup is run. The
            ' caller closes the reader, and the command text and parameters remain in place until
            ' then.
            Return m_SQLCommand.ExecuteReader
        Catch ex As Exception
            Throw (New Exception(ex.Message, ex.InnerException))
        Finally
            ' Runs in Finally so that Log also records a command whose execution threw.
            m_log = CreateLog()
        End Try
    End Function

    ''' <summary>Builds a new SQL command object to be tied to the object</summary>
    ''' <param name="StoredProcedureName">Name of the stored procedure</param>
    ''' <remarks>Call this before executing any stored procedure; after creating the SQL command,
    ''' add parameters to it using AddParameterToSQLCommand method</remarks>
    Public Sub BuildNewSQLCommand(ByVal StoredProcedureName As String)
        Try
            m_OutputParameterName = ""
            If m_SQLCommand Is Nothing Then
                m_SQLCommand = New SqlCommand
            Else : m_SQLCommand.Cancel()
            End If
            With m_SQLCommand
                .CommandText = StoredProcedureName
                .CommandType = CommandType.StoredProcedure
                .Parameters.Clear()
                .CommandTimeout = m_TimeOut
                ' GetDataSetFromSP and GetDataTableFromSP do not set the transaction themselves,
                ' so BeginTrans has to come before this call for them to run inside it.
                .Transaction = m_SqlTrans
            End With
        Catch ex As Exception
            Throw (New Exception(ex.Message, ex.InnerException))
        End Try

    End Sub

    ''' <summary>Adds a parameter to the SQL Command tied to the object</summary>
    ''' <param name="DataType">Data type of the parameter (enumerated)</param>
    ''' <param name="sParameterName">Parameter name (if it starts without the @, the @ will be inserted automatically</param>
    ''' <param name="ParameterValue">Value of the parameter: any Visual Basic data type that can be converted to the specified data type.</param>
    ''' <param name="ParameterDirection">Parameter direction (input [default], output, input/output</param>
    ''' <remarks>Call this after creating a new SQL command using BuildNewSQLCommand method, but before 
    ''' calling ExecuteStoredProcedure or GetDataSetFromSP / GetDataTableFromSP</remarks>
    Public Sub AddParameterToSQLCommand(ByVal DataType As SqlDbType, _
                                        ByVal sParameterName As String, _
                                        ByVal ParameterValue As Object, _
                                        Optional ByVal ParameterDirection As ParameterDirection = ParameterDirection.Input)
        ' Requires BuildNewSQLCommand to have run first, since that is where m_SQLCommand is
        ' created.
        Dim p As SqlParameter
        ' Adds the prefix when it is missing, so "id" becomes "@id" while "@id" is kept as is.
        If Left(Trim(sParameterName), 1) <> "@" Then sParameterName = "@" & sParameterName
        p = New SqlParameter(sParameterName, DataType)
        With p
            .Value = ParameterValue
            .Direction = ParameterDirection
        End With
        ' Only the most recently added Output parameter is remembered. InputOutput parameters are
        ' not recorded here.
        If ParameterDirection = ParameterDirection.Output Then m_OutputParameterName = p.ParameterName
        m_SQLCommand.Parameters.Add(p)
    End Sub

    ''' <summary>
    ''' Attached only for the duration of a stored-procedure run, and only when
    ''' FireInfoMessageEventOnUserErrors is on.
    ''' </summary>
    Private Sub InfoMsg(ByVal sender As Object, ByVal e As SqlInfoMessageEventArgs)
        RaiseEvent InfoMessage(sender, e)
    End Sub

#End Region

#Region "Bulkload"
    ''' <summary>Executes the bulkload command. bulkload data file into a table.</summary>
    ''' <param name="sDBName">database to populate</param>
    ''' <param name="sTableName">table to populate</param>
    ''' <param name="sFile">File contains the data to load</param>
    ''' <param name="sFieldTerminator">Field Terminator name</param>
    ''' <param name="sRowTerminator">Row Terminator name</param>
    ''' <param name="sConnectionString">Connection string</param>
    ''' <returns>Returns True or False (or error message)</returns>
    Public Function BulkInsert(ByVal sDBName As String, ByVal sTableName As String, ByVal sFile As String, _
                               ByVal sFieldTerminator As String, ByVal sRowTerminator As String, _
                               Optional ByVal sConnectionString As String = "") As Boolean

        Dim sSQL As String
        Try
            sSQL = "BULK INSERT "
            ' Closing brackets inside identifiers are doubled and the schema is always dbo. For
            ' example, table "a]b" in database "Sales" becomes "[Sales].dbo.[a]]b]".
            sSQL = sSQL & "[" & Replace(sDBName, "]", "]]") & "].dbo.[" & Replace(sTableName, "]", "]]") & "] "
            ' Single quotes inside literals are doubled, so a file named O'Neil.csv becomes
            ' 'O''Neil.csv'. BULK INSERT resolves the path on the SQL Server machine, not on the
            ' client.
            sSQL = sSQL & " FROM '" & Replace(sFile, "'", "''") & "'"
            sSQL = sSQL & " WITH (FIELDTERMINATOR='" & Replace(sFieldTerminator, "'", "''") & "', ROWTERMINATOR='" & Replace(sRowTerminator, "'", "''") & "'," + _
                    " CODEPAGE='RAW')"
            ExecuteNonQuery(sSQL, sConnectionString)
            ' Failures reach the caller as exceptions, not as a False result.
            Return True
        Catch ex As Exception
            Throw (New Exception(ex.Message, ex.InnerException))
        End Try

    End Function

    ''' <summary>Copies a data table to the database using sqlbulkcopy</summary>
    ''' <param name="dt">Table to copy</param>
    ''' <param name="sTableName">Table to copy it to</param>
    ''' <param name="sConnStr">Connection string</param>
    ''' <param name="TimeOut">Timeout value</param>
    ''' <param name="Batchsize">Size of batch for copy</param>
    ''' <returns>Returns True or False</returns>
    Public Function BulkCopy(ByVal dt As DataTable, ByVal sTableName As String, Optional ByVal sConnStr As String = "", Optional ByVal TimeOut As Integer = 300, Optional ByVal Batchsize As Integer = 500) As Boolean
        Try
            If SetUpForDataAccess("", sConnStr) Then
                ' Without ColumnMappings, SqlBulkCopy maps source columns to destination columns
                ' by position. TableLock holds a bulk update lock for the duration of the copy.
                ' When sConnStr is empty, the connection must already be open.
                Dim bc As New SqlBulkCopy(m_Connection, SqlBulkCopyOptions.TableLock, Nothing)
                bc.DestinationTableName = sTableName
                bc.BatchSize = Batchsize
                ' This uses the method's own TimeOut argument (300 seconds by default), not the
                ' instance timeout.
                bc.BulkCopyTimeout = TimeOut
                Try
                    bc.WriteToServer(dt)
                Finally
                    'Clean up after Data Access
                    Call CleanUpAfterDataAccess("", sConnStr)
                    bc.Close()
                End Try
                Return True
            End If
        Catch ex As Exception
            Throw (New Exception(ex.Message, ex.InnerException))
        End Try
        ' Reached only when SetUpForDataAccess reports failure.
        Return False
    End Function

#End Region

#Region "Transaction"

    ''' <summary>Begins transactional declarations - default transaction isolation level (read committed)</summary>
    ''' <param name="sTransName">Name of transaction</param>
    ''' <remarks>In MS SQL Server, a transaction and versioning (using ADO) cannot happen simultaneously.
    ''' Transaction should encompass the entire process (in Components located on the server) without any
    ''' UI code. </remarks>
    Public Sub BeginTrans(Optional ByVal sTransName As String = "")
        Try
            If Not m_Connection Is Nothing Then
                m_TransName = sTransName
                ' BeginTransaction needs an open connection. When m_Connection is Nothing, nothing
                ' happens and no transaction is started.
                m_SqlTrans = m_Connection.BeginTransaction(sTransName)
            End If
        Catch ex As Exception
            ' Errors are handed to ErrorLog and not rethrown, so the caller gets no exception when
            ' the transaction cannot start. The same applies to rollback; a failed commit is logged and rethrown.
            Call ErrorLog(ex)
        End Try

    End Sub

    ''' <summary>Commits a transaction</summary>
    ''' <remarks>If any errors occur, rollback the transaction.
    ''' Call Close() after committing or rolling back a transaction.</remarks>
    Public Sub CommitTrans()
        Try
            If Not m_SqlTrans Is Nothing Then
                m_SqlTrans.Commit()
            End If
        Catch ex As Exception
            Call ErrorLog(ex)
            Throw (New Exception(ex.Message, ex.InnerException))
        End Try

    End Sub

    ''' <summary>Rolls a transaction back to the original state (beginning of transaction)</summary>
    ''' <remarks>If any errors occur, rollback the transaction.
    ''' Call Close() after committing or rolling back a transaction.</remarks>
    Public Sub RollBackTrans()
        Try
            If Not m_SqlTrans Is Nothing Then
                m_SqlTrans.Rollback()
            End If
        Catch ex As Exception
            Call ErrorLog(ex)
        End Try
    End Sub

#End Region

#Region "Get Database Objects"

    ''' <summary>Function to return a list of tables in a database</summary>
    ''' <param name="sConnectionString">String containing the database connection, if ConnectionString is not already set, the ConnectionString property should already have been set before passing in the sConnectionString</param>
    ''' <returns>Returns a one column datatable with the name of the Tables</returns>
    Public Function GetTables(Optional ByVal sConnectionString As String = "") As DataTable
        Dim sQueryString As String
        ' In sysobjects the type 'U' marks user tables, while 'V', 'P' and 'TR' select views,
        ' stored procedures and triggers.
        sQueryString = "SELECT name FROM sysobjects WHERE type='U'"
        Return GetDataTable(sQueryString, sConnectionString)
    End Function

    ''' <summary>Function to return a list of Views in a database</summary>
    ''' <param name="sConnectionString">String containing the database connection, if ConnectionString is not already set, the ConnectionString property should already have been set before passing in the sConnectionString</param>
    ''' <returns>Returns a one column datatable with the name of the Views</returns>
    Public Function GetViews(Optional ByVal sConnectionString As String = "") As DataTable
        Dim sQueryString As String
        sQueryString = "SELECT name FROM sysobjects WHERE type='V'"
        Return GetDataTable(sQueryString, sConnectionString)
    End Function

    ''' <summary>Function to return a list of Stored Procedures in a database</summary>
    ''' <param name="sConnectionString">String containing the database connection, if ConnectionString is not already set, the ConnectionString property should already have been set before passing in the sConnectionString</param>
    ''' <returns>Returns a one column datatable with the name of the Stored Procedures</returns>
    Public Function GetStoredProcedures(Optional ByVal sConnectionString As String = "") As DataTable
        Dim sQueryString As String
        sQueryString = "SELECT name FROM sysobjects WHERE type='P'"
        Return GetDataTable(sQueryString, sConnectionString)
    End Function

    ''' <summary>Function to return a list of Triggers in a database</summary>
    ''' <param name="sConnectionString">String containing the database connection, if ConnectionString is not already set, the ConnectionString property should already have been set before passing in the sConnectionString</param>
    ''' <returns>Returns a one column datatable with the name of the Triggers</returns>
    Public Function GetTriggers(Optional ByVal sConnectionString As String = "") As DataTable
        Dim sQueryString As String
        sQueryString = "SELECT name FROM sysobjects WHERE type = 'TR'"
        Return GetDataTable(sQueryString, sConnectionString)
    End Function

    ''' <summary>Function to check a database connection </summary>
    ''' <param name="pConnStr">String containing the database connection that has to be checked</param>
    ''' <returns>returns True if Connection can be opened else returns false</returns>
    Public Function CheckConnection(ByVal pConnStr As String) As Boolean
        Try
            Call Open(pConnStr)
            ' The connection opened here stays open and becomes the instance's connection. Any
            ' exception during the open is reported as False.
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>Function to check for existence of a table</summary>
    ''' <param name="sTableName">String containing the name of the table to check</param>
    ''' <param name="sConnectionString">String containing the database connection, if ConnectionString is not already set, the ConnectionString property should already have been set before passing in the sConnectionString</param>
    ''' <returns>Returns Boolean value indicating whether the table exists</returns>
    Public Function TableExists(ByVal sTableName As String, _
                                Optional ByVal sConnectionString As String = "") As Boolean
        Dim sQueryString As String
        ' Compares the bare name only, so a table with that name in any schema counts as existing.
        sQueryString = "SELECT name FROM sysobjects WHERE type = 'U' AND name='" + Replace(sTableName, "'", "''") + "'"
        Return GetDataTable(sQueryString, sConnectionString).Rows.Count > 0
    End Function

    ''' <summary>Function to check for existence of a View</summary>
    ''' <param name="sViewName">String containing the name of the View to check</param>
    ''' <param name="sConnectionString">String containing the database connection, if ConnectionString is not already set, the ConnectionString property should already have been set before passing in the sConnectionString</param>
    ''' <returns>Returns Boolean value indicating whether the View exists</returns>
    Public Function ViewExists(ByVal sViewName As String, _
                               Optional ByVal sConnectionString As String = "") As Boolean
        Dim sQueryString As String
        sQueryString = "SELECT name FROM sysobjects WHERE type = 'V' AND name='" + Replace(sViewName, "'", "''") + "'"
        Return GetDataTable(sQueryString, sConnectionString).Rows.Count > 0
    End Function

    ''' <summary>Function to check for existence of a Stored Procedure</summary>
    ''' <param name="sStoredProcedureName">String containing the name of the Stored Procedure to check</param>
    ''' <param name="sConnectionString">String containing the database connection, if ConnectionString is not already set, the ConnectionString property should already have been set before passing in the sConnectionString</param>
    ''' <returns>Returns Boolean value indicating whether the Stored Procedure exists</returns>
    Public Function StoredProcedureExists(ByVal sStoredProcedureName As String, _
                               Optional ByVal sConnectionString As String = "") As Boolean
        Dim sQueryString As String
        sQueryString = "SELECT name FROM sysobjects WHERE type = 'P' AND name='" + Replace(sStoredProcedureName, "'", "''") + "'"
        Return GetDataTable(sQueryString, sConnectionString).Rows.Count > 0
    End Function

    ''' <summary>Function to check for existence of a Trigger</summary>
    ''' <param name="sTriggerName">String containing the name of the Trigger to check</param>
    ''' <param name="sConnectionString">String containing the database connection, if ConnectionString is not already set, the ConnectionString property should already have been set before passing in the sConnectionString</param>
    ''' <returns>Returns Boolean value indicating whether the Trigger exists</returns>
    Public Function TriggerExists(ByVal sTriggerName As String, _
                               Optional ByVal sConnectionString As String = "") As Boolean
        Dim sQueryString As String
        sQueryString = "SELECT name FROM sysobjects WHERE type = 'TR' AND name='" + Replace(sTriggerName, "'", "''") + "'"
        Return GetDataTable(sQueryString, sConnectionString).Rows.Count > 0
    End Function

    ''' <summary>Function to check for existence of a column</summary>
    ''' <param name="sTableName">String containing the name of the Table in which the column is to be checked</param>
    ''' <param name="sColumnName">String containing the name of the column to check</param>
    ''' <param name="sConnectionString">String containing the database connection, if ConnectionString is not already set, the ConnectionString property should already have been set before passing in the sConnectionString</param>
    ''' <returns>Returns Boolean value indicating whether the Column exists in a table</returns>
    Public Function ColumnExists(ByVal sTableName As String, ByVal sColumnName As String, _
                                 Optional ByVal sConnectionString As String = "") As Boolean
        Dim sQueryString As String
        ' COL_LENGTH returns NULL when the table or column does not exist, and COALESCE turns that
        ' into 0. An existing nvarchar(50) column returns 100 bytes. The table name may be
        ' schema-qualified, for example "dbo.Orders".
        sQueryString = "SELECT COALESCE(COL_LENGTH('" & Replace(sTableName, "'", "''") & "', '" & Replace(sColumnName, "'", "''") + "'),0)"
        Dim dtResult As DataTable = GetDataTable(sQueryString, sConnectionString)
        Return dtResult.Rows.Count > 0 AndAlso CLng(dtResult.Rows(0)(0)) > 0
    End Function

#End Region

#End Region

#Region "Private Methods"

    ''' <summary>Common setup actions for data access</summary>
    ''' <param name="sQueryString">String containing the query</param>
    ''' <param name="sConnectionString">String containing the database connection</param>
    ''' <returns>
    ''' Boolean - success or failure</returns>
    ''' <remarks>If the Boolean returned is False, this indicates that the setup attempt was unsuccessful</remarks>
    Private Function SetUpForDataAccess(ByVal sQueryString As String, ByVal sConnectionString As String) As Boolean

        'Set the flag to success so it won't erroneously trigger processing and assume it failed
        Dim bSuccess As Boolean

        bSuccess = True

        ' set the query string and open the connection
        If sQueryString <> "" Then
            m_QueryString = sQueryString
        End If

        If sConnectionString <> "" Then
            ' Open either returns 0 or throws, so a failed open surfaces as an exception and not
            ' as False.
            bSuccess = (Open(sConnectionString) = 0)
        End If

        Return bSuccess

    End Function

    ''' <summary>Common clean-up actions for data access</summary>
    ''' <param name="sQueryString">String containing the query</param>
    ''' <param name="sConnectionString">String containing the database connection</param>
    Private Sub CleanUpAfterDataAccess(ByVal sQueryString As String, ByVal sConnectionString As String)

        'Adjust connection properties
        If sQueryString <> "" Then
            ' Only a query passed in for this call is cleared, so a QueryString set through the
            ' property survives for later calls.
            m_QueryString = ""
            ' don't close connection here, wait til next time Open is called
        End If

        If sConnectionString <> "" Then
            ' The connection is closed only when this call opened it from a connection string.
            ' Otherwise it stays as the caller left it.
            Call Close()
        End If

    End Sub

    ''' <summary>Common clean-up actions for data access (variation)</summary>
    ''' <param name="sConnectionString">String containing the database connection</param>
    Private Sub CleanUpAfterDataAccess(ByVal sConnectionString As String)
        ' close the connection and reset the command
        If sConnectionString <> "" Then
            Call Close()
        End If
        ' The stored-procedure command is emptied after every run, so BuildNewSQLCommand and the
        ' parameters must be set up again before the next execution.
        m_SQLCommand.CommandText = ""
        m_SQLCommand.Parameters.Clear()
    End Sub

    ''' <summary>In some of these objects, we will only allow changes to occur through stored procedures.
    ''' This facilitates it.</summary>
    ''' <param name="QueryString">String containing the query</param>
    ''' <returns>
    ''' Boolean - success or failure</returns>
    Private Function ValidQuery(ByVal QueryString As String) As Boolean
        ' The check is a case-insensitive substring search for INSERT, UPDATE or DELETE followed
        ' by a space, anywhere in the text. This includes string literals and identifiers, so
        ' "SELECT * FROM t WHERE note='delete me'" is rejected as well. A match throws instead of
        ' returning False. Write statements therefore have to go through ExecuteNonQuery, which
        ' does not call this check.
        If InStr(UCase(QueryString), "INSERT ") = 0 And _
            InStr(UCase(QueryString), "UPDATE ") = 0 And _
            InStr(UCase(QueryString), "DELETE ") = 0 Then
            ValidQuery = True
        Else
            ValidQuery = False
            Throw New Exception("Insert, Update and Delete queries are not allowed")

        End If
    End Function

    Public Function CreateLog(Optional cmd As SqlCommand = Nothing) As String
        Dim s As New StringBuilder()
        Try
            If m_GenLog Then
                ' With no argument the stored-procedure command is logged, which is why the
                ' stored-procedure methods call CreateLog() without a command.
                If cmd Is Nothing Then cmd = m_SQLCommand
                If cmd IsNot Nothing Then
                    s.Append(cmd.CommandText).Append(" ")
                    If (cmd.Parameters IsNot Nothing AndAlso cmd.Parameters.Count > 0) Then
                        For Each p As SqlParameter In cmd.Parameters
                            s.Append(p.ParameterName).Append("='").Append(p.Value).Append("', ")
                        Next
                    End If
                End If
            End If

        Catch ex As Exception
            ' Logging problems go to ErrorLog and never fail the data call that asked for the log.
            Call ErrorLog(ex)
        End Try
        Dim ctext As String = s.ToString()
        ' Drops the separator left after the last parameter. For command "usp_Get" with @id=5 the
        ' log becomes "usp_Get @id='5'". With no parameters the trailing space after the command
        ' text stays, and with GenerateLog off the result is "".
        If ctext.EndsWith(", ") Then ctext = ctext.Substring(0, ctext.Length - 2)
        Return ctext
    End Function
#End Region

End Class
