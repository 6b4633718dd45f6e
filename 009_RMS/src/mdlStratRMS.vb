''' <summary>
''' Holds shared risk declarations: one private clsStratRMS instance, and value types grouping buy,
''' sell and exposure amounts, limit figures for reporting a failed check, and cash and F&amp;O
''' turnover totals.
''' </summary>
Public Module mdlStratRMS

#Region "Declarations"
    ''' <summary>
    ''' Created when the module is first used and reachable only inside it.
    ''' </summary>
    Private m_objStratRMS As clsStratRMS = New clsStratRMS

    Structure EBSValues
        Public Buy As Double
        Public Sell As Double
        Public Exp As Double
    End Structure

    Enum eEBS
        ''' <summary>
        ''' Numbering starts at 1, so Sell is 2 and Exposure 3, and a default eEBS of 0 matches no
        ''' member.
        ''' </summary>
        Buy = 1
        Sell
        Exposure
    End Enum

    Structure RMSErrParams
        Dim MgnReqd As Double
        Dim MgnAvlb As Double
        Dim NIFTYCirLimit As Single
        Dim Seg As xCommonStruct.Custom.ExchSegment
        Dim EBS As eEBS
        Dim BroCli As String
        Dim BrokerCashLimit As EBSValues
        Dim BrokerFNOLimit As EBSValues
        Dim ClientCashLimit As EBSValues
        Dim ClientFNOLimit As EBSValues
        Dim TransLimit As Double
        Dim ValueLimit As Double
        Dim QtyLimit As Long
        Dim BasketOrdLimit As Double
    End Structure

    Structure TOver
        Dim CashBuyValue As Double
        Dim CashSellValue As Double
        Dim CashExposure As Double

        Dim FNOBuyValue As Double
        Dim FNOSellValue As Double
        Dim FNOExposure As Double
    End Structure
#End Region


End Module
