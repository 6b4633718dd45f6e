''' <summary>
''' The logged-in user's session values that the client keeps in gblVar and hands to the utility
''' forms, and the enums they use.
''' </summary>
Public Module mdlCommon

    ''' <summary>How the client reaches the server (login request, ServerConf.cfg CONNECTIONTYPE).</summary>
    Public Enum eConnType
        ConnType_LAN
        ConnType_Internet
        eMULTILAN
        eINTERNET
    End Enum

    Public Enum TradingExchange
        Enm_NSE
    End Enum

    Public Structure GlobalVars
        Public UserID As String
        Public LoginID As String
        Public Password As String
        Public HDDSrNo As String
        Public MACAddress As String
        Public MachineID As String
        Public LocalIP As String
        Public PublicIP As String
        Public ConnType As eConnType
        Public LastLoginDt As Long
        Public isHO As Boolean
        Public BranchCode As String
        ''' <summary>
        ''' Segments the login may view, from the login reply: bit n set for Custom.ExchSegment n.
        ''' </summary>
        Public Seg4Viewing As Long
        Public stEmailDetails As EmailDetails

        ''' <summary>True when the login may view the segment.</summary>
        Public Function Permit(ByVal Exchange As TradingExchange, ByVal Seg As Custom.ExchSegment) As Boolean
            Return CInt(Seg) < 63 AndAlso (Seg4Viewing And (1L << CInt(Seg))) <> 0
        End Function
    End Structure

End Module
