Imports ClassLibrary.mdlCommon
Imports xCommonStruct.mdlStructures1

''' <summary>
''' Puts the server's table replies back together. A reply comes as ByteDatanew records (ReportCode,
''' TotalDtcount, DtNO, SessionID and one ByteData chunk each), one call a record; the chunks of one
''' table share the ByteData ID and the last one carries SendComp. A table's bytes are what
''' ClientServer.clsSendRecv.dt2byteData (compressed) or ds2byteData made.
''' </summary>
Public Module mdlRes_NewDTHandling

    ''' <summary>
    ''' What the reply holds. DataTable, dt, eDT, eDataTable and COMPRESS_FLAG_MC are the names the
    ''' handlers use for a compressed DataTable; ds is a DataSet sent whole.
    ''' </summary>
    Public Enum eRetType
        DataTable
        dt
        eDT
        eDataTable
        COMPRESS_FLAG_MC
        ds
    End Enum

    Public Structure stRetDataDt
        ''' <summary>
        ''' True once the reply is complete; dt or ds is set only then.
        ''' </summary>
        Public SendComp As Boolean
        Public dt As DataTable
        ''' <summary>
        ''' A ds reply, or the tables of a reply of several tables (TotalDtcount &gt; 1) in DtNO order.
        ''' </summary>
        Public ds As DataSet
        Public ReportCode As Integer
    End Structure

    Private ReadOnly m_htParts As New Dictionary(Of String, ClientServer.clsSendRecv)
    Private ReadOnly m_htTables As New Dictionary(Of String, SortedList(Of Integer, DataTable))

    ''' <summary>
    ''' Adds one record of a reply. Returns SendComp False until the reply's last chunk has come.
    ''' </summary>
    Public Function ProcessDtData(ByVal BytesRecd() As Byte, ByVal RetType As eRetType, ByVal MsgCode As MessageCodes) As stRetDataDt
        Dim stRet As New stRetDataDt
        Try
            Dim stRec As ByteDatanew = CType(ClientServer.mdlCommon.Bytes2Struct(BytesRecd, GetType(ByteDatanew)), ByteDatanew)
            stRet.ReportCode = stRec.ReportCode
            Dim sReply As String = CInt(MsgCode) & "_" & stRec.ReportCode & "_" & stRec.SessionID
            Dim sTable As String = sReply & "_" & stRec.oByteData.ID
            Dim oParts As ClientServer.clsSendRecv = Nothing
            SyncLock m_htParts
                If Not m_htParts.TryGetValue(sTable, oParts) Then
                    oParts = New ClientServer.clsSendRecv
                    m_htParts.Add(sTable, oParts)
                End If
                oParts.Add(stRec.oByteData)
                If Not oParts.SendComp Then Return stRet
                m_htParts.Remove(sTable)
            End SyncLock

            If RetType = eRetType.ds Then
                stRet.ds = oParts.GetDS()
                stRet.SendComp = True
            ElseIf stRec.TotalDtcount <= 1 Then
                stRet.dt = oParts.GetDT(True)
                stRet.SendComp = True
            Else
                ' One of several tables: the reply is complete when all TotalDtcount have come.
                Dim slTables As SortedList(Of Integer, DataTable) = Nothing
                SyncLock m_htTables
                    If Not m_htTables.TryGetValue(sReply, slTables) Then
                        slTables = New SortedList(Of Integer, DataTable)
                        m_htTables.Add(sReply, slTables)
                    End If
                    slTables(stRec.DtNO) = oParts.GetDT(True)
                    If slTables.Count < stRec.TotalDtcount Then Return stRet
                    m_htTables.Remove(sReply)
                End SyncLock
                stRet.ds = New DataSet
                For Each dtPart As DataTable In slTables.Values
                    If dtPart.DataSet IsNot Nothing Then dtPart = dtPart.Copy
                    If stRet.ds.Tables.Contains(dtPart.TableName) Then dtPart.TableName = ""
                    stRet.ds.Tables.Add(dtPart)
                Next
                stRet.SendComp = True
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        Return stRet
    End Function
End Module
