' Reads and writes encrypted licence data with a key pair held in a module field, and stores a
' licence number in the registry. SetPKI loads both keys from embedded XML strings. CheckExpiry
' and Save2LicenceFile call it when either key is missing, then decrypt, or sign and encrypt,
' through PKI.clsCryptFunc. CheckExpiry decodes a licence file into an APPKEY structure and shows
' its expiry date. Save2LicenceFile writes a new licence under Config\client\app, keeps the
' previous one as _OLD, and copies the new one into a ToMail folder.
Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32
Imports LicenceStructures

Public Module mdlLicence
    ''' <summary>
    ''' EncryptBytes, EncryptText and DecryptText read this field directly. CheckExpiry and
    ''' DecryptBytes instead take a key pair by reference through a parameter of the same name.
    ''' </summary>
    Public m_objKeyPair As New PKI.clsKeyPair
    ''' <summary>
    ''' Built once when the module initialises, and it ends in a backslash so a client name can be
    ''' appended directly.
    ''' </summary>
    Private m_sPath As String = Application.StartupPath & "\Config\"

    ''' <summary>
    ''' The parameter hides the module field, so only the pair passed in is filled, and both keys
    ''' are replaced on each call.
    ''' </summary>
    Public Sub SetPKI(ByRef m_objKeyPair As PKI.clsKeyPair)
        Dim m_objKey1 As New PKI.clsKey
        m_objKey1.Key = "<RSAKeyValue>PRIVATE_KEY_PLACEHOLDER</RSAKeyValue>"
        m_objKeyPair.PrivateKey = m_objKey1

        Dim m_objKey2 As New PKI.clsKey
        m_objKey2.Key = "<RSAKeyValue><Modulus>tP9hBjeaU812kgQEcd5zI1aQl2b1IQzvjJb5dLpSTGiHSloP3xXYCgn7EqrVNAZRmo2cvTmtDIAWu1XL++368VO/wSf1MuCmvA86o+8B7NvgHpzsSmiZM3VN/p7EWgfYSE6t2Go5DW0US341m25bktcG3aQHHMqE3aKd62O/Mr0=</Modulus><Exponent>AQAB</Exponent></RSAKeyValue>"
        m_objKeyPair.PublicKey = m_objKey2
    End Sub

    Public Sub CheckExpiry(ByVal sFileName As String, ByRef m_objKeyPair As PKI.clsKeyPair)
        Dim ObjBytes As Byte()

        Try
            Dim EncBytes() As Byte = File.ReadAllBytes(sFileName)

            ' Keys are loaded on first use only, so a pair that already has both keys keeps them.
            If m_objKeyPair.PrivateKey Is Nothing OrElse m_objKeyPair.PublicKey Is Nothing Then
                SetPKI(m_objKeyPair)
            End If
            ObjBytes = DecryptBytes(EncBytes, m_objKeyPair)

            Dim AppKeyObj As New LicenceStructures.mdlStructures.APPKEY
            AppKeyObj = LicenceStructures.mdlCommon.Bytes2Struct(ObjBytes, AppKeyObj.GetType)

            ' The expiry day is the stored install day plus the trial days, converted by
            ' DateFrom2000; for example, InstallDate 100 and TrialDays 30 pass 130.
            Dim dtInstallDate As DateTime = LicenceStructures.mdlCommon.DateFrom2000(AppKeyObj.InstallDate + AppKeyObj.TrialDays)

            ' Only a date strictly later than now counts as unexpired, and the expired message
            ' shows the date in the default format rather than dd-MMM-yyyy.
            If dtInstallDate > DateTime.Now Then
                MsgBox("The expiry date is " & dtInstallDate.ToString("dd-MMM-yyyy"))
            Else
                MsgBox("your licence has Expired. The expiry date was " & dtInstallDate)
            End If
        Catch ex As Exception
            Dim m As MethodBase = MethodInfo.GetCurrentMethod()
            ErrorLog_Common(ex, m)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the module key pair, so the keys must be loaded first, as Save2LicenceFile does. On
    ''' failure it shows the error and returns Nothing.
    ''' </summary>
    Private Function EncryptBytes(ByVal bytes() As Byte) As Byte()
        Try
            Dim objCrypt As New PKI.clsCryptFunc
            Return objCrypt.SignAndEncrypt(m_objKeyPair, bytes)
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return Nothing
        End Try
    End Function

    Private Function EncryptText(ByVal sText As String) As String
        Try
            Dim objCrypt As New PKI.clsCryptFunc
            Return objCrypt.SignAndEncrypt(m_objKeyPair, sText)
        Catch ex As Exception
            Dim m As MethodBase = MethodInfo.GetCurrentMethod()
            ErrorLog_Common(ex, m)
            Return ""
        End Try
    End Function

    Public Function DecryptBytes(ByVal encBytes As Byte(), ByRef m_objKeyPair As PKI.clsKeyPair) As Byte()
        Try
            Dim objCrypt As New PKI.clsCryptFunc
            Return objCrypt.DecryptAndAuthenticate(m_objKeyPair, encBytes)
        Catch ex As Exception
            Dim m As MethodBase = MethodInfo.GetCurrentMethod()
            ErrorLog_Common(ex, m)
            Return Nothing
        End Try
    End Function

    Private Function DecryptText(ByVal encText As String) As String
        Try
            Dim objCrypt As New PKI.clsCryptFunc
            Return objCrypt.DecryptAndAuthenticate(m_objKeyPair, encText)
        Catch ex As Exception
            Dim m As MethodBase = MethodInfo.GetCurrentMethod()
            ErrorLog_Common(ex, m)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Returns "" when the vendor key or the value is absent. The value names are checked first so
    ''' that GetValue never returns Nothing before ToString is called.
    ''' </summary>
    Private Function ReadLicNo() As String
        Try
            Dim regkey As Microsoft.Win32.RegistryKey
            regkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\NorthwindLabs", True)
            If regkey Is Nothing Then
                Return ""
            Else
                ' For a product named "App1" the value name is "App1LicNo", the same name
                ' SaveLicNo2Registry writes.
                Dim sLicNo As String = Application.ProductName & "LicNo"
                If Array.IndexOf(regkey.GetValueNames, sLicNo) <> -1 Then
                    Return regkey.GetValue(sLicNo).ToString
                End If
            End If
            Return ""
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return ""
        End Try
    End Function

    Public Function SaveLicNo2Registry(ByVal sLicNo As String) As Boolean
        Try
            Dim regkey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE", True)
            regkey.CreateSubKey("NorthwindLabs")

            regkey.Close()

            regkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\NorthwindLabs", True)
            ' The number is stored normalised, so " ab-12-cd " is saved as "AB12CD".
            regkey.SetValue(Application.ProductName & "LicNo", sLicNo.Trim.ToUpper.Replace("-", ""))
            regkey.Close()

        Catch ex As Exception
            Dim m As MethodBase = MethodInfo.GetCurrentMethod()
            ErrorLog_Common(ex, m)
        End Try
        Return False
    End Function

    Public Function Save2LicenceFile(ByVal LicBytes() As Byte, ByVal ClName As String, ByVal AppName As String, ByVal sMachineID As String) As Boolean
        Try
            Dim objSaveDialog As New SaveFileDialog

            objSaveDialog.InitialDirectory = m_sPath & ClName
            If Not Directory.Exists(m_sPath & ClName) Then
                Directory.CreateDirectory(m_sPath & ClName)
            End If

            Dim F As New ClassLibrary.clsFileIO
            If Not Directory.Exists(m_sPath & ClName & "\" & AppName) Then
                Directory.CreateDirectory(m_sPath & ClName & "\" & AppName)
            End If
            If Not Directory.Exists(m_sPath & ClName & "\" & AppName & "\ToMail") Then
                Directory.CreateDirectory(m_sPath & ClName & "\" & AppName & "\ToMail")
            End If
            Dim bFileExists As Boolean = False
            Dim n As Integer = 1
            ' With client C1, application App1 and machine M1 this gives
            ' Config\C1\App1\Licence_M1.dat.
            Dim sLicFileName As String = m_sPath & ClName & "\" & AppName & "\Licence_" & sMachineID & ".dat"
            Dim sOldFileName As String = m_sPath & ClName & "\" & AppName & "\Licence_" & sMachineID & "_OLD.dat"
            Dim sMailFileName As String = m_sPath & ClName & "\" & AppName & "\ToMail\Licence.dat"

            ' Only one earlier licence is kept. Any older _OLD file is deleted first because
            ' Rename fails when the target exists.
            If System.IO.File.Exists(sLicFileName) = True Then
                If System.IO.File.Exists(sOldFileName) = True Then
                    System.IO.File.Delete(sOldFileName)
                End If
                FileSystem.Rename(sLicFileName, sOldFileName)
            End If


            ' EncryptBytes reads the module field rather than a parameter, so the keys must be
            ' present before it runs.
            If m_objKeyPair.PrivateKey Is Nothing OrElse m_objKeyPair.PublicKey Is Nothing Then
                SetPKI(m_objKeyPair)
            End If
            Dim bytes() As Byte = EncryptBytes(LicBytes)
            ' FileMode.Create truncates any file still at this path, and FileShare.None blocks
            ' other access while it is written.
            Dim _fs As New System.IO.FileStream(sLicFileName, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.None)
            Dim _bw As New System.IO.BinaryWriter(_fs)
            ' If EncryptBytes returned Nothing, Write throws ArgumentNullException, which is
            ' logged by the catch below.
            _bw.Write(bytes)
            _bw.Close()
            _fs.Close()
            ' ToMail always holds a single Licence.dat whatever the machine ID, so it is replaced
            ' by the newest licence each time.
            If IO.File.Exists(sMailFileName) Then
                System.IO.File.Delete(sMailFileName)
            End If
            FileSystem.FileCopy(sLicFileName, sMailFileName)
        Catch ex As Exception
            Dim m As MethodBase = MethodInfo.GetCurrentMethod()
            ErrorLog_Common(ex, m)
        End Try
        Return False
    End Function

End Module
