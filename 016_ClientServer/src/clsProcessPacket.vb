''' <summary>
''' Holds one message body and its code so that ProcessPacket, whose signature fits a thread-pool
''' work item and ignores its State argument, can re-raise them through ProcessDataPacket; set both
''' properties before it runs.
''' </summary>
Public Class clsProcessPacket

    Event ProcessDataPacket(ByVal Bytes2Process() As Byte, ByVal MsgCd As UShort)

    Private m_Bytes2Process() As Byte
    Private m_MsgCd As UShort

    Public WriteOnly Property Bytes2Process() As Byte()
        Set(ByVal Value() As Byte)
            m_Bytes2Process = Value
        End Set
    End Property


    Public WriteOnly Property MsgCd() As UShort
        Set(ByVal Value As UShort)
            m_MsgCd = Value
        End Set
    End Property


    Public Sub ProcessPacket(ByVal State As Object)
        RaiseEvent ProcessDataPacket(m_Bytes2Process, m_MsgCd)
    End Sub

End Class
