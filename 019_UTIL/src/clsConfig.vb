''' <summary>
''' Base of the settings stores (clsConfig_Client, clsConfig_SERVER): one key/value file read and
''' written through ClassLibrary.clsPersistValues. The derived class sets the file path and opens it.
''' </summary>
Public Class clsConfig
    ''' <summary>
    ''' Folder the config paths are built under (the program's folder unless a constructor sets one).
    ''' </summary>
    Protected m_sPath As String = Application.StartupPath
    Protected m_sServerCfgFilePath As String = ""
    Protected m_oUserINFO As ClassLibrary.clsPersistValues
    Protected m_isDataLoaded As Boolean = False

    Public ReadOnly Property isDataLoaded() As Boolean
        Get
            Return m_isDataLoaded
        End Get
    End Property

    ''' <summary>
    ''' The stored value, or "" when the key is absent or the file was not opened.
    ''' </summary>
    Public Function ReadValue(ByVal sFieldName As String) As String
        Dim sFieldVal As String = ""
        Try
            If m_oUserINFO IsNot Nothing AndAlso m_oUserINFO.ReadValue(sFieldName) <> "" Then
                sFieldVal = m_oUserINFO.ReadValue(sFieldName)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        Return sFieldVal
    End Function

    ''' <summary>
    ''' Stores the value and saves the file at once (encrypted).
    ''' </summary>
    Public Sub WriteValue(ByVal sFieldName As String, ByVal sFieldVal As String)
        Try
            m_oUserINFO.WriteValue(sFieldName, sFieldVal)
            m_oUserINFO.SaveToFile(True)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
End Class
