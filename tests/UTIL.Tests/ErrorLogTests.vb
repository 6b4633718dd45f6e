Imports System.IO
Imports System.Reflection
Imports Xunit

Public Class ErrorLogTests

    <Fact>
    Public Sub ErrorLogCommonWritesTheErrorAndItsMethodToTheLogFile()
        Dim sMsg As String = "test error " & Guid.NewGuid().ToString("N")
        Try
            Throw New InvalidOperationException(sMsg)
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod)
        End Try
        Dim sLog As String = Path.Combine(System.Windows.Forms.Application.StartupPath, "Logs", "ErrLog" & Now.ToString("yyyyMMdd") & ".txt")
        Dim sLine As String = File.ReadAllLines(sLog).Single(Function(l) l.Contains(sMsg))
        Assert.Contains("Module Name: ErrorLogTests, Function Name: ErrorLogCommonWritesTheErrorAndItsMethodToTheLogFile, Error: " & sMsg, sLine)
    End Sub

End Class
