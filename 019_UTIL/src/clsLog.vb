''' <summary>
''' A plain text log or listing file (e.g. FORMMASTER.CSV): each Add appends one line. With
''' bDateFolder the file goes to StartupPath\logs\&lt;yyyyMMdd&gt;\, else to StartupPath; with
''' bTimeStamp each line starts with the time. sHeader, when given, is the first line of a new
''' file; sFolder, when given, replaces StartupPath.
''' </summary>
Public Class clsLog
    Private ReadOnly m_sFileName As String
    Private ReadOnly m_bDateFolder As Boolean
    Private ReadOnly m_bTimeStamp As Boolean
    Private ReadOnly m_sHeader As String
    Private ReadOnly m_sFolder As String

    Public Sub New(ByVal sFileName As String, ByVal bDateFolder As Boolean, ByVal bTimeStamp As Boolean, ByVal sHeader As String, ByVal sFolder As String)
        m_sFileName = sFileName
        m_bDateFolder = bDateFolder
        m_bTimeStamp = bTimeStamp
        m_sHeader = sHeader
        m_sFolder = If(sFolder = "", Application.StartupPath, sFolder)
    End Sub

    Public ReadOnly Property FileName() As String
        Get
            Dim sFolder As String = m_sFolder
            If m_bDateFolder Then sFolder &= "\logs\" & Now.ToString("yyyyMMdd")
            Return sFolder & "\" & m_sFileName
        End Get
    End Property

    ''' <summary>
    ''' Appends one line. Every level is written (the callers all pass 1).
    ''' </summary>
    Public Sub Add(ByVal sLine As String, ByVal iLevel As Integer)
        Try
            Dim sFile As String = FileName
            SyncLock Me
                IO.Directory.CreateDirectory(sFile.Substring(0, sFile.LastIndexOf("\")))
                If Not IO.File.Exists(sFile) AndAlso m_sHeader <> "" Then IO.File.WriteAllText(sFile, m_sHeader & vbCrLf)
                If m_bTimeStamp Then sLine = Now.ToString("HH:mm:ss.fff") & " " & sLine
                IO.File.AppendAllText(sFile, sLine & vbCrLf)
            End SyncLock
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
End Class
