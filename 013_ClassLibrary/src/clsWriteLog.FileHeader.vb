''' <summary>
''' The log writer given the header line that heads a new file (026's CSV and text exports call it so).
''' </summary>
Partial Public Class clsWriteLog
    Public Sub New(ByVal sLogFile As String, ByVal sFileHdr As String)
        Me.New(sLogFile)
        m_sFileHdr = sFileHdr
    End Sub
End Class
