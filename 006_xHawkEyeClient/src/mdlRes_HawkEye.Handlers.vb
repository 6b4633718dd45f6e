Imports System.Reflection
Imports xCommonStruct.mdlStructures1
Imports xHawkEyeStructures.mdlStructures
Imports ClientServer.mdlCommon
Imports UTIL.mdlLog

Namespace xHawkEyeClient
Partial Public Module mdlRes_HawkEye

    ''' <summary>
    ''' Second stop of every reply ProcessDataHawkEye routes: the table-packed (combined) report
    ''' replies go to ProcessDTNew, which unpacks them and fills their window. Other codes were
    ''' handled, or dropped, by the Select of ProcessDataHawkEye.
    ''' </summary>
    Private Sub CombinedReportHawkEye(ByVal Bytes2Process() As Byte, ByVal iMsgCode As MessageCodes)
        Select Case iMsgCode
            Case MessageCodes.MC_RaldavelNBFCReportNew, MessageCodes.MC_RaldavelNBFCReportNew1, MessageCodes.MC_PMLANEW,
                 MessageCodes.MC_PMLANEW_UPPER, MessageCodes.MC_PMLANEW_UPPER_FND, MessageCodes.MC_PMLANEW_LOWER
                ProcessDTNew(Bytes2Process, iMsgCode)
        End Select
    End Sub

    ''' <summary>
    ''' The rows of a paged reply as one table: each packet's record array (its first array field
    ''' of structures) gives one row per filled record, one column per public field or property of
    ''' the record. A packet without such an array is one row itself. Records whose values are all
    ''' empty or zero are the unused slots of a fixed-size packet and are left out.
    ''' </summary>
    Private Function Resp2Table(ByVal alPackets As ArrayList) As DataTable
        Dim dt As New DataTable
        For Each oPacket As Object In alPackets
            Dim aRecs As Array = Nothing
            For Each fi As FieldInfo In oPacket.GetType().GetFields(BindingFlags.Public Or BindingFlags.Instance)
                Dim tElem As Type = fi.FieldType.GetElementType()
                If fi.FieldType.IsArray AndAlso tElem.IsValueType AndAlso Not tElem.IsPrimitive AndAlso Not tElem.IsEnum Then
                    aRecs = CType(fi.GetValue(oPacket), Array)
                    Exit For
                End If
            Next
            If aRecs Is Nothing Then
                AddRecordRow(dt, oPacket)
            Else
                For Each oRec As Object In aRecs
                    AddRecordRow(dt, oRec)
                Next
            End If
        Next
        Return dt
    End Function

    ''' <summary>Adds one record to the table (columns made on first sight), unless it is blank.</summary>
    Private Sub AddRecordRow(ByVal dt As DataTable, ByVal oRec As Object)
        Dim lstNames As New List(Of String), lstValues As New List(Of Object)
        Dim bFilled As Boolean = False
        For Each mi As MemberInfo In oRec.GetType().GetMembers(BindingFlags.Public Or BindingFlags.Instance)
            Dim oValue As Object, tValue As Type
            If TypeOf mi Is FieldInfo Then
                tValue = CType(mi, FieldInfo).FieldType
                oValue = CType(mi, FieldInfo).GetValue(oRec)
            ElseIf TypeOf mi Is PropertyInfo AndAlso CType(mi, PropertyInfo).CanRead AndAlso CType(mi, PropertyInfo).GetIndexParameters().Length = 0 Then
                tValue = CType(mi, PropertyInfo).PropertyType
                oValue = CType(mi, PropertyInfo).GetValue(oRec, Nothing)
            Else
                Continue For
            End If
            If tValue.IsArray OrElse Not (tValue.IsPrimitive OrElse tValue.IsEnum OrElse tValue Is GetType(String) OrElse tValue Is GetType(Decimal) OrElse tValue Is GetType(Date)) Then Continue For
            If tValue Is GetType(String) Then
                oValue = If(oValue Is Nothing, "", CStr(oValue).Replace(ControlChars.NullChar, "").Trim())
                If CStr(oValue) <> "" Then bFilled = True
            ElseIf tValue.IsEnum Then
                oValue = oValue.ToString()
                tValue = GetType(String)
            ElseIf Not oValue.Equals(Activator.CreateInstance(tValue)) Then
                bFilled = True
            End If
            If Not dt.Columns.Contains(mi.Name) Then dt.Columns.Add(mi.Name, tValue)
            lstNames.Add(mi.Name)
            lstValues.Add(oValue)
        Next
        If Not bFilled Then Exit Sub
        Dim row As DataRow = dt.NewRow()
        For i As Integer = 0 To lstNames.Count - 1
            row(lstNames(i)) = lstValues(i)
        Next
        dt.Rows.Add(row)
    End Sub

    ''' <summary>The "what's new" text the server sends, shown to the user.</summary>
    Private Sub ProcessWhatsNew(ByVal bytes2Process() As Byte)
        Try
            Dim stMsg As stMessageAll = CType(Bytes2Struct(bytes2Process, GetType(stMessageAll)), stMessageAll)
            ShowActivity(stMsg.Msg, True, False)
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' One trade as it happens (no packet count): the trades of the session so far are shown in the
    ''' trade window, newest last.
    ''' </summary>
    Private Sub ProcessSingleTradeResponse(ByVal bytes2Process() As Byte)
        Try
            Static lstTrades As New ArrayList
            lstTrades.Add(CType(Bytes2Struct(bytes2Process, GetType(SingleTradeResponse)), SingleTradeResponse))
            If Not IsNothing(ofrmTradeFile) Then ofrmTradeFile.PopulateDtData(Resp2Table(lstTrades))
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Risky-client replies (201 "High", 203 "Low") for the real-time client window: each risk
    ''' level gathers its own packets; the finished set is shown with its level in a Risk column.
    ''' </summary>
    Private Sub ProcessRiskyClientResponse(ByVal bytes2Process() As Byte, ByVal sRisk As String)
        Static htPackets As New Hashtable
        ShowRiskyClients(ofrmClientRT, htPackets, bytes2Process, sRisk)
    End Sub

    ''' <summary>The same for the commodity real-time window (18006 "High", 18007 "Low").</summary>
    Private Sub ProcessRiskyClientCommResponse(ByVal bytes2Process() As Byte, ByVal sRisk As String)
        Static htPackets As New Hashtable
        ShowRiskyClients(ofrmClientRTCOmm, htPackets, bytes2Process, sRisk)
    End Sub

    Private Sub ShowRiskyClients(ByVal oForm As frmClientRealTime, ByVal htPackets As Hashtable, ByVal bytes2Process() As Byte, ByVal sRisk As String)
        Try
            If Not htPackets.ContainsKey(sRisk) Then htPackets(sRisk) = New ArrayList
            Dim lstPackets As ArrayList = CType(htPackets(sRisk), ArrayList)
            Dim stPacket As stUserPositionResponse = CType(Bytes2Struct(bytes2Process, GetType(stUserPositionResponse)), stUserPositionResponse)
            lstPackets.Add(stPacket)
            If Not IsNothing(oForm) Then oForm.DisplayCounter(stPacket.Pktcount)
            If stPacket.Pktcount = 0 Then
                Dim dt As DataTable = Resp2Table(lstPackets)
                dt.Columns.Add("Risk", GetType(String), "'" & sRisk & "'")
                If Not IsNothing(oForm) Then oForm.PopulateDtData(dt)
                lstPackets.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' The server's note that the offline MCX positions changed (19228, no data of its own): the
    ''' offline window asks for its report again.
    ''' </summary>
    Private Sub Processofflineupdate()
        Try
            If Not IsNothing(ofrmMCXAllPosnNewoffline) AndAlso Not ofrmMCXAllPosnNewoffline.IsDisposed Then ofrmMCXAllPosnNewoffline.SendReq4ReportsRefresh()
        Catch ex As Exception
            ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Module
End Namespace
