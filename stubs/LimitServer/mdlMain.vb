' Stand-in for the limit server that 028_xLimitStation logs into (the real one cannot be had).
' It listens on 127.0.0.1 (port 14100, or the first argument), speaks 024's protocol, keeps its data
' in the files of the data folder beside it (or the folder given as second argument) and takes the
' head-office decisions on pending requests from its console:
'   list                               the requests held
'   approve <docket> [amount] [remarks] approve (less than asked: partly approve)
'   reject <docket> [remarks]           reject
'   quit
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Module mdlMain
    Public g_oData As clsLimitData
    Public g_sDataDir As String
    Public g_alSessions As New ArrayList
    Public g_oOSBit As LimitStructure.mdlCommon.eOSBit = LimitStructure.mdlCommon.eOSBit.Bit64

    Sub Main(ByVal args As String())
        Dim iPort As Integer = If(args.Length > 0, CInt(args(0)), 14100)
        g_sDataDir = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"))
        g_oData = New clsLimitData(g_sDataDir)
        Dim oListener As New TcpListener(IPAddress.Loopback, iPort)
        oListener.Start()
        Log("limit server stand-in on 127.0.0.1:" & iPort & ", data in " & g_sDataDir)
        Dim oAccept As New Thread(Sub()
                                      Do
                                          Dim oSession As New clsSession(oListener.AcceptTcpClient())
                                          SyncLock g_alSessions
                                              g_alSessions.Add(oSession)
                                          End SyncLock
                                          Dim oThread As New Thread(AddressOf oSession.Run)
                                          oThread.IsBackground = True
                                          oThread.Start()
                                      Loop
                                  End Sub)
        oAccept.IsBackground = True
        oAccept.Start()
        Do
            Dim sLine As String = Console.ReadLine()
            ' Without a console (input closed) the server simply keeps serving.
            If sLine Is Nothing Then Thread.Sleep(Timeout.Infinite)
            Dim asWords As String() = sLine.Trim.Split(New Char() {" "c}, 4, StringSplitOptions.RemoveEmptyEntries)
            If asWords.Length = 0 Then Continue Do
            Select Case asWords(0).ToLower
                Case "quit" : Exit Do
                Case "list"
                    For Each r As ReqLimitData In g_oData.GetRequests()
                        Console.WriteLine(String.Format("docket {0}  client {1}  segment {2}  amount {3}  {4}  by {5}  {6}", r.DocketNo, r.ClientCode, r.Segment, g_oData.GetAmount(r.ReqLimit, r.Segment), r.Status, r.RequestedBy, r.BranchRemarks))
                    Next
                Case "approve", "reject"
                    If asWords.Length < 2 OrElse Not IsNumeric(asWords(1)) Then Console.WriteLine("usage: approve <docket> [amount] [remarks] | reject <docket> [remarks]") : Continue Do
                    Dim bApprove As Boolean = asWords(0).ToLower = "approve"
                    Dim sAmount As String = "", sRemarks As String = ""
                    If bApprove AndAlso asWords.Length > 2 AndAlso IsNumeric(asWords(2)) Then
                        sAmount = asWords(2)
                        If asWords.Length > 3 Then sRemarks = asWords(3)
                    ElseIf asWords.Length > 2 Then
                        sRemarks = String.Join(" ", asWords, 2, asWords.Length - 2)
                    End If
                    Dim stUpd As UpdateStatusHo
                    Dim sErr As String = g_oData.Decide(CInt(asWords(1)), bApprove, sAmount, sRemarks, "HO", stUpd)
                    If sErr <> "" Then Console.WriteLine(sErr) : Continue Do
                    Log("docket " & stUpd.DocketNo & " " & stUpd.status.ToString)
                    Broadcast(stUpd, MessageCodes.UpdateStatusByHo, stUpd.ClientCode, Nothing)
                Case Else
                    Console.WriteLine("commands: list | approve <docket> [amount] [remarks] | reject <docket> [remarks] | quit")
            End Select
        Loop
    End Sub

    ''' <summary>Sends to every logged-in station that sees the client, except one.</summary>
    Public Sub Broadcast(ByVal oData As Object, ByVal iCode As MessageCodes, ByVal sClientCode As String, ByVal oExcept As clsSession)
        Dim aSessions As Object()
        SyncLock g_alSessions
            aSessions = g_alSessions.ToArray
        End SyncLock
        For Each oSession As clsSession In aSessions
            If oSession IsNot oExcept AndAlso oSession.LoginID <> "" AndAlso g_oData.CanSee(oSession.LoginID, sClientCode) Then oSession.Send(oData, iCode)
        Next
    End Sub

    Public Sub Log(ByVal sMsg As String)
        Console.WriteLine(Now.ToString("HH:mm:ss") & " " & sMsg)
    End Sub
End Module
