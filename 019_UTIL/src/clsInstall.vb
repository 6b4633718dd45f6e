' Creates the vendor folder under HKLM\SOFTWARE, an application subfolder beneath it, and a
' vendor-level value that is written only once. Both public methods first make sure the vendor key
' exists by opening SOFTWARE for writing and creating it, then reopen the vendor path to work
' inside it. Failures are logged and returned as False rather than thrown.
Imports System.Reflection
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class clsInstall

    Private m_sAppName As String
#Region " HKLM/SOFTWARE/NorthwindLabs/AppName...folder "
    Public Function CreateRegistryFolder(ByVal sAppName As String) As Boolean
        Try
            m_sAppName = sAppName
            Dim regkey As Microsoft.Win32.RegistryKey
            regkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE", True)

            ' CreateSubKey opens the key or creates it if missing, and returns it open, so the
            ' result is handed to CloseKey to release the handle.
            CloseKey(regkey.CreateSubKey("NorthwindLabs"))
            regkey.Close()

            regkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\NorthwindLabs", True)
            CloseKey(regkey.CreateSubKey(m_sAppName))
            regkey.Close()
            Return True
        Catch ex As Exception
            Dim m As MethodBase = MethodInfo.GetCurrentMethod()
            ErrorLog_Common(ex, m)
            Return False
        End Try
    End Function

    Public Function CreateRegistryKey(ByVal sKeyName As String, ByVal sValue As String) As Boolean
        Try
            Dim regkey As Microsoft.Win32.RegistryKey
            regkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE", True)

            CloseKey(regkey.CreateSubKey("NorthwindLabs"))
            regkey.Close()

            regkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\NorthwindLabs", True)
            ' An existing value is never overwritten, so a later call with a different sValue
            ' leaves the old content and still returns True.
            If IsNothing(regkey.GetValue(sKeyName)) = True Then
                regkey.SetValue(sKeyName, sValue)
            End If

            regkey.Close()
            Return True
        Catch ex As Exception
            Dim m As MethodBase = MethodInfo.GetCurrentMethod()
            ErrorLog_Common(ex, m)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Accepts Nothing, so a failed CreateSubKey does not raise an error here.
    ''' </summary>
    Private Sub CloseKey(ByVal key As Microsoft.Win32.RegistryKey)
        If key IsNot Nothing Then key.Close()
    End Sub

#End Region '...folder 

End Class
