Imports System.Reflection

''' <summary>
''' Error logging for the whole program: each entry names the method handed in (its namespace,
''' class and name), the error and its line, and goes to the program's error log
''' (StartupPath\Logs\ErrLog&lt;yyyyMMdd&gt;.txt, the file ClassLibrary's ErrorLog writes).
''' </summary>
Public Module mdlLog
    Private ReadOnly m_oLock As New Object

    Public Sub ErrorLog_Common(ByVal ex As Exception, ByVal oMethod As MethodBase)
        WriteEntry("ErrLog", oMethod, ", Error: " & ex.Message & LineNo(ex))
    End Sub

    ''' <summary>
    ''' Logs a message that has no exception behind it against the given method.
    ''' </summary>
    Public Sub ErrorLog_Common(ByVal oMethod As MethodBase, ByVal sMsg As String)
        WriteEntry("ErrLog", oMethod, ", Error: " & sMsg)
    End Sub

    ''' <summary>
    ''' Same entry as ErrorLog_Common, in the auto-download log (Logs\AutoDownload&lt;yyyyMMdd&gt;.txt).
    ''' </summary>
    Public Sub ErrorLog_Autodownload(ByVal ex As Exception, ByVal oMethod As MethodBase)
        WriteEntry("AutoDownload", oMethod, ", Error: " & ex.Message & LineNo(ex))
    End Sub

    Private Function LineNo(ByVal ex As Exception) As String
        Dim sStkTrace As String = If(ex.StackTrace, "")
        If sStkTrace.IndexOf(":line") >= 0 Then Return ", Line No: " & sStkTrace.Substring(sStkTrace.IndexOf(":line")).Replace(":line", "")
        Return ""
    End Function

    Private Sub WriteEntry(ByVal sLogName As String, ByVal oMethod As MethodBase, ByVal sErrPart As String)
        Try
            Dim sNamespace As String = "", sClassName As String = "", sFunctionName As String = ""
            If oMethod IsNot Nothing Then
                sFunctionName = oMethod.Name
                If oMethod.DeclaringType IsNot Nothing Then
                    sNamespace = oMethod.DeclaringType.Namespace
                    sClassName = oMethod.DeclaringType.Name
                End If
            End If
            Dim sLogFolder As String = Application.StartupPath & "\Logs"
            Dim sEntry As String = "Application: " & sNamespace & ", Module Name: " & sClassName & ", Function Name: " & sFunctionName & sErrPart & ", Date: " & Format(Now, "dd/MMM/yyyy hh:mm:ss:ffff tt")
            SyncLock m_oLock
                If Not IO.Directory.Exists(sLogFolder) Then IO.Directory.CreateDirectory(sLogFolder)
                IO.File.AppendAllText(sLogFolder & "\" & sLogName & Format(Now, "yyyyMMdd") & ".txt", sEntry & vbCrLf)
            End SyncLock
        Catch ex As Exception
            ' The log itself could not be written; ClassLibrary's logger gets the failure.
            ClassLibrary.mdlCommon.ErrorLog(ex)
        End Try
    End Sub
End Module
