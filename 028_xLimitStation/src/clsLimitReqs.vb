' Keeps an in-memory store of each client's limit records for the day: one morning limit record
' and any number of limit requests, each request able to carry a cheque image. The outer table
' maps a client code to an inner table. In the inner table, key 0 holds the morning limit record
' and every other key is a request id holding a request-plus-image entry; every method reads and
' writes through this two-level layout. AddInitialLimit and the AddLimitReq overloads fill the
' store, the update methods change entries in place, and the getters derive per-client figures,
' latest approved limits, cross-client lists and daily totals from it. The morning-limit getters
' and the fallbacks of the GetMax functions only return real figures once AddInitialLimit has
' supplied key 0. Methods catch their own exceptions, so callers get a default result such as an
' empty string, 0, False or Nothing instead of an error.
Imports System.IO
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports LimitStructure.mdlStructureServer
Imports ClassLibrary.mdlCommon


''' <summary>
''' Nothing in the class synchronizes access to its table, so callers that share an instance across
''' threads must serialize their calls themselves.
''' </summary>
Public Class clsLimitReqs
    ''' <summary>
    ''' Outer key is the client code string; the value is a Hashtable whose key 0 holds an
    ''' InitLimitData and whose other keys are request ids holding DayReqWithChqImage entries.
    ''' Request ids are looked up as Integer, and a Hashtable matches boxed keys only of the same
    ''' type, so ids must be stored as Integer to be found again.
    ''' </summary>
    Private m_htLimitReqs As Hashtable

    ''' <summary>
    ''' Starts empty; every other method assumes this table exists and never replaces it.
    ''' </summary>
    Public Sub New()
        m_htLimitReqs = New Hashtable
    End Sub

    ''' <summary>
    ''' Loads morning limits: each InitLimits item carries an array Data, and each filled slot is
    ''' stored under key 0 of its client's inner table. An earlier morning record is replaced, while
    ''' request entries already in that client's table are left as they are. A client seen for the
    ''' first time gets a new inner table holding only key 0.
    ''' </summary>
    Public Sub AddInitialLimit(ByVal alInitLimit As ArrayList)
        Try
            Dim ii, jj As Integer
            Dim sClientCode As String
            Dim htTemp As Hashtable
            Dim htTemp1 As Hashtable
            Dim InitLimit As LimitStructure.mdlStructureServer.InitLimits
            For ii = 0 To alInitLimit.Count - 1
                InitLimit = CType(alInitLimit(ii), LimitStructure.mdlStructureServer.InitLimits)
                For jj = 0 To InitLimit.Data.GetUpperBound(0)
                    sClientCode = InitLimit.Data(jj).ClientCode
                    ' An empty client code marks the end of the filled part of a batch's array;
                    ' Exit For leaves only this inner loop, so the next batch in the list is still
                    ' read.
                    If sClientCode = "" Then Exit For
                    If m_htLimitReqs.Contains(sClientCode) Then
                        htTemp = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                        If htTemp.Contains(0) Then htTemp.Item(0) = InitLimit.Data(jj) Else htTemp.Add(0, InitLimit.Data(jj))
                        ' htTemp is the same inner table already stored under this code, so this
                        ' assignment leaves the outer table's contents as they were.
                        m_htLimitReqs.Item(sClientCode) = htTemp
                    Else
                        htTemp1 = New Hashtable
                        htTemp1.Add(0, InitLimit.Data(jj))
                        m_htLimitReqs.Add(sClientCode, htTemp1)
                    End If
                Next
            Next
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads a list of RequestedLimits batches, skipping Nothing items, and files each filled slot
    ''' under its client code and request id. For a request that already exists only its LimitReq
    ''' part is replaced, so a cheque image attached earlier through AddChequeImage stays with it.
    ''' </summary>
    Public Sub AddLimitReq(ByVal alLimitReq As ArrayList)
        Try
            Dim ii, jj As Integer
            Dim sClientCode As String
            Dim htTemp As Hashtable
            Dim dayreq As mdlCommon.DayReqWithChqImage
            Dim dayreq1 As mdlCommon.DayReqWithChqImage
            Dim htTemp1 As Hashtable
            Dim dayreq2 As mdlCommon.DayReqWithChqImage
            Dim LimitReq As LimitStructure.mdlStructureServer.RequestedLimits
            For ii = 0 To alLimitReq.Count - 1
                If Not IsNothing(alLimitReq(ii)) Then
                    LimitReq = CType(alLimitReq(ii), LimitStructure.mdlStructureServer.RequestedLimits)
                    For jj = 0 To LimitReq.Data.GetUpperBound(0)
                        sClientCode = LimitReq.Data(jj).ClientCode
                        ' As in AddInitialLimit, the first empty client code ends the current
                        ' batch only.
                        If sClientCode = "" Then Exit For
                        If m_htLimitReqs.Contains(sClientCode) Then
                            htTemp = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                            If htTemp.Contains(LimitReq.Data(jj).ClientReqID) Then
                                ' The existing entry is read, its request record swapped, and the
                                ' entry stored back under the same key. This keeps the table
                                ' holding the updated value whether the entry type is a reference
                                ' or a value type.
                                dayreq = CType(htTemp.Item(LimitReq.Data(jj).ClientReqID), mdlCommon.DayReqWithChqImage)
                                dayreq.LimitReq = LimitReq.Data(jj)
                                htTemp.Item(LimitReq.Data(jj).ClientReqID) = dayreq
                            Else
                                ' A request not seen before gets a fresh entry with no image data
                                ' or file name.
                                dayreq1 = New mdlCommon.DayReqWithChqImage
                                dayreq1.LimitReq = LimitReq.Data(jj)
                                htTemp.Add(LimitReq.Data(jj).ClientReqID, dayreq1)
                            End If
                            m_htLimitReqs.Item(sClientCode) = htTemp
                        Else
                            ' A client created here has no key 0 entry. Until AddInitialLimit
                            ' supplies one, the morning-limit getters return empty strings or 0
                            ' for it.
                            htTemp1 = New Hashtable
                            dayreq2 = New mdlCommon.DayReqWithChqImage
                            dayreq2.LimitReq = LimitReq.Data(jj)
                            htTemp1.Add(LimitReq.Data(jj).ClientReqID, dayreq2)
                            m_htLimitReqs.Add(sClientCode, htTemp1)
                        End If
                    Next
                End If
            Next
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other two overloads, this one stores the whole entry it is given, so any image
    ''' and file name already held for that request id are replaced too.
    ''' </summary>
    Public Sub AddLimitReq(ByVal sClientCode As String, ByVal iClReqID As Integer, ByVal stLimitReq As mdlCommon.DayReqWithChqImage)
        Try
            Dim htTemp As Hashtable
            Dim htTemp1 As Hashtable

            If m_htLimitReqs.Contains(sClientCode) Then
                htTemp = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                If htTemp.Contains(iClReqID) Then
                    htTemp.Item(iClReqID) = stLimitReq
                Else
                    htTemp.Add(iClReqID, stLimitReq)
                End If
                m_htLimitReqs.Item(sClientCode) = htTemp
            Else
                htTemp1 = New Hashtable
                htTemp1.Add(iClReqID, stLimitReq)
                m_htLimitReqs.Add(sClientCode, htTemp1)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Single-record form of the list overload. The client code and request id come from the record
    ''' itself, and an existing entry keeps its image because only its LimitReq part is replaced.
    ''' </summary>
    Public Sub AddLimitReq(ByVal stLimitReq As mdlStructureServer.ReqLimitData)
        Try
            Dim iClReqID As Integer
            Dim sClientCode As String
            sClientCode = stLimitReq.ClientCode
            iClReqID = stLimitReq.ClientReqID
            Dim htTemp As Hashtable
            Dim htTemp1 As Hashtable
            Dim dayreq2 As mdlCommon.DayReqWithChqImage
            Dim dayreq1 As mdlCommon.DayReqWithChqImage
            Dim dayreq As mdlCommon.DayReqWithChqImage

            If m_htLimitReqs.Contains(sClientCode) Then
                htTemp = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                If htTemp.Contains(iClReqID) Then
                    dayreq = CType(htTemp.Item(iClReqID), mdlCommon.DayReqWithChqImage)
                    dayreq.LimitReq = stLimitReq
                    htTemp.Item(iClReqID) = dayreq
                Else
                    dayreq1 = New mdlCommon.DayReqWithChqImage
                    dayreq1.LimitReq = stLimitReq
                    htTemp.Add(iClReqID, dayreq1)
                End If
                m_htLimitReqs.Item(sClientCode) = htTemp
            Else
                htTemp1 = New Hashtable
                dayreq2 = New mdlCommon.DayReqWithChqImage
                dayreq2.LimitReq = stLimitReq
                htTemp1.Add(iClReqID, dayreq2)
                m_htLimitReqs.Add(sClientCode, htTemp1)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Applies a head-office decision to a stored request. It copies the remarks, the status, the
    ''' nine approved-limit figures and the approval time, and stores the approver name trimmed. The
    ''' requested figures are left untouched. If the client or the request id is not in the store,
    ''' nothing changes and no error is logged.
    ''' </summary>
    Public Sub UpdateApprovedReq(ByVal stUpdatedReq As mdlStructureServer.UpdateStatusHo)
        Try
            Dim iClReqID As Integer
            Dim sClientCode As String
            sClientCode = stUpdatedReq.ClientCode
            iClReqID = stUpdatedReq.ReqIDClient
            Dim htTemp As Hashtable

            Dim dayreq As mdlCommon.DayReqWithChqImage

            If m_htLimitReqs.Contains(sClientCode) Then
                htTemp = CType(m_htLimitReqs.Item(sClientCode), Hashtable)

                If htTemp.Contains(iClReqID) Then
                    dayreq = CType(htTemp.Item(iClReqID), mdlCommon.DayReqWithChqImage)
                    dayreq.LimitReq.HORemarks = stUpdatedReq.HORemarks
                    dayreq.LimitReq.Status = stUpdatedReq.status
                    dayreq.LimitReq.AppLimit.CashBuy = stUpdatedReq.AppLimit.CashBuy
                    dayreq.LimitReq.AppLimit.CashSell = stUpdatedReq.AppLimit.CashSell
                    dayreq.LimitReq.AppLimit.M2MLimitCash = stUpdatedReq.AppLimit.M2MLimitCash
                    dayreq.LimitReq.AppLimit.M2MlimitFno = stUpdatedReq.AppLimit.M2MlimitFno
                    dayreq.LimitReq.AppLimit.MarginValue = stUpdatedReq.AppLimit.MarginValue
                    dayreq.LimitReq.AppLimit.MarginCash = stUpdatedReq.AppLimit.MarginCash
                    dayreq.LimitReq.AppLimit.MarginFno = stUpdatedReq.AppLimit.MarginFno
                    dayreq.LimitReq.AppLimit.FNOExposure = stUpdatedReq.AppLimit.FNOExposure
                    dayreq.LimitReq.AppLimit.FNOOption = stUpdatedReq.AppLimit.FNOOption
                    dayreq.LimitReq.iAppDateTime = stUpdatedReq.iAppDateTime
                    ' The trimmed approver is what GetApprovedLimitReqsUSerIDWise and both
                    ' GetDayAppAmt overloads compare against a trimmed login id, so the trim keeps
                    ' those matches exact.
                    dayreq.LimitReq.ApprovedBy = stUpdatedReq.ApproveBy.Trim
                    htTemp.Item(iClReqID) = dayreq
                    m_htLimitReqs.Item(sClientCode) = htTemp
                Else
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Takes a full request record and copies its requested figures (ReqLimit) into the stored
    ''' entry's approved figures (AppLimit), together with its approval time. Status, remarks and
    ''' approver of the stored entry stay as they were, and an unknown client or request id changes
    ''' nothing.
    ''' </summary>
    Public Sub UpdateApprovedReq2(ByVal stUpdatedReq As mdlStructureServer.ReqLimitData)
        Try
            Dim iClReqID As Integer
            Dim sClientCode As String
            sClientCode = stUpdatedReq.ClientCode
            iClReqID = stUpdatedReq.ClientReqID
            Dim htTemp As Hashtable

            Dim dayreq As mdlCommon.DayReqWithChqImage

            If m_htLimitReqs.Contains(sClientCode) Then
                htTemp = CType(m_htLimitReqs.Item(sClientCode), Hashtable)

                If htTemp.Contains(iClReqID) Then
                    dayreq = CType(htTemp.Item(iClReqID), mdlCommon.DayReqWithChqImage)
                    ' Source and target differ on purpose here: the incoming record's ReqLimit
                    ' values become the stored AppLimit values.
                    dayreq.LimitReq.AppLimit.CashBuy = stUpdatedReq.ReqLimit.CashBuy
                    dayreq.LimitReq.AppLimit.CashSell = stUpdatedReq.ReqLimit.CashSell
                    dayreq.LimitReq.AppLimit.M2MLimitCash = stUpdatedReq.ReqLimit.M2MLimitCash
                    dayreq.LimitReq.AppLimit.M2MlimitFno = stUpdatedReq.ReqLimit.M2MlimitFno
                    dayreq.LimitReq.AppLimit.MarginValue = stUpdatedReq.ReqLimit.MarginValue
                    dayreq.LimitReq.AppLimit.MarginCash = stUpdatedReq.ReqLimit.MarginCash
                    dayreq.LimitReq.AppLimit.MarginFno = stUpdatedReq.ReqLimit.MarginFno
                    dayreq.LimitReq.AppLimit.FNOExposure = stUpdatedReq.ReqLimit.FNOExposure
                    dayreq.LimitReq.AppLimit.FNOOption = stUpdatedReq.ReqLimit.FNOOption
                    dayreq.LimitReq.iAppDateTime = stUpdatedReq.iAppDateTime
                    htTemp.Item(iClReqID) = dayreq
                    m_htLimitReqs.Item(sClientCode) = htTemp
                Else
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub


    ''' <summary>
    ''' The mirror of UpdateApprovedReq2. The incoming approved figures overwrite the stored
    ''' requested figures (ReqLimit), along with status, remarks and approval time, while the stored
    ''' approved figures and approver are left alone. Both GetDayAppAmt overloads sum ReqLimit, so
    ''' this update changes those totals.
    ''' </summary>
    Public Sub UpdateApprovedReq1(ByVal stUpdatedReq As mdlStructureServer.UpdateStatusHo)
        Try
            Dim iClReqID As Integer
            Dim sClientCode As String
            sClientCode = stUpdatedReq.ClientCode
            iClReqID = stUpdatedReq.ReqIDClient
            Dim htTemp As Hashtable

            Dim dayreq As mdlCommon.DayReqWithChqImage

            If m_htLimitReqs.Contains(sClientCode) Then
                htTemp = CType(m_htLimitReqs.Item(sClientCode), Hashtable)

                If htTemp.Contains(iClReqID) Then
                    dayreq = CType(htTemp.Item(iClReqID), mdlCommon.DayReqWithChqImage)
                    dayreq.LimitReq.HORemarks = stUpdatedReq.HORemarks
                    dayreq.LimitReq.Status = stUpdatedReq.status
                    dayreq.LimitReq.ReqLimit.CashBuy = stUpdatedReq.AppLimit.CashBuy
                    dayreq.LimitReq.ReqLimit.CashSell = stUpdatedReq.AppLimit.CashSell
                    dayreq.LimitReq.ReqLimit.M2MLimitCash = stUpdatedReq.AppLimit.M2MLimitCash
                    dayreq.LimitReq.ReqLimit.M2MlimitFno = stUpdatedReq.AppLimit.M2MlimitFno
                    dayreq.LimitReq.ReqLimit.MarginCash = stUpdatedReq.AppLimit.MarginCash
                    dayreq.LimitReq.ReqLimit.MarginFno = stUpdatedReq.AppLimit.MarginFno
                    dayreq.LimitReq.ReqLimit.MarginValue = stUpdatedReq.AppLimit.MarginValue
                    dayreq.LimitReq.ReqLimit.FNOExposure = stUpdatedReq.AppLimit.FNOExposure
                    dayreq.LimitReq.ReqLimit.FNOOption = stUpdatedReq.AppLimit.FNOOption
                    dayreq.LimitReq.iAppDateTime = stUpdatedReq.iAppDateTime
                    htTemp.Item(iClReqID) = dayreq
                    m_htLimitReqs.Item(sClientCode) = htTemp
                Else
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Attaches image bytes and a file name to one request, creating the client and the entry when
    ''' missing. An entry created here has a default LimitReq. When AddLimitReq later supplies the
    ''' request, it fills in that record and keeps the image.
    ''' </summary>
    Public Sub AddChequeImage(ByVal sClientCode As String, ByVal iReqID As Integer, ByVal Image() As Byte, ByVal sFileName As String)
        Try

            Dim htTemp As Hashtable
            Dim dayreq As mdlCommon.DayReqWithChqImage

            Dim htTemp1 As Hashtable
            Dim dayreq1 As mdlCommon.DayReqWithChqImage
            If m_htLimitReqs.Contains(sClientCode) Then
                htTemp = CType(m_htLimitReqs.Item(sClientCode), Hashtable)

                If htTemp.Contains(iReqID) Then
                    dayreq = CType(htTemp.Item(iReqID), mdlCommon.DayReqWithChqImage)
                    dayreq.ImageData = Image
                    dayreq.ImageFileName = sFileName
                    htTemp.Item(iReqID) = dayreq
                Else
                    dayreq1 = New mdlCommon.DayReqWithChqImage
                    dayreq1.ImageData = Image
                    dayreq1.ImageFileName = sFileName
                    htTemp.Add(iReqID, dayreq1)
                End If
                m_htLimitReqs.Item(sClientCode) = htTemp
            Else
                htTemp1 = New Hashtable
                dayreq1 = New mdlCommon.DayReqWithChqImage
                dayreq1.ImageData = Image
                dayreq1.ImageFileName = sFileName
                htTemp1.Add(iReqID, dayreq1)
                m_htLimitReqs.Add(sClientCode, htTemp1)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Finds the request whose DocketNo equals the given number across all clients and sets its
    ''' image bytes; the stored file name is not touched. Only the first match in the tables'
    ''' enumeration order is updated, and that order is unspecified, so the choice among requests
    ''' sharing a docket number is not predictable.
    ''' </summary>
    Public Sub AddChequeImage(ByVal iDocketNo As Integer, ByVal Image() As Byte)
        Try
            Dim clonehtla As Hashtable
            ' The loop writes back into m_htLimitReqs, and assigning to a Hashtable while
            ' enumerating it makes the enumerator throw. The loop therefore walks a shallow clone,
            ' whose values are the same inner table objects.
            clonehtla = CType(m_htLimitReqs.Clone, Hashtable)
            Dim htTemp As Hashtable
            Dim dayreq As mdlCommon.DayReqWithChqImage
            Dim de As DictionaryEntry
            For Each de In clonehtla
                htTemp = CType(de.Value, Hashtable)
                ' Every inner table with at least one entry is searched, including a client
                ' holding a single request and no morning limit.
                If htTemp.Count > 0 Then
                    For Each der As DictionaryEntry In htTemp
                        ' Key 0 holds the morning record, which is not a DayReqWithChqImage.
                        ' Casting it would throw and abort the whole search through the catch.
                        If Not CInt(der.Key) = 0 Then
                            dayreq = CType(der.Value, mdlCommon.DayReqWithChqImage)
                            If dayreq.LimitReq.DocketNo = iDocketNo Then
                                dayreq.ImageData = Image
                                ' The inner table is changed while its own For Each is still open.
                                ' Leaving the method right away stops the enumerator from moving
                                ' on and throwing, and it also limits the update to the first
                                ' match.
                                htTemp(der.Key) = dayreq
                                m_htLimitReqs(de.Key) = htTemp
                                Exit Sub
                            End If
                        End If
                    Next
                End If
            Next
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the live inner table, not a copy, so a caller's changes go straight into the store.
    ''' The table mixes the key 0 morning record with request entries, so callers must skip key 0
    ''' before casting values. An unknown client gives Nothing.
    ''' </summary>
    Public Function GetLimitReqs(ByVal sClientCode As String) As Hashtable
        Try
            If m_htLimitReqs.Contains(sClientCode) Then Return CType(m_htLimitReqs.Item(sClientCode), Hashtable) Else Return Nothing
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try

    End Function

    Public Function GetClientCodes() As String()
        Try
            ' The array is sized to the number of clients; for an empty store the upper bound is
            ' -1, which gives a zero-length array. The codes come out in Hashtable order, which is
            ' unspecified.
            Dim sClientCodes(m_htLimitReqs.Count - 1) As String
            m_htLimitReqs.Keys.CopyTo(sClientCodes, 0)
            Return sClientCodes
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        ' Reached only after an exception, since the normal path has already returned.
        Return New String() {}
    End Function

    ''' <summary>
    ''' Flattens the request records of every client into one list, leaving out the morning records.
    ''' The items are the LimitReq parts only, without images, in unspecified order. An error
    ''' partway through returns Nothing rather than a partial list.
    ''' </summary>
    Public Function GetAllLimits() As ArrayList
        Try
            Dim alLimitReq As New ArrayList
            Dim deLimitReq, deInit As DictionaryEntry
            Dim htLimitReq, htInit As Hashtable
            Dim dayInitLimit As mdlCommon.DayReqWithChqImage
            Dim InitLimit, ReqLimit As mdlStructureServer.ReqLimitData
            For Each deLimitReq In m_htLimitReqs
                htLimitReq = CType(deLimitReq.Value, Hashtable)
                For Each deInit In htLimitReq
                    ' Key 0 is skipped because its value is an InitLimitData; casting it as a
                    ' request entry would throw and end the whole listing.
                    If CInt(deInit.Key) = 0 Then Continue For
                    dayInitLimit = CType(deInit.Value, mdlCommon.DayReqWithChqImage)
                    InitLimit = dayInitLimit.LimitReq
                    alLimitReq.Add(InitLimit)
                Next
            Next
            Return alLimitReq
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Lists the request records whose approver equals the given login id. It returns Nothing, not
    ''' an empty list, when nothing matches. Errors, including a Nothing login id, also return
    ''' Nothing, and they are not passed to ErrorLog.
    ''' </summary>
    Public Function GetApprovedLimitReqsUSerIDWise(ByVal LoginId As String) As ArrayList
        Try
            Dim alLimitReq As New ArrayList
            Dim deLimitReq, deInit As DictionaryEntry
            Dim htLimitReq, htInit As Hashtable
            Dim dayInitLimit As mdlCommon.DayReqWithChqImage
            Dim InitLimit, ReqLimit As mdlStructureServer.ReqLimitData
            Dim iRecordOpPerformed As Int16 = 0

            For Each deLimitReq In m_htLimitReqs
                htLimitReq = CType(deLimitReq.Value, Hashtable)

                For Each deInit In htLimitReq

                    If CInt(deInit.Key) = 0 Then Continue For
                    dayInitLimit = CType(deInit.Value, mdlCommon.DayReqWithChqImage)
                    InitLimit = dayInitLimit.LimitReq

                    ' The comparison is exact and case-sensitive; the login is trimmed here, and
                    ' UpdateApprovedReq stores the approver trimmed.
                    If InitLimit.ApprovedBy = LoginId.Trim Then
                        alLimitReq.Add(InitLimit)
                        iRecordOpPerformed = 1
                    End If

                Next
            Next

            ' The flag is set on the first match, so any match returns the list and none returns
            ' Nothing.
            If iRecordOpPerformed = 1 Then
                Return alLimitReq
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Returns the distinct branch names of clients that hold at least one request, each stored as
    ''' both key and value. A client with requests but no morning record yields String.Empty from
    ''' GetBranchName, so an empty string can appear among the names.
    ''' </summary>
    Public Function GetAllDayReqBrForHo() As Hashtable
        Try
            Dim htGroup As Hashtable
            Dim alLimitReq As New ArrayList

            Dim deLimitReq, deInit As DictionaryEntry
            Dim htLimitReq, htInit As Hashtable
            Dim dayInitLimit As mdlCommon.DayReqWithChqImage
            Dim InitLimit, ReqLimit As mdlStructureServer.ReqLimitData
            htGroup = New Hashtable
            For Each deLimitReq In m_htLimitReqs
                htLimitReq = CType(deLimitReq.Value, Hashtable)
                For Each deInit In htLimitReq
                    If CInt(deInit.Key) = 0 Then Continue For
                    dayInitLimit = CType(deInit.Value, mdlCommon.DayReqWithChqImage)
                    InitLimit = dayInitLimit.LimitReq
                    alLimitReq.Add(InitLimit)
                    ' GetBranchName reads the client's key 0 record on each call, so the branch
                    ' comes from the morning record, not from the request.
                    If Not htGroup.Contains(GetBranchName(InitLimit.ClientCode)) Then
                        htGroup.Add(GetBranchName(InitLimit.ClientCode), GetBranchName(InitLimit.ClientCode))
                    End If
                Next
            Next
            Return htGroup
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Returns the distinct client codes that hold at least one request, each stored as both key
    ''' and value. The code is read from the request record itself. The record-based AddLimitReq
    ''' overloads also use that code as the outer key, while the three-argument overload files the
    ''' entry under whatever code it is given.
    ''' </summary>
    Public Function GetAllDayReqClForHo() As Hashtable
        Try
            Dim htGroup As Hashtable
            Dim alLimitReq As New ArrayList

            Dim deLimitReq, deInit As DictionaryEntry
            Dim htLimitReq, htInit As Hashtable
            Dim dayInitLimit As mdlCommon.DayReqWithChqImage
            Dim InitLimit, ReqLimit As mdlStructureServer.ReqLimitData
            htGroup = New Hashtable
            For Each deLimitReq In m_htLimitReqs
                htLimitReq = CType(deLimitReq.Value, Hashtable)
                For Each deInit In htLimitReq
                    If CInt(deInit.Key) = 0 Then Continue For
                    dayInitLimit = CType(deInit.Value, mdlCommon.DayReqWithChqImage)
                    InitLimit = dayInitLimit.LimitReq
                    alLimitReq.Add(InitLimit)
                    If Not htGroup.Contains(InitLimit.ClientCode) Then
                        htGroup.Add(InitLimit.ClientCode, InitLimit.ClientCode)
                    End If
                Next
            Next
            Return htGroup
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Reads the branch code from the client's morning record. An unknown client, a client without
    ''' key 0, or an error all end in String.Empty.
    ''' </summary>
    Public Function GetBranchCode(ByVal sClientCode As String) As String
        Try
            If m_htLimitReqs.Contains(sClientCode) Then
                Dim htTemp As Hashtable
                htTemp = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                If htTemp.Contains(0) Then
                    Dim InitLimit As mdlStructureServer.InitLimitData
                    InitLimit = CType(htTemp.Item(0), mdlStructureServer.InitLimitData)
                    Return InitLimit.BranchCode
                End If
            Else
                Return String.Empty
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return String.Empty
    End Function


    ''' <summary>
    ''' Same lookup as GetBranchCode for the branch name; GetAllDayReqBrForHo depends on this
    ''' returning String.Empty for clients without a morning record.
    ''' </summary>
    Public Function GetBranchName(ByVal sClientCode As String) As String
        Try
            If m_htLimitReqs.Contains(sClientCode) Then
                Dim htTemp As Hashtable
                htTemp = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                If htTemp.Contains(0) Then
                    Dim InitLimit As mdlStructureServer.InitLimitData
                    InitLimit = CType(htTemp.Item(0), mdlStructureServer.InitLimitData)
                    Return InitLimit.BranchName
                End If
            Else
                Return String.Empty
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return String.Empty
    End Function

    ''' <summary>
    ''' Reads the cash deposit from the morning record. The miss and error paths have no Return, so
    ''' the function returns the default 0. A deposit of 0 therefore looks the same as an unknown
    ''' client or a missing morning record.
    ''' </summary>
    Public Function GetCashDepositAmt(ByVal sClientCode As String) As Single
        Try
            If m_htLimitReqs.Contains(sClientCode) Then
                Dim htTemp As Hashtable
                htTemp = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                If htTemp.Contains(0) Then
                    Dim InitLimit As mdlStructureServer.InitLimitData
                    InitLimit = CType(htTemp.Item(0), mdlStructureServer.InitLimitData)
                    Return InitLimit.InitLimit.DepositCash
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Same as GetCashDepositAmt for the FNO deposit, with the same default of 0 on every miss.
    ''' </summary>
    Public Function GetFnoDepositAmt(ByVal sClientCode As String) As Single
        Try
            If m_htLimitReqs.Contains(sClientCode) Then
                Dim htTemp As Hashtable
                htTemp = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                If htTemp.Contains(0) Then
                    Dim InitLimit As mdlStructureServer.InitLimitData
                    InitLimit = CType(htTemp.Item(0), mdlStructureServer.InitLimitData)
                    Return InitLimit.InitLimit.DepositFno
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Returns the cash margin from the morning record, not from any approved request;
    ''' GetMaxMarginCash gives the latest approved figure instead. Misses return 0.
    ''' </summary>
    Public Function GetAppMargin(ByVal sClientCode As String) As Single
        Try
            If m_htLimitReqs.Contains(sClientCode) Then
                Dim htTemp As Hashtable
                htTemp = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                If htTemp.Contains(0) Then
                    Dim InitLimit As mdlStructureServer.InitLimitData
                    InitLimit = CType(htTemp.Item(0), mdlStructureServer.InitLimitData)
                    Return InitLimit.InitLimit.MarginCash
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' FNO counterpart of GetAppMargin, read from the morning record only, with 0 on every miss.
    ''' </summary>
    Public Function GetAppMarginFNO(ByVal sClientCode As String) As Single
        Try
            If m_htLimitReqs.Contains(sClientCode) Then
                Dim htTemp As Hashtable
                htTemp = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                If htTemp.Contains(0) Then
                    Dim InitLimit As mdlStructureServer.InitLimitData
                    InitLimit = CType(htTemp.Item(0), mdlStructureServer.InitLimitData)
                    Return InitLimit.InitLimit.MarginFno
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Reads the client group from the morning record; every miss and every error returns
    ''' String.Empty.
    ''' </summary>
    Public Function GetClientGroup(ByVal sClientCode As String) As String
        Try
            If m_htLimitReqs.Contains(sClientCode) Then
                Dim htTemp As Hashtable
                htTemp = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                If htTemp.Contains(0) Then
                    Dim InitLimit As mdlStructureServer.InitLimitData
                    InitLimit = CType(htTemp.Item(0), mdlStructureServer.InitLimitData)
                    Return InitLimit.ClientGRP
                End If
            Else
                Return String.Empty
            End If
        Catch ex As Exception
            ErrorLog(ex)
            Return String.Empty
        End Try
        Return String.Empty
    End Function

    ''' <summary>
    ''' Reads the client category from the morning record, with String.Empty on every miss or error.
    ''' </summary>
    Public Function GetClientCategory(ByVal sClientCode As String) As String
        Try
            If m_htLimitReqs.Contains(sClientCode) Then
                Dim htTemp As Hashtable
                htTemp = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                If htTemp.Contains(0) Then
                    Dim InitLimit As mdlStructureServer.InitLimitData
                    InitLimit = CType(htTemp.Item(0), mdlStructureServer.InitLimitData)
                    Return InitLimit.ClientCategory
                End If
            Else
                Return String.Empty
            End If
        Catch ex As Exception
            ErrorLog(ex)
            Return String.Empty
        End Try
        Return String.Empty
    End Function


    ''' <summary>
    ''' CLng rounds the holding to a whole number, with halves going to the even neighbour, before
    ''' it is returned as a Single; for example 1234.5 becomes 1234 and 1235.5 becomes 1236. Misses
    ''' return 0.
    ''' </summary>
    Public Function GetHolding(ByVal sClientCode As String) As Single
        Try
            If m_htLimitReqs.Contains(sClientCode) Then
                Dim htTemp As Hashtable
                htTemp = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                If htTemp.Contains(0) Then
                    Dim InitLimit As mdlStructureServer.InitLimitData
                    InitLimit = CType(htTemp.Item(0), mdlStructureServer.InitLimitData)
                    Return CLng(InitLimit.Holding)
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function


    ''' <summary>
    ''' Rounded the same way as GetHolding, so a ledger of -10.5 comes back as -10; an unknown
    ''' client or a missing morning record returns 0.
    ''' </summary>
    Public Function GetLedger(ByVal sClientCode As String) As Single
        Try
            If m_htLimitReqs.Contains(sClientCode) Then
                Dim htTemp As Hashtable
                htTemp = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                If htTemp.Contains(0) Then
                    Dim InitLimit As mdlStructureServer.InitLimitData
                    InitLimit = CType(htTemp.Item(0), mdlStructureServer.InitLimitData)
                    Return CLng(InitLimit.Ledger)
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Copies one approved M2M figure from a request into the client's morning record. Segment "C"
    ''' updates the FNO figure and any other segment updates the cash figure, matching the segment
    ''' filters in GetMaxM2MlimitFno ("C") and GetMaxM2MLimitCash ("E"). An unknown client changes
    ''' nothing.
    ''' </summary>
    Public Sub UpdateMorningLimit(ByVal stLimitReq As mdlStructureServer.ReqLimitData)
        Try
            Dim deInitLimit As DictionaryEntry
            Dim htInitLimit As Hashtable
            Dim InitLimit As New mdlStructureServer.InitLimitData
            If m_htLimitReqs.Contains(stLimitReq.ClientCode) Then
                htInitLimit = CType(m_htLimitReqs.Item(stLimitReq.ClientCode), Hashtable)
                ' The loop exists only to find key 0; the write happens after it at the next step,
                ' because assigning into the table inside the For Each would make the enumerator
                ' throw.
                For Each deInitLimit In htInitLimit
                    If CInt(deInitLimit.Key) = 0 Then
                        InitLimit = CType(deInitLimit.Value, mdlStructureServer.InitLimitData)
                        If stLimitReq.Segment = "C" Then
                            InitLimit.InitLimit.M2MlimitFno = stLimitReq.AppLimit.M2MlimitFno
                        Else
                            InitLimit.InitLimit.M2MLimitCash = stLimitReq.AppLimit.M2MLimitCash
                        End If
                    End If
                Next
                ' If the client has no key 0 entry, InitLimit is still the new default record, and
                ' that default record is what gets stored under key 0.
                htInitLimit.Item(0) = InitLimit
                m_htLimitReqs.Item(stLimitReq.ClientCode) = htInitLimit
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' With itype 1, the amount becomes the cash margin of the client's morning record. The record
    ''' is then written back under key 0 after the loop, for the same enumeration reason as in
    ''' UpdateMorningLimit. An unknown client changes nothing.
    ''' </summary>
    Public Sub UpdateMorningLimit1(ByVal iamt As Single, ByVal itype As Integer, ByVal clientcode As String)
        Try
            Dim deInitLimit As DictionaryEntry
            Dim htInitLimit As Hashtable
            Dim InitLimit As New mdlStructureServer.InitLimitData
            If m_htLimitReqs.Contains(clientcode) Then
                htInitLimit = CType(m_htLimitReqs.Item(clientcode), Hashtable)
                For Each deInitLimit In htInitLimit
                    If CInt(deInitLimit.Key) = 0 Then
                        InitLimit = CType(deInitLimit.Value, mdlStructureServer.InitLimitData)
                        Select Case itype
                            Case 1
                                InitLimit.InitLimit.MarginCash = iamt
                            Case 2
                                InitLimit.InitLimit.MarginCash = InitLimit.InitLimit.MarginCash
                            Case 3
                                InitLimit.InitLimit.MarginFno = InitLimit.InitLimit.MarginFno
                        End Select

                    End If
                Next
                ' As in UpdateMorningLimit, a client without key 0 receives the default record
                ' built at the start.
                htInitLimit.Item(0) = InitLimit
                m_htLimitReqs.Item(clientcode) = htInitLimit
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns a positional list of trimmed branch remarks, request mode and request time, in that
    ''' order, so callers index it by position. An unknown client or request gives an empty list,
    ''' and an error gives Nothing.
    ''' </summary>
    Public Function GetBranchRemarkReqTimeAndMode(ByVal sClientCode As String, ByVal ReqIDClient As Integer) As ArrayList
        Dim alInfo As New ArrayList
        Try
            Dim htReqs As New Hashtable
            Dim dayreq As mdlCommon.DayReqWithChqImage
            If m_htLimitReqs.Contains(sClientCode) Then
                htReqs = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                If htReqs.Contains(ReqIDClient) Then
                    dayreq = CType(htReqs.Item(ReqIDClient), mdlCommon.DayReqWithChqImage)
                    alInfo.Add(dayreq.LimitReq.BranchRemarks.Trim)
                    alInfo.Add(dayreq.LimitReq.RequestMode)
                    alInfo.Add(dayreq.LimitReq.iReqDateTime)
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
        Return alInfo
    End Function


    ''' <summary>
    ''' Despite the name, returns the cash-buy figure of the most recently approved request, not the
    ''' largest one. Approved amounts are put in a SortedList keyed by approval time, and the last
    ''' entry is taken. For example, approvals at times 100 (5000) and 200 (3000) give 3000. With no
    ''' qualifying approval it falls back to the morning record's figure.
    ''' </summary>
    Public Function GetMaxCashBuy(ByVal sClientCode As String) As Single
        Try
            Dim slDateAppLimit As New SortedList
            Dim iCount As Integer = 0
            Dim deInitLimit As DictionaryEntry
            Dim LimitReq As mdlStructureServer.ReqLimitData
            Dim InitLimit As mdlStructureServer.InitLimitData
            Dim dayInitLimit As mdlCommon.DayReqWithChqImage
            Dim dayReqLimit As mdlCommon.DayReqWithChqImage
            Dim htInitLimit As New Hashtable
            If m_htLimitReqs.Contains(sClientCode) Then
                htInitLimit = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                For Each deInitLimit In htInitLimit
                    If CInt(deInitLimit.Key) = 0 Then Continue For
                    LimitReq = New mdlStructureServer.ReqLimitData
                    dayReqLimit = CType(deInitLimit.Value, mdlCommon.DayReqWithChqImage)
                    LimitReq = dayReqLimit.LimitReq
                    ' An approval time of 0 means the request was never approved. An amount of 0
                    ' is skipped as well, so an approval that set the figure to 0 is ignored, and
                    ' an earlier nonzero approval or the morning figure is used instead.
                    If LimitReq.iAppDateTime <> 0 AndAlso LimitReq.AppLimit.CashBuy <> 0 Then
                        ' SortedList.Add throws on a duplicate key. Two requests approved with the
                        ' same time value therefore land in the catch, and the function returns 0.
                        slDateAppLimit.Add(LimitReq.iAppDateTime, LimitReq.AppLimit.CashBuy)
                        iCount = 1
                    End If
                Next
            End If
            ' When the client is unknown, htInitLimit is the empty table created above. The client
            ' then has no morning record, and the function yields 0, either through a default
            ' record or through the catch.
            If iCount = 0 Then
                Dim iAppDateTime As Long
                Dim ifltAppLimit As Single
                InitLimit = New mdlStructureServer.InitLimitData
                InitLimit = CType(htInitLimit.Item(0), mdlStructureServer.InitLimitData)
                InitLimit = CType(htInitLimit.Item(0), mdlStructureServer.InitLimitData)
                ifltAppLimit = CLng(InitLimit.InitLimit.CashBuy)
                Return ifltAppLimit
            Else
                ' The last index holds the largest approval time. CLng rounds the amount, halves
                ' to even, so 2500.5 gives 2500 and 2501.5 gives 2502.
                Return CLng(slDateAppLimit.GetByIndex(slDateAppLimit.Count - 1))
            End If
        Catch ex As Exception
            ErrorLog(ex)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Same latest-approval rule and fallback as GetMaxCashBuy, applied to the cash-sell figure.
    ''' </summary>
    Public Function GetMaxCashSell(ByVal sClientCode As String) As Single
        Try
            Dim slDateAppLimit As New SortedList
            Dim iCount As Integer = 0
            Dim deInitLimit As DictionaryEntry
            Dim LimitReq As mdlStructureServer.ReqLimitData
            Dim InitLimit As mdlStructureServer.InitLimitData
            Dim dayInitLimit As mdlCommon.DayReqWithChqImage
            Dim dayReqLimit As mdlCommon.DayReqWithChqImage
            Dim htInitLimit As New Hashtable
            If m_htLimitReqs.Contains(sClientCode) Then
                htInitLimit = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                For Each deInitLimit In htInitLimit
                    If CInt(deInitLimit.Key) = 0 Then Continue For
                    LimitReq = New mdlStructureServer.ReqLimitData
                    dayReqLimit = CType(deInitLimit.Value, mdlCommon.DayReqWithChqImage)
                    LimitReq = dayReqLimit.LimitReq
                    If LimitReq.iAppDateTime <> 0 AndAlso LimitReq.AppLimit.CashSell <> 0 Then
                        slDateAppLimit.Add(LimitReq.iAppDateTime, LimitReq.AppLimit.CashSell)
                        iCount = 1
                    End If
                Next
            End If
            If iCount = 0 Then
                Dim iAppDateTime As Long
                Dim ifltAppLimit As Single
                InitLimit = New mdlStructureServer.InitLimitData
                InitLimit = CType(htInitLimit.Item(0), mdlStructureServer.InitLimitData)
                InitLimit = CType(htInitLimit.Item(0), mdlStructureServer.InitLimitData)
                ifltAppLimit = CLng(InitLimit.InitLimit.CashSell)
                Return ifltAppLimit
            Else
                Return CLng(slDateAppLimit.GetByIndex(slDateAppLimit.Count - 1))
            End If
        Catch ex As Exception
            ErrorLog(ex)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Same latest-approval rule as GetMaxCashBuy for the cash M2M figure, restricted to requests
    ''' whose segment is "E".
    ''' </summary>
    Public Function GetMaxM2MLimitCash(ByVal sClientCode As String) As Single
        Try
            Dim slDateAppLimit As New SortedList
            Dim iCount As Integer = 0
            Dim deInitLimit As DictionaryEntry
            Dim LimitReq As mdlStructureServer.ReqLimitData
            Dim InitLimit As mdlStructureServer.InitLimitData
            Dim dayInitLimit As mdlCommon.DayReqWithChqImage
            Dim dayReqLimit As mdlCommon.DayReqWithChqImage
            Dim htInitLimit As New Hashtable
            If m_htLimitReqs.Contains(sClientCode) Then
                htInitLimit = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                For Each deInitLimit In htInitLimit
                    If CInt(deInitLimit.Key) = 0 Then Continue For
                    LimitReq = New mdlStructureServer.ReqLimitData
                    dayReqLimit = CType(deInitLimit.Value, mdlCommon.DayReqWithChqImage)
                    LimitReq = dayReqLimit.LimitReq
                    ' The "E" filter keeps FNO-segment approvals from feeding the cash M2M figure;
                    ' UpdateMorningLimit writes this figure for segments other than "C".
                    If LimitReq.iAppDateTime <> 0 AndAlso LimitReq.AppLimit.M2MLimitCash <> 0 AndAlso LimitReq.Segment = "E" Then
                        slDateAppLimit.Add(LimitReq.iAppDateTime, LimitReq.AppLimit.M2MLimitCash)
                        iCount = 1
                    End If
                Next
            End If
            If iCount = 0 Then
                Dim iAppDateTime As Long
                Dim ifltAppLimit As Single
                InitLimit = New mdlStructureServer.InitLimitData
                InitLimit = CType(htInitLimit.Item(0), mdlStructureServer.InitLimitData)
                InitLimit = CType(htInitLimit.Item(0), mdlStructureServer.InitLimitData)
                ifltAppLimit = CLng(InitLimit.InitLimit.M2MLimitCash)
                Return ifltAppLimit
            Else
                Return CLng(slDateAppLimit.GetByIndex(slDateAppLimit.Count - 1))
            End If
        Catch ex As Exception
            ErrorLog(ex)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Same latest-approval rule as GetMaxCashBuy for the FNO M2M figure, restricted to segment "C"
    ''' requests.
    ''' </summary>
    Public Function GetMaxM2MlimitFno(ByVal sClientCode As String) As Single
        Try
            Dim slDateAppLimit As New SortedList
            Dim iCount As Integer = 0
            Dim deInitLimit As DictionaryEntry
            Dim LimitReq As mdlStructureServer.ReqLimitData
            Dim InitLimit As mdlStructureServer.InitLimitData
            Dim dayInitLimit As mdlCommon.DayReqWithChqImage
            Dim dayReqLimit As mdlCommon.DayReqWithChqImage
            Dim htInitLimit As New Hashtable
            If m_htLimitReqs.Contains(sClientCode) Then
                htInitLimit = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                For Each deInitLimit In htInitLimit
                    If CInt(deInitLimit.Key) = 0 Then Continue For
                    LimitReq = New mdlStructureServer.ReqLimitData
                    dayReqLimit = CType(deInitLimit.Value, mdlCommon.DayReqWithChqImage)
                    LimitReq = dayReqLimit.LimitReq
                    ' Only segment "C" approvals count here, the same segment for which
                    ' UpdateMorningLimit copies this figure into the morning record.
                    If LimitReq.iAppDateTime <> 0 AndAlso LimitReq.AppLimit.M2MlimitFno <> 0 AndAlso LimitReq.Segment = "C" Then
                        slDateAppLimit.Add(LimitReq.iAppDateTime, LimitReq.AppLimit.M2MlimitFno)
                        iCount = 1
                    End If
                Next
            End If
            If iCount = 0 Then
                Dim iAppDateTime As Long
                Dim ifltAppLimit As Single
                InitLimit = New mdlStructureServer.InitLimitData
                InitLimit = CType(htInitLimit.Item(0), mdlStructureServer.InitLimitData)
                InitLimit = CType(htInitLimit.Item(0), mdlStructureServer.InitLimitData)
                ifltAppLimit = CLng(InitLimit.InitLimit.M2MlimitFno)
                Return ifltAppLimit
            Else
                Return CLng(slDateAppLimit.GetByIndex(slDateAppLimit.Count - 1))
            End If
        Catch ex As Exception
            ErrorLog(ex)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Same latest-approval rule and morning fallback as GetMaxCashBuy for the FNO exposure figure,
    ''' with no segment filter.
    ''' </summary>
    Public Function GetMaxFNOExposure(ByVal sClientCode As String) As Single
        Try
            Dim slDateAppLimit As New SortedList
            Dim iCount As Integer = 0
            Dim deInitLimit As DictionaryEntry
            Dim LimitReq As mdlStructureServer.ReqLimitData
            Dim InitLimit As mdlStructureServer.InitLimitData
            Dim dayInitLimit As mdlCommon.DayReqWithChqImage
            Dim dayReqLimit As mdlCommon.DayReqWithChqImage
            Dim htInitLimit As New Hashtable
            If m_htLimitReqs.Contains(sClientCode) Then
                htInitLimit = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                For Each deInitLimit In htInitLimit
                    If CInt(deInitLimit.Key) = 0 Then Continue For
                    LimitReq = New mdlStructureServer.ReqLimitData
                    dayReqLimit = CType(deInitLimit.Value, mdlCommon.DayReqWithChqImage)
                    LimitReq = dayReqLimit.LimitReq
                    If LimitReq.iAppDateTime <> 0 AndAlso LimitReq.AppLimit.FNOExposure <> 0 Then
                        slDateAppLimit.Add(LimitReq.iAppDateTime, LimitReq.AppLimit.FNOExposure)
                        iCount = 1
                    End If
                Next
            End If
            If iCount = 0 Then
                Dim iAppDateTime As Long
                Dim ifltAppLimit As Single
                InitLimit = New mdlStructureServer.InitLimitData
                InitLimit = CType(htInitLimit.Item(0), mdlStructureServer.InitLimitData)
                InitLimit = CType(htInitLimit.Item(0), mdlStructureServer.InitLimitData)
                ifltAppLimit = CLng(InitLimit.InitLimit.FNOExposure)
                Return ifltAppLimit
            Else
                Return CLng(slDateAppLimit.GetByIndex(slDateAppLimit.Count - 1))
            End If
        Catch ex As Exception
            ErrorLog(ex)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Same latest-approval rule and morning fallback as GetMaxCashBuy for the FNO option figure,
    ''' with no segment filter.
    ''' </summary>
    Public Function GetMaxFNOOption(ByVal sClientCode As String) As Single
        Try
            Dim slDateAppLimit As New SortedList
            Dim iCount As Integer = 0
            Dim deInitLimit As DictionaryEntry
            Dim LimitReq As mdlStructureServer.ReqLimitData
            Dim InitLimit As mdlStructureServer.InitLimitData
            Dim dayInitLimit As mdlCommon.DayReqWithChqImage
            Dim dayReqLimit As mdlCommon.DayReqWithChqImage
            Dim htInitLimit As New Hashtable
            If m_htLimitReqs.Contains(sClientCode) Then
                htInitLimit = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                For Each deInitLimit In htInitLimit
                    If CInt(deInitLimit.Key) = 0 Then Continue For
                    LimitReq = New mdlStructureServer.ReqLimitData
                    dayReqLimit = CType(deInitLimit.Value, mdlCommon.DayReqWithChqImage)
                    LimitReq = dayReqLimit.LimitReq
                    If LimitReq.iAppDateTime <> 0 AndAlso LimitReq.AppLimit.FNOOption <> 0 Then
                        slDateAppLimit.Add(LimitReq.iAppDateTime, LimitReq.AppLimit.FNOOption)
                        iCount = 1
                    End If
                Next
            End If
            If iCount = 0 Then
                Dim iAppDateTime As Long
                Dim ifltAppLimit As Single
                InitLimit = New mdlStructureServer.InitLimitData
                InitLimit = CType(htInitLimit.Item(0), mdlStructureServer.InitLimitData)
                InitLimit = CType(htInitLimit.Item(0), mdlStructureServer.InitLimitData)
                ifltAppLimit = CLng(InitLimit.InitLimit.FNOOption)
                Return ifltAppLimit
            Else
                Return CLng(slDateAppLimit.GetByIndex(slDateAppLimit.Count - 1))
            End If
        Catch ex As Exception
            ErrorLog(ex)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Same latest-approval rule and morning fallback as GetMaxCashBuy for the FNO margin, with no
    ''' segment filter.
    ''' </summary>
    Public Function GetMaxMarginFno(ByVal sClientCode As String) As Single
        Try
            Dim slDateAppLimit As New SortedList
            Dim iCount As Integer = 0
            Dim deInitLimit As DictionaryEntry
            Dim LimitReq As mdlStructureServer.ReqLimitData
            Dim InitLimit As mdlStructureServer.InitLimitData
            Dim dayInitLimit As mdlCommon.DayReqWithChqImage
            Dim dayReqLimit As mdlCommon.DayReqWithChqImage
            Dim htInitLimit As New Hashtable
            If m_htLimitReqs.Contains(sClientCode) Then
                htInitLimit = CType(m_htLimitReqs.Item(sClientCode), Hashtable)

                For Each deInitLimit In htInitLimit

                    If CInt(deInitLimit.Key) = 0 Then Continue For

                    LimitReq = New mdlStructureServer.ReqLimitData
                    dayReqLimit = CType(deInitLimit.Value, mdlCommon.DayReqWithChqImage)
                    LimitReq = dayReqLimit.LimitReq
                    If LimitReq.iAppDateTime <> 0 AndAlso LimitReq.AppLimit.MarginFno <> 0 Then
                        slDateAppLimit.Add(LimitReq.iAppDateTime, LimitReq.AppLimit.MarginFno)
                        iCount = 1
                    End If
                Next
            End If
            If iCount = 0 Then
                Dim iAppDateTime As Long
                Dim ifltAppLimit As Single
                InitLimit = New mdlStructureServer.InitLimitData
                InitLimit = CType(htInitLimit.Item(0), mdlStructureServer.InitLimitData)
                InitLimit = CType(htInitLimit.Item(0), mdlStructureServer.InitLimitData)
                ifltAppLimit = CLng(InitLimit.InitLimit.MarginFno)
                Return ifltAppLimit
            Else
                Return CLng(slDateAppLimit.GetByIndex(slDateAppLimit.Count - 1))
            End If
        Catch ex As Exception
            ErrorLog(ex)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Same latest-approval rule and morning fallback as GetMaxCashBuy for the cash margin;
    ''' GetAppMargin, by contrast, reads only the morning figure.
    ''' </summary>
    Public Function GetMaxMarginCash(ByVal sClientCode As String) As Single
        Try
            Dim slDateAppLimit As New SortedList
            Dim iCount As Integer = 0
            Dim deInitLimit As DictionaryEntry
            Dim LimitReq As mdlStructureServer.ReqLimitData
            Dim InitLimit As mdlStructureServer.InitLimitData
            Dim dayInitLimit As mdlCommon.DayReqWithChqImage
            Dim dayReqLimit As mdlCommon.DayReqWithChqImage
            Dim htInitLimit As New Hashtable
            If m_htLimitReqs.Contains(sClientCode) Then
                htInitLimit = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                For Each deInitLimit In htInitLimit
                    If CInt(deInitLimit.Key) = 0 Then Continue For
                    LimitReq = New mdlStructureServer.ReqLimitData
                    dayReqLimit = CType(deInitLimit.Value, mdlCommon.DayReqWithChqImage)
                    LimitReq = dayReqLimit.LimitReq
                    If LimitReq.iAppDateTime <> 0 AndAlso LimitReq.AppLimit.MarginCash <> 0 Then
                        slDateAppLimit.Add(LimitReq.iAppDateTime, LimitReq.AppLimit.MarginCash)
                        iCount = 1
                    End If
                Next
            End If
            If iCount = 0 Then
                Dim iAppDateTime As Long
                Dim ifltAppLimit As Single
                InitLimit = New mdlStructureServer.InitLimitData
                InitLimit = CType(htInitLimit.Item(0), mdlStructureServer.InitLimitData)
                InitLimit = CType(htInitLimit.Item(0), mdlStructureServer.InitLimitData)
                ifltAppLimit = CLng(InitLimit.InitLimit.MarginCash)
                Return ifltAppLimit
            Else
                Return CLng(slDateAppLimit.GetByIndex(slDateAppLimit.Count - 1))
            End If
        Catch ex As Exception
            ErrorLog(ex)
            Return 0
        End Try
    End Function


    ''' <summary>
    ''' Reads the client name from the morning record, returning String.Empty for an unknown client,
    ''' a missing key 0 or an error.
    ''' </summary>
    Public Function GetClientName(ByVal sClientCode As String) As String
        Try
            If m_htLimitReqs.Contains(sClientCode) Then
                Dim htTemp As Hashtable
                htTemp = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                If htTemp.Contains(0) Then
                    Dim InitLimit As mdlStructureServer.InitLimitData
                    InitLimit = CType(htTemp.Item(0), mdlStructureServer.InitLimitData)
                    Return InitLimit.ClientName
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return String.Empty
    End Function

    ''' <summary>
    ''' Unlike most lookups here, the client code is trimmed first, so " AB12 " finds the entry
    ''' stored under "AB12". Misses give String.Empty.
    ''' </summary>
    Public Function GetGroupID(ByVal sClientCode As String) As String

        Try
            If m_htLimitReqs.Contains(sClientCode.Trim) Then
                Dim htTemp As Hashtable
                Dim InitLimit As mdlStructureServer.InitLimitData
                htTemp = CType(m_htLimitReqs.Item(sClientCode.Trim), Hashtable)
                If htTemp.Contains(0) Then
                    InitLimit = CType(htTemp.Item(0), mdlStructureServer.InitLimitData)
                    Return InitLimit.GroupID
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return String.Empty
    End Function
    ''' <summary>
    ''' Writes one request's image bytes to a new file in the application's startup folder and
    ''' returns its path, or String.Empty when the request is missing or the write fails. The name
    ''' is "Image" plus Rnd scaled to 100000, so a draw of 0.5 gives "Image50000", and fractional
    ''' draws can add decimal digits. The caller owns the file and can remove it with
    ''' DeleteChqImageFile.
    ''' </summary>
    Public Function GetChqImageFile(ByVal sClientCode As String, ByVal iReqID As Integer) As String
        Try
            Dim fs As FileStream
            Dim w As BinaryWriter
            Dim sFileName As String
            Dim dayreq As mdlCommon.DayReqWithChqImage
            If m_htLimitReqs.Contains(sClientCode) Then
                Dim htTemp As Hashtable = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                If htTemp.Contains(iReqID) Then
                    Randomize(Now.Millisecond)
                    sFileName = Application.StartupPath & "\" & "Image" & CStr(Rnd() * 100000)
                    fs = New FileStream(sFileName, FileMode.OpenOrCreate, FileAccess.Write)
                    ' If the write fails, for example because the entry holds no image bytes and
                    ' BinaryWriter.Write rejects Nothing, the partial file is closed and deleted.
                    ' The error is then rethrown to the outer catch, which logs it and returns
                    ' String.Empty.
                    Try
                        w = New BinaryWriter(fs)
                        dayreq = CType(htTemp.Item(iReqID), mdlCommon.DayReqWithChqImage)
                        w.Write(dayreq.ImageData)
                        w.Flush()
                        w.Close()
                    Catch
                        fs.Close()
                        File.Delete(sFileName)
                        Throw
                    End Try
                    fs.Close()
                    w = Nothing
                    fs.Dispose()
                    Return sFileName
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return String.Empty
    End Function

    ''' <summary>
    ''' True only when the morning record's closed flag is exactly "LC". The code is trimmed before
    ''' lookup, and an unknown client, a missing key 0 or an error all return the default False.
    ''' </summary>
    Public Function IsClCdLimitClosed(ByVal sClientCode As String) As Boolean
        Try
            If m_htLimitReqs.Contains(sClientCode.Trim) Then
                Dim htTemp As Hashtable
                Dim InitLimit As mdlStructureServer.InitLimitData
                htTemp = CType(m_htLimitReqs.Item(sClientCode.Trim), Hashtable)
                If htTemp.Contains(0) Then
                    InitLimit = CType(htTemp.Item(0), mdlStructureServer.InitLimitData)
                    If InitLimit.LimitClosed = "LC" Then Return True Else Return False
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    ''' <summary>
    ''' Sums the requested M2M figures of approved requests that the current user both raised and
    ''' approved. Segment "E" adds the cash figure and every other segment adds the FNO figure. CLng
    ''' rounds after each addition, so 1000.4 then 250.6 gives 1000 and then 1251. An error returns
    ''' Nothing, which is 0 as a Long.
    ''' </summary>
    Public Function GetDayAppAmt() As Long
        Try
            Dim deInitLimit As DictionaryEntry
            Dim deLimitReq As DictionaryEntry
            Dim htInitLimit As Hashtable
            Dim htLimitReq As Hashtable
            Dim LimitReq As mdlStructureServer.ReqLimitData
            Dim dayReqLimit As mdlCommon.DayReqWithChqImage
            Dim lTotAmt As Long

            lTotAmt = 0
            For Each deInitLimit In m_htLimitReqs
                htInitLimit = CType(deInitLimit.Value, Hashtable)
                For Each deLimitReq In htInitLimit
                    If CInt(deLimitReq.Key) = 0 Then Continue For
                    dayReqLimit = CType(deLimitReq.Value, mdlCommon.DayReqWithChqImage)
                    LimitReq = dayReqLimit.LimitReq
                    ' All three conditions must hold, so a request approved by someone else or
                    ' raised by someone else is not counted.
                    If LimitReq.Status = mdlStructureServer.eStatus.Approved AndAlso LimitReq.RequestedBy = mdlCommon.gblVar.UserID AndAlso LimitReq.ApprovedBy = mdlCommon.gblVar.UserID Then
                        If LimitReq.Segment = "E" Then
                            lTotAmt = CLng(lTotAmt + LimitReq.ReqLimit.M2MLimitCash)
                        Else
                            lTotAmt = CLng(lTotAmt + LimitReq.ReqLimit.M2MlimitFno)
                        End If
                    End If
                Next
            Next
            Return lTotAmt
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same filter as the parameterless overload but for the given login id, trimmed. The cash M2M
    ''' figure is added for every matching request regardless of segment, with the same per-step
    ''' rounding.
    ''' </summary>
    Public Function GetDayAppAmt(ByVal sLoginID As String) As Long
        Try
            Dim deInitLimit As DictionaryEntry
            Dim deLimitReq As DictionaryEntry
            Dim htInitLimit As Hashtable
            Dim htLimitReq As Hashtable
            Dim LimitReq As mdlStructureServer.ReqLimitData
            Dim dayReqLimit As mdlCommon.DayReqWithChqImage
            Dim lTotAmt As Long

            lTotAmt = 0
            For Each deInitLimit In m_htLimitReqs
                htInitLimit = CType(deInitLimit.Value, Hashtable)
                For Each deLimitReq In htInitLimit
                    If CInt(deLimitReq.Key) = 0 Then Continue For
                    dayReqLimit = CType(deLimitReq.Value, mdlCommon.DayReqWithChqImage)
                    LimitReq = dayReqLimit.LimitReq
                    If LimitReq.Status = mdlStructureServer.eStatus.Approved AndAlso LimitReq.RequestedBy = sLoginID.Trim AndAlso LimitReq.ApprovedBy = sLoginID.Trim Then
                        lTotAmt = CLng(lTotAmt + LimitReq.ReqLimit.M2MLimitCash)
                    End If
                Next
            Next
            Return lTotAmt
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' True only when the file existed and was deleted. A missing file or a failed delete returns
    ''' the default False, and the failure is logged.
    ''' </summary>
    Public Function DeleteChqImageFile(ByVal sFileName As String) As Boolean
        Try
            If File.Exists(sFileName) Then
                File.Delete(sFileName)
                Return True
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    ''' <summary>
    ''' Draws request ids until it finds one that is not 0 and not already used by this client. The
    ''' generator is seeded from the minute and second of the clock, a value from 0 to 3599. An
    ''' unknown client or an error returns -1, so callers must add the client, for example through
    ''' AddInitialLimit, before asking for an id.
    ''' </summary>
    Public Function GetNewReqID(ByVal sClientCode As String) As Integer
        Try
            Dim iReqID As Integer
            Dim htTemp As Hashtable
            If m_htLimitReqs.Contains(sClientCode) Then
                htTemp = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                Randomize(Now.Minute * 60 + Now.Second)
                iReqID = 0
                ' The candidate is tested before each draw, and the loop stops at the first nonzero
                ' id missing from the client's table, since key 0 is kept for the morning limit.
                Do Until iReqID <> 0 AndAlso Not (htTemp.Contains(iReqID))
                    ' CInt rounds the scaled draw, so ids run from 0 to 100000; for example
                    ' 0.123456 gives 12345.6 and then 12346.
                    iReqID = CInt(Rnd() * 100000)
                Loop
                Return iReqID
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return -1
    End Function

    ''' <summary>
    ''' Returns the stored image bytes, which can be Nothing for a request that never received an
    ''' image. An unknown client or request id gives an empty array instead.
    ''' </summary>
    Public Function GetChqImage(ByVal sClientCode As String, ByVal iReqID As Integer) As Byte()
        Try
            Dim htTemp As Hashtable
            Dim dayreq As mdlCommon.DayReqWithChqImage
            If m_htLimitReqs.Contains(sClientCode) Then
                htTemp = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                If htTemp.Contains(iReqID) Then
                    dayreq = CType(htTemp.Item(iReqID), mdlCommon.DayReqWithChqImage)
                    Return dayreq.ImageData
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return New Byte() {}
    End Function

    ''' <summary>
    ''' Reports the isChqImageAdded flag carried in the request record, not whether image bytes are
    ''' held; neither AddChequeImage overload sets that flag. Misses and errors return the default
    ''' False.
    ''' </summary>
    Public Function IsChqImgAdded(ByVal sClientCode As String, ByVal iReqID As Integer) As Boolean
        Try
            Dim htTemp As Hashtable
            Dim dayreq As mdlCommon.DayReqWithChqImage
            If m_htLimitReqs.Contains(sClientCode) Then
                htTemp = CType(m_htLimitReqs.Item(sClientCode), Hashtable)
                If htTemp.Contains(iReqID) Then
                    dayreq = CType(htTemp.Item(iReqID), mdlCommon.DayReqWithChqImage)
                    Return dayreq.LimitReq.isChqImageAdded
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

End Class
