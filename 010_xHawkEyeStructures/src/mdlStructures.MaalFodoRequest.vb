Imports System.Runtime.InteropServices

''' <summary>
''' The square-off ("maal fodo") request 029_xPriviNex builds: one entry per client whose net margin has
''' gone past the risk percent, with the client's ledger balance in paise.
''' </summary>
Partial Public Module mdlStructures
    Public Structure MaalFodoReqDetails
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)>
        Dim m_ClientCode() As Byte
        Public LedgBal As Long

        Public Property ClientCode() As String
            Get
                Return Byte2String(m_ClientCode)
            End Get
            Set(ByVal value As String)
                m_ClientCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(21).Remove(20))
            End Set
        End Property
    End Structure

    Public Structure MaalFodoRequest
        Dim MaalFodoReqDet() As MaalFodoReqDetails
    End Structure
End Module
