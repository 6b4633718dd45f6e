Imports System.Data.SqlClient
''' <summary>
''' Wraps the user tables (accounts, bans, active sessions, login log and password policy) behind
''' methods that each build a SQL Server statement by concatenation and pass it, with sConnStr, to
''' the clsADO instance. Text values go through SqlStr, and the one caller-supplied column name goes
''' through SqlName, before being embedded.
''' </summary>
Public Class clsLogin

    ''' <summary>
    ''' ANSI Win32 call: lpBuffer receives the name, and nSize goes in as the buffer length and
    ''' comes back as the number of characters written.
    ''' </summary>
    Private Declare Function GetComputerName Lib "kernel32" Alias "GetComputerNameA" (ByVal lpBuffer As String, ByRef nSize As Int32) As Int32
    <VBFixedString(15)> Private BUFFER As String
    Private sConnStr As String
    ''' <summary>
    ''' Created in the constructor; every query in the class runs through this object.
    ''' </summary>
    Private objADO As clsADO

    ''' <summary>
    ''' Set by AddActiveUser to the same moment it writes into the three tables.
    ''' </summary>
    Private dLoginTime As Date

    Private Const TBL_USERS As String = "Users"
    Private Const TBL_BANNEDUSERS As String = "UsersBanned"
    Private Const TBL_ACTIVEUSERS As String = "UsersActive"
    Private Const TBL_USERLOGINLOG As String = "UserLoginLog"
    Private Const TBL_PWDPOLICY As String = "PasswordPolicies"

    Public Sub New()
        objADO = New clsADO()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a '...' literal, e.g. O'Neil becomes
    ''' O''Neil.
    ''' </summary>
    Private Function SqlStr(ByVal sValue As String) As String
        Return Replace(sValue, "'", "''")
    End Function

    ''' <summary>
    ''' Bracket-quotes an identifier and doubles any closing bracket, so a]b becomes [a]]b].
    ''' </summary>
    Private Function SqlName(ByVal sName As String) As String
        Return "[" & Replace(sName, "]", "]]") & "]"
    End Function

    'Returns: 
    '   0= User id and password match.
    '   1= User id does not exist.
    '   2= User id and password do not match.
    '   3= Failure due to any reason
    Public Function ConfirmUserPwd(ByVal sUserID As String, ByVal sPassword As String) As Int16
        Dim Dr As SqlDataReader
        Dim sql As String
        ' NOLOCK lets the read go ahead without waiting on locks held by other writers.
        sql = "SELECT password FROM " & TBL_USERS & " WITH (NOLOCK) WHERE userid='" & SqlStr(sUserID) & "'"
        Dr = objADO.GetDataReader(sql, sConnStr)
        ' A Nothing reader means the query could not be run, which is reported as code 3.
        If Dr Is Nothing Then
            Return 3
        End If
        If Not Dr.HasRows Then
            Return 1
        Else
            ' Only the first row is examined if several rows share the user id.
            Dr.Read()
            ' The stored value is trimmed but the supplied password is not, so trailing spaces in
            ' the stored data do not cause a mismatch.
            If Trim(Dr.Item("password").ToString) = sPassword Then
                Return 0
            Else
                Return 2
            End If
        End If
    End Function

    'Returns: 
    '   0= User name and id pair found.
    '   1= User name does not exist.
    '   2= User name found but id is different.
    '   3= Failure due to any reason
    Public Function ConfirmUserID(ByVal sUserName As String, _
            ByVal sUserID As String) As Int16
        Dim Dr As SqlDataReader
        Dim sql As String
        ' Looks the user up by name and compares the first matching row's trimmed userid with
        ' sUserID.
        sql = "SELECT userid FROM " & TBL_USERS & " WHERE username='" & SqlStr(sUserName) & "'"
        Dr = objADO.GetDataReader(sql, sConnStr)
        If Dr Is Nothing Then
            Return 3
        End If
        If Not Dr.HasRows Then
            Return 1
        Else
            Dr.Read()
            If Trim(Dr.Item("userid").ToString) = sUserID Then
                Return 0
            Else
                Return 2
            End If
        End If
    End Function


    Public Function UserIDTaken(ByVal sUserID As String) As Boolean
        Dim sql As String
        Dim iCnt As Int64

        sql = "SELECT count(*) FROM " & TBL_USERS & " WHERE userid='" & SqlStr(sUserID) & "'"
        ' A count above zero means at least one row holds this id; this method does not make ids
        ' unique.
        iCnt = CLng(objADO.ExecuteScalarQuery(sql, sConnStr))
        Return iCnt > 0
    End Function

    Public Function UserIDBanned(ByVal sUserID As String) As Boolean
        Dim sql As String
        Dim iCnt As Int64
        ' Same count test as UserIDTaken, run against the banned-users table.
        sql = "SELECT count(*) FROM " & TBL_BANNEDUSERS & " WHERE userid='" & SqlStr(sUserID) & "'"
        iCnt = CLng(objADO.ExecuteScalarQuery(sql, sConnStr))
        Return iCnt > 0
    End Function

    'sEmail = "" when address is invalid

    Public Function AddNewUser(ByVal sUserID As String, _
     ByVal sUserName As String, _
         ByVal sPassword As String, _
                Optional ByVal sEmail As String = "", _
    Optional ByVal nUserLevel As Int16 = 0) As Boolean
        Dim sql As String
        Dim res As Boolean

        ' createdon is stamped by the server's getdate(); nUserLevel is numeric, so it is
        ' concatenated without quotes.
        sql = "INSERT INTO " & TBL_USERS & " (userid, username, password, email, userlevel, createdon) " & _
              "VALUES ('" & SqlStr(sUserID) & "','" & SqlStr(sUserName) & "','" & SqlStr(sPassword) & "','" & _
                SqlStr(sEmail) & "'," & nUserLevel & ",getdate())"

        ' The Boolean from ExecuteNonQuery is returned as is.
        res = objADO.ExecuteNonQuery(sql, sConnStr)
        Return res
    End Function

    'sEmail = "" when address is invalid
    Public Function UpdateUser(ByVal sUserID As String, _
        ByVal sUserName As String, _
             ByVal sPassword As String, _
                  Optional ByVal sEmail As String = "", _
    Optional ByVal nUserLevel As Int16 = 0) As Boolean
        Dim sql As String
        Dim res As Boolean

        ' Every column is overwritten, so a call without sEmail or nUserLevel resets them to ""
        ' and 0.
        sql = "UPDATE " & TBL_USERS & _
                    " SET username='" & SqlStr(sUserName) & _
                        "', password='" & SqlStr(sPassword) & _
                            "', email='" & SqlStr(sEmail) & _
                                "', userlevel=" & nUserLevel & _
                                    " WHERE userid='" & SqlStr(sUserID) & "'"
        res = objADO.ExecuteNonQuery(sql, sConnStr)
        Return res
    End Function

    Public Function UpdateUserField(ByVal sUserID As String, _
                             ByVal sField As String, _
                                  ByVal vValue As Object) As Boolean
        Dim sql As String
        Dim res As Boolean

        ' The value is always written as a quoted string from vValue.ToString, so non-text columns
        ' depend on SQL Server's implicit conversion, and vValue must not be Nothing.
        sql = "UPDATE " & TBL_USERS & _
                    " SET " & SqlName(sField) & "='" & SqlStr(vValue.ToString) & _
                        "' WHERE userid='" & SqlStr(sUserID) & "'"
        res = objADO.ExecuteNonQuery(sql, sConnStr)
        Return res
    End Function

    'Returns a datatable containing a row with the requested data 
    Public Function GetUserInfo(ByVal sUserID As String) As DataTable
        Dim sql As String
        Dim dt As DataTable
        ' The returned table has every column of Users and, if the id exists, its matching rows.
        sql = "SELECT * FROM " & TBL_USERS & " WHERE userid='" & SqlStr(sUserID) & "'"
        dt = objADO.GetDataTable(sql, sConnStr)
        Return dt
    End Function


    'Returns a datatable containing a row with the requested data
    Public Function GetUserData(ByVal sUserID As String, _
                ByVal sField As String) As DataTable
        Dim sql As String
        Dim dt As DataTable

        ' Returns three columns: userid, the field name as a literal, and the field's value; for
        ' sField "email" this reads SELECT userid, 'email',[email] FROM Users WHERE userid='...'.
        sql = "SELECT userid, '" & SqlStr(sField) & "'," & SqlName(sField) & _
                       " FROM " & TBL_USERS & _
                                 " WHERE userid='" & SqlStr(sUserID) & "'"
        dt = objADO.GetDataTable(sql, sConnStr)
        Return dt
    End Function

    Public Function GetNumUsers() As Long
        Dim sql As String
        Dim result As Long

        sql = "SELECT count(*) FROM " & TBL_USERS
        ' The scalar count is converted implicitly to Long on assignment.
        result = objADO.ExecuteScalarQuery(sql, sConnStr)
        Return result
    End Function

    Public Function GetNumActiveUsers() As Long
        Dim sql As String
        Dim result As Long

        ' Counts rows in the active-users table, which AddActiveUser and RemoveActiveUser
        ' maintain.
        sql = "SELECT count(*) FROM " & TBL_ACTIVEUSERS
        result = objADO.ExecuteScalarQuery(sql, sConnStr)
        Return result
    End Function

    ''' <summary>
    ''' Records a login in three steps that share one timestamp: it stamps Users.logintime, inserts
    ''' or refreshes the user's UsersActive row, then appends a UserLoginLog row with GetCompIP. The
    ''' results of these statements are not checked, and True is always returned.
    ''' </summary>
    Public Function AddActiveUser(ByVal sUserID As String) As Boolean
        Dim sql As String
        Dim iCnt As Integer
        Dim LTime As Date = Now
        ' Day, abbreviated month and four-digit year, then 12-hour time with an AM/PM marker; the
        ' month abbreviation follows the current culture.
        Dim sTime As String = Format(LTime, "dd MMM yyyy hh:mm:ss tt")

        sql = "UPDATE " & TBL_USERS & " SET logintime='" & sTime & "' WHERE userid='" & SqlStr(sUserID) & "'"
        objADO.ExecuteNonQuery(sql, sConnStr)

        sql = "SELECT count(*) FROM " & TBL_ACTIVEUSERS & " WHERE userid='" & SqlStr(sUserID) & "'"
        ' The count chooses between refreshing an existing session row and adding one, so this
        ' path never adds a second row for a user who already has one.
        iCnt = objADO.ExecuteScalarQuery(sql, sConnStr)
        If iCnt > 0 Then
            sql = "UPDATE " & TBL_ACTIVEUSERS & " SET logintime='" & sTime & _
                                                     "' WHERE userid='" & SqlStr(sUserID) & "'"
        Else
            ' There is no column list, so this relies on UsersActive having exactly two columns in
            ' the order userid, login time.
            sql = "INSERT INTO " & TBL_ACTIVEUSERS & " VALUES ('" & SqlStr(sUserID) & "','" & sTime & "')"
        End If
        objADO.ExecuteNonQuery(sql, sConnStr)

        sql = "INSERT INTO " & TBL_USERLOGINLOG & " (userid, ip, logintime) VALUES ('" & _
                SqlStr(sUserID) & "','" & GetCompIP() & "','" & sTime & "')"

        objADO.ExecuteNonQuery(sql, sConnStr)

        dLoginTime = LTime

        Return True
    End Function


    ''' <summary>
    ''' Records a logout by deleting the user's UsersActive row. It then either stamps logouttime on
    ''' the user's log rows or, if no open row matched, inserts a row that holds only the logout
    ''' time. True is returned whatever the statements do.
    ''' </summary>
    Public Function RemoveActiveUser(ByVal sUserID As String) As Boolean
        Dim sql As String
        Dim iCnt As Integer
        Dim LTime As Date = Now
        Dim sTime As String = Format(LTime, "dd MMM yyyy hh:mm:ss tt")

        sql = "DELETE FROM " & TBL_ACTIVEUSERS & " WHERE userid='" & SqlStr(sUserID) & "'"
        objADO.ExecuteNonQuery(sql, sConnStr)

        sql = "SELECT count(*) FROM " & TBL_USERLOGINLOG & _
             " WHERE userid='" & SqlStr(sUserID) & "' AND convert(nvarchar,logintime, 108)='" & sTime & "' AND logouttime IS NULL" 'for SQL server
        iCnt = objADO.ExecuteScalarQuery(sql, sConnStr)
        If iCnt > 0 Then
            ' This UPDATE filters by userid only, so it sets logouttime on every log row of the
            ' user.
            sql = "UPDATE " & TBL_USERLOGINLOG & " SET logouttime='" & sTime & _
                                                    "' WHERE userid='" & SqlStr(sUserID) & "'"
        Else
            ' No logintime is supplied, so the new log row carries only the logout side.
            sql = "INSERT INTO " & TBL_USERLOGINLOG & " (userid, ip, logouttime) VALUES ('" & _
                    SqlStr(sUserID) & "','" & GetCompIP() & "','" & sTime & "')"
        End If
        objADO.ExecuteNonQuery(sql, sConnStr)

        Return True
    End Function


    ''' <summary>
    ''' Follows the same sequence as RemoveActiveUser for a logout forced on the user, with
    ''' forcedlogout set to 'Y' on whichever log rows are written.
    ''' </summary>
    Public Function RemoveInactiveUser(ByVal sUserID As String) As Boolean
        Dim sql As String
        Dim iCnt As Integer
        Dim LTime As Date = Now
        Dim sTime As String = Format(LTime, "dd MMM yyyy hh:mm:ss tt")

        sql = "DELETE * FROM " & TBL_ACTIVEUSERS & " WHERE userid='" & SqlStr(sUserID) & "'"
        objADO.ExecuteNonQuery(sql, "")

        sql = "SELECT * FROM " & TBL_USERLOGINLOG & _
            " WHERE userid='" & SqlStr(sUserID) & "' AND isnull(logouttime)"
        ' A positive scalar selects the UPDATE branch; otherwise a new forced-logout row is
        ' inserted.
        iCnt = objADO.ExecuteScalarQuery(sql, sConnStr)
        If iCnt > 0 Then
            sql = "UPDATE " & TBL_USERLOGINLOG & " SET logouttime='" & sTime & _
                                        "', forcedlogout='Y' WHERE userid='" & SqlStr(sUserID) & "'"
        Else
            sql = "INSERT INTO " & TBL_USERLOGINLOG & " (userid, ip, logouttime, forcedlogout) VALUES ('" & _
                SqlStr(sUserID) & "','" & GetCompIP() & "','" & sTime & "','Y')"
        End If
        objADO.ExecuteNonQuery(sql, sConnStr)
        Return True
    End Function

    'Returns:
    '   0 = OK
    '   1 = Employee ID not found
    '   2 = Password incorrect
    '   3 = Failure due to any reason
    '   6 = new password is blank
    '   7 = new password cannot be same as old password 
    Public Function ChangePassword(ByVal sUserID As String, _
            ByVal sOldPassword As String, _
                    ByVal sNewPassword As String) As Int16
        Dim ret As Int16
        Dim sql As String

        ' Verifies the old password first and passes codes 1, 2 and 3 from ConfirmUserPwd straight
        ' back, so the new password is only checked once the old one matches.
        ret = ConfirmUserPwd(sUserID, sOldPassword)

        If ret <> 0 Then
            Return ret
        End If

        ' A blank or whitespace-only new password gives 6.
        If Trim(sNewPassword) = "" Then
            Return 6
        End If

        ' Both passwords are compared exactly as given, without trimming.
        If sNewPassword = sOldPassword Then
            Return 7
        End If

        ' The outcome of the update is not inspected; ret is 0 here, so success is reported once
        ' the checks pass.
        sql = "UPDATE users SET password='" & SqlStr(sNewPassword) & "' WHERE userid='" & SqlStr(sUserID) & "'"
        objADO.ExecuteNonQuery(sql, "")

        Return ret

    End Function

    ''' <summary>
    ''' Writes one set of password rules. Each Byte flag is stored as the single character Chr gives
    ''' for it, e.g. 89 becomes "Y", while the Int16 limits are written as numbers.
    ''' </summary>
    Public Function SetPwdPolicy(ByVal iMinLength As Int16, _
                    ByVal iMaxLength As Int16, _
                    ByVal iAllowSpaces As Byte, _
                    ByVal iAlphaReqd As Byte, _
                    ByVal iNumericReqd As Byte, _
                    ByVal iSplCharReqd As Byte, _
                    ByVal iAllowUserID As Byte, _
                    ByVal iAllowUserName As Byte, _
                    ByVal iChgOn1stLogon As Byte, _
                    ByVal ilife As Int16, _
                    ByVal iuniquepwdcycle As Int16, _
                    ByVal ilockafter As Int16) As Boolean

        Dim sql As String
        Dim res As Boolean

        ' There is no WHERE clause, so every row of PasswordPolicies receives these values.
        sql = "UPDATE " & TBL_PWDPOLICY & _
                        " SET minlength=" & iMinLength.ToString & _
                        ", maxlength=" & iMaxLength.ToString & _
                        ", allowspaces='" & Chr(iAllowSpaces) & "'" & _
                        ", alphareqd='" & Chr(iAlphaReqd) & "'" & _
                        ", numericreqd='" & Chr(iNumericReqd) & "'" & _
                        ", splcharreqd='" & Chr(iSplCharReqd) & "'" & _
                        ", allowuserid='" & Chr(iAllowUserID) & "'" & _
                        ", allowusername='" & Chr(iAllowUserName) & "'" & _
                        ", chgon1stlogon='" & Chr(iChgOn1stLogon) & "'" & _
                        ", life=" & ilife.ToString & _
                        ", uniquepwdcycle=" & iuniquepwdcycle.ToString & _
                        ", lockafter=" & ilockafter.ToString

        res = objADO.ExecuteNonQuery(sql, sConnStr)
        Return res
    End Function

    ''' <summary>
    ''' Returns the open reader to the caller, who must read and close it; the columns come in the
    ''' order listed in the SELECT.
    ''' </summary>
    Public Function GetPwdPolicy() As SqlDataReader
        Dim sql As String
        Dim dr As SqlDataReader

        sql = "SELECT minlength, maxlength, allowspaces, alphareqd, " & _
        "numericreqd, splcharreqd, allowuserid, allowusername, chgon1stlogon, life, uniquepwdcycle, lockafter " & _
                        "FROM " & TBL_PWDPOLICY & " WITH (NOLOCK)"

        dr = objADO.GetDataReader(sql, sConnStr)
        Return dr
    End Function

    ''' <summary>
    ''' Its result is what the login-log methods store in the ip column.
    ''' </summary>
    Public Function GetCompIP() As String
        Return GetIPAddress()
    End Function

    Private Function GetIPAddress() As String

        GetIPAddress = ""

    End Function

    ''' <summary>
    ''' Returns the local computer name from the Win32 call, or an empty string if the call fails.
    ''' </summary>
    Public Function ComputerName() As String
        Dim length As Int32

        ' Sixteen characters leave room for the terminating null after a name of up to 15
        ' characters.
        BUFFER = Space(16)
        length = Len(BUFFER)

        If GetComputerName(BUFFER, length) > 0 Then
            ' On success the API sets length to the number of characters copied, excluding the
            ' null, so a four-character name yields length 4 and Substring(0, 4).
            ComputerName = BUFFER.Substring(0, length)
        Else
            ComputerName = String.Empty
        End If
    End Function

End Class
