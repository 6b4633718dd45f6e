''' <summary>
''' What the login form reads and sets around it: the product shown in its title, the connection
''' string and stored procedure that check a login against the database, and the login id and
''' encrypted password of the last login.
''' </summary>
Public Module mdlAuthentication
    Public g_sProductName As String = Application.ProductName
    Public g_sProductVersion As String = Application.ProductVersion
    ''' <summary>
    ''' Connection string of the user database; while it is empty the form checks no login there.
    ''' </summary>
    Public g_sAuthConn As String = ""
    ''' <summary>
    ''' Stored procedure that checks @LoginId and @Password (and @ServerType for a server user).
    ''' </summary>
    Public g_sAuthProc As String = ""
    Public g_sLoginID As String = ""
    Public g_sEncPwd As String = ""

    ''' <summary>
    ''' Who logs in: a client user, or a server's user (the check then also passes @ServerType).
    ''' </summary>
    Public Enum eUserType
        Client = 0
        Server = 1
    End Enum

    ''' <summary>
    ''' The check's StatusCd column: anything but AllowLogin comes with remarks to show.
    ''' </summary>
    Public Enum eLoginStatus
        AllowLogin = 0
    End Enum

    ''' <summary>
    ''' The check's Action2Perform column: nothing more to do, a password change first, or refused.
    ''' </summary>
    Public Enum eLoginResult
        Success = 0
        ChgPwd = 1
        Failure = 2
    End Enum

    Public Structure LoginAuth
        Dim LoginStatus As eLoginStatus
        Dim LoginResult As eLoginResult
    End Structure
End Module
