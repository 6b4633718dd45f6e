''' <summary>
''' Exchange segments, shared by the client, its utility forms and the SPAN/RMS libraries
''' (also reached as xHawkEyeStructures.Custom's segment). Values are unique; they travel as
''' integers in requests (Seg fields) and in master data.
''' </summary>
Public Module Custom
    Public Enum ExchSegment
        ALL = 0
        NSEFO = 1
        BSEFO = 2
        NSECD = 3
        BSECD = 4
        MCX = 5
        NCDEX = 6
        NSX = 7
        MCXSX = 8
        NSECOMM = 9
        BSECOMM = 10
        DGCX = 11
        IPSTA = 12
        FNO = 13
        NSE_FO = 14
        BSE_FO = 15
        NSE_CD = 16
        BSE_CD = 17
        MCD_FO = 18
        MCX_FO = 19
        MCX_COMM = 20
        MCX_COMMOPT = 21
        MCXCurr = 22
        NCDEX_FO = 23
        NCDX_FO = 24
        NCDEX_COMM = 25
        NCDEX_Commodity = 26
        NCDEXCurr = 27
        BSECurrFO = 28
        ANY = 99
    End Enum

    ''' <summary>
    ''' The segments the login may view, as value/description pairs (value the ExchSegment, text
    ''' its name) for the segment combos.
    ''' </summary>
    Public Function GetAllSegmentsAllowed(ByVal gblVar As mdlCommon.GlobalVars) As Object()
        Dim lst As New List(Of Object)
        For Each seg As ExchSegment In [Enum].GetValues(GetType(ExchSegment))
            If seg <> ExchSegment.ALL AndAlso seg <> ExchSegment.ANY AndAlso gblVar.Permit(mdlCommon.TradingExchange.Enm_NSE, seg) Then
                lst.Add(New clsValDescPair(seg, seg.ToString))
            End If
        Next
        Return lst.ToArray
    End Function
End Module
