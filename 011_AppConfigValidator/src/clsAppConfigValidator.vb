Option Strict On
Option Explicit On

Imports System.Windows.Forms
Imports CSStructure
Imports CSStructure.mdlStructures
Imports CSStructure.mdlappConfig
Imports ClassLibrary
Imports ClassLibrary.mdlCommon

''' <summary>
''' Loads an application configuration kept as a binary file beside the executable, and uses it to
''' check the licence expiry date and a login. ReadConfigFile is the single route to the file: it
''' checks that the file exists, reads its bytes and converts them, then returns the AppConfigStruct
''' in oRetObject. GetnValidateConfig and ValidateLogin each call it afresh. Results travel as
''' FuncResponse values with a status flag and a message, and exceptions are logged through ErrorLog
''' rather than rethrown.
''' </summary>
Public Class clsAppConfigValidator
    ''' <summary>
    ''' Only the name is stored here; both callers join it to Application.StartupPath, so the file
    ''' is looked for in the executable's folder whatever the current directory is.
    ''' </summary>
    Dim g_sConfigFileName As String = "appconfig.cfg"

    ''' <summary>
    ''' The application and client names go into oRetObject before the licence check, so callers get
    ''' them even when the licence has expired. bStatus and Msg come from the expiry check, or from
    ''' the read error if the file could not be loaded.
    ''' </summary>
    Public Function GetnValidateConfig() As FuncResponse

        GetnValidateConfig = Nothing
        Try
            Dim oAppConfig As New AppConfigStruct

            GetnValidateConfig.bStatus = False
            Dim oAppConfigFuncResponse As New FuncResponse

            oAppConfigFuncResponse = ReadConfigFile()

            If oAppConfigFuncResponse.bStatus = True Then

                oAppConfig = CType(oAppConfigFuncResponse.oRetObject, AppConfigStruct)

                Dim oAppDetails As AppDetails = GetApplicationDetails(oAppConfig)
                GetnValidateConfig.oRetObject = oAppDetails

                oAppConfigFuncResponse = IsValidApplication(oAppConfig)

                GetnValidateConfig.Msg = oAppConfigFuncResponse.Msg
                GetnValidateConfig.bStatus = oAppConfigFuncResponse.bStatus
            Else
                GetnValidateConfig.Msg = oAppConfigFuncResponse.Msg
            End If

        Catch ex As Exception
            ErrorLog(ex)
            GetnValidateConfig.bStatus = False
            GetnValidateConfig.Msg = "Unable to validate Application Configuration."
        End Try
    End Function


    ''' <summary>
    ''' The expiry check is the only rule applied, and its response is passed back unchanged.
    ''' </summary>
    Private Function IsValidApplication(ByVal oAppConfig As AppConfigStruct) As FuncResponse
        Try
            Dim oFuncResponse As New FuncResponse

            oFuncResponse = IsAppLicExpired(oAppConfig)

            IsValidApplication = oFuncResponse

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    Private Function IsAppLicExpired(ByVal oAppConfig As AppConfigStruct) As FuncResponse
        Dim oFuncResponse As New FuncResponse

        Try
            ' DateDiff counts days from today to ExpiryDate, so the expiry day itself still
            ' passes: tomorrow gives 1 and today gives 0, both valid, while yesterday gives -1 and
            ' is reported as expired.
            If DateDiff(DateInterval.DayOfYear, Date.Today, oAppConfig.ExpiryDate) >= 0 Then
                oFuncResponse.bStatus = True
            Else
                oFuncResponse.Msg = "Application has been expired"
                oFuncResponse.bStatus = False
            End If

            Return oFuncResponse
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    Private Function GetApplicationDetails(ByVal oAppConfig As AppConfigStruct) As AppDetails

        Try
            Dim oAppDetails As New AppDetails
            oAppDetails.ApplicationName = oAppConfig.stAppDetails.ApplicationName
            oAppDetails.ClientName = oAppConfig.stAppDetails.ClientName
            GetApplicationDetails = oAppDetails
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    Public Function ReadConfigFile() As FuncResponse

        ReadConfigFile = Nothing
        Try
            Dim oAppConfig As New AppConfigStruct
            ' bStatus first holds the existence check, so a missing file skips the read and
            ' returns False with its own message.
            ReadConfigFile.bStatus = IsConfigFileExist()

            If ReadConfigFile.bStatus = True Then
                Dim oFileio As New ClassLibrary.clsFileIO
                Dim bRes() As Byte
                ' Bytes2Struct turns the raw bytes into an AppConfigStruct. Both an empty read and
                ' a failed conversion are reported with the same corruption message.
                bRes = oFileio.ReadFromBin(Application.StartupPath & "\" & g_sConfigFileName)

                If IsNothing(bRes) = False Then

                    oAppConfig = CType(Bytes2Struct(bRes, oAppConfig.GetType), AppConfigStruct)

                    If IsNothing(oAppConfig) = False Then

                        ReadConfigFile.bStatus = True
                        ReadConfigFile.oRetObject = oAppConfig

                    Else

                        ReadConfigFile.bStatus = False
                        ReadConfigFile.Msg = " Configuration File Corrupted"

                    End If

                Else

                    ReadConfigFile.bStatus = False
                    ReadConfigFile.Msg = " Configuration File Corrupted"

                End If

            Else
                ReadConfigFile.Msg = " Application Config File does not exist"
            End If
        Catch ex As Exception
            ReadConfigFile.bStatus = False
            ReadConfigFile.Msg = " Unable to Read Configuration File"
            ErrorLog(ex)
        End Try
    End Function

    Private Function IsConfigFileExist() As Boolean
        Try
            ' If the check itself throws, the exception is logged and the file is treated as
            ' missing.
            If FileIO.FileSystem.FileExists(Application.StartupPath & "\" & g_sConfigFileName) = True Then
                IsConfigFileExist = True
            Else
                IsConfigFileExist = False
            End If
        Catch ex As Exception
            ErrorLog(ex)
            IsConfigFileExist = False
        End Try
    End Function

    ''' <summary>
    ''' Both the user ID and the password must equal the stored values. Any failure to read the
    ''' configuration gives the generic message, not the specific reason from ReadConfigFile.
    ''' </summary>
    Public Function ValidateLogin(ByVal sUserID As String, ByVal sPassword As String) As FuncResponse
        Try
            Dim oAppConfig As New AppConfigStruct
            Dim oFuncResponse As New FuncResponse

            oFuncResponse = ReadConfigFile()
            If oFuncResponse.bStatus = True Then
                oAppConfig = CType(oFuncResponse.oRetObject, AppConfigStruct)
                If sUserID = oAppConfig.UserID And sPassword = oAppConfig.Password Then
                    ValidateLogin.bStatus = True
                    ValidateLogin.Msg = "Login SuccessFull"
                Else
                    ValidateLogin.bStatus = False
                    ValidateLogin.Msg = "Login Failed"
                End If
            Else
                ValidateLogin.bStatus = False
                ValidateLogin.Msg = "Unable to Validate Login"
            End If

        Catch ex As Exception
            ErrorLog(ex)
            ValidateLogin.bStatus = False
            ValidateLogin.Msg = "Unable to Validate Login"
        End Try
    End Function

End Class
