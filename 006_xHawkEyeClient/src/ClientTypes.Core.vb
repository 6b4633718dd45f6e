Namespace xHawkEyeClient
    ''' <summary>How a chart or other secondary window opens: full screen, as a tab, or as a window.</summary>
    Public Enum OtherWindowPosition
        FullScreenView
        TabbedView
        WindowView
    End Enum

    ''' <summary>The Pointer (PriviNex) objects the module keeps for data from the server; no code in the tree reads them.</summary>
    Public Class clsPriviNex
    End Class

    Public Class clsClientOrders
    End Class

    Public Class clsClientTrades
    End Class
End Namespace

Namespace xHawkEyeClient.ScripMaster
    Public Enum eDwnldStatus
        dsNotDone
        dsInProgress
        dsDone
    End Enum

    ''' <summary>
    ''' The scrip master this client holds: the download state of each segment and the latest
    ''' update date downloaded, from which the incremental master request asks for newer scrips.
    ''' </summary>
    Public Class clsScripMaster
        Private ReadOnly m_htStatus As New Hashtable
        Private m_lMaxDate As Long = 0

        Public Property DwnldStatus(ByVal Seg As xCommonStruct.Custom.ExchSegment) As eDwnldStatus
            Get
                If m_htStatus.ContainsKey(Seg) Then Return CType(m_htStatus(Seg), eDwnldStatus)
                Return eDwnldStatus.dsNotDone
            End Get
            Set(ByVal value As eDwnldStatus)
                m_htStatus(Seg) = value
            End Set
        End Property

        ''' <summary>The latest update date of the scrips downloaded so far; 0 asks for the whole master.</summary>
        Public Function GetMaxDate() As Long
            Return m_lMaxDate
        End Function

        Public Sub SetMaxDate(ByVal lDate As Long)
            If lDate > m_lMaxDate Then m_lMaxDate = lDate
        End Sub
    End Class
End Namespace

Namespace xHawkEyeClient
    ''' <summary>The Pointer (PriviNex) login's globals: who is logged in and whether a password change is pending.</summary>
    Public Structure GlobalVar
        Public UserID As String
        Public Password As String
        Public Pin As String
        Public PwdChgReq As Boolean
    End Structure
End Namespace
