''' <summary>One reply of the server: its message code and the bytes after the message header.</summary>
Public Class clsServerResp
    Public MsgCd As LimitStructure.mdlStructureServer.MessageCodes
    Public bytData() As Byte
End Class
