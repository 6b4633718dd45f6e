' Holds shared RMS settings and fills in-memory lookup tables from the database. LoadMemory queues
' two loaders on the thread pool, so they run concurrently and the caller returns at once. Each
' loader clears its table, runs a stored procedure through clsADO with g_sConnStr, and adds one
' entry per new key. When keys repeat, the first row wins. Because clearing happens before
' refilling, readers can see an empty or partly filled table while a load is running.
Imports System.Math
Imports System.Threading
Imports ClassLibrary
Imports ClassLibrary.clsADO

Public Module mdlCommon
    Public g_MCXSpdBenefit As Single = 0.25
    Public g_oVolValScrip As New clsVolValScrip("")
    Public g_oVolValCS As New clsVolValCS

    ''' <summary>
    ''' As a structure, a copy taken from gblRMSVars does not change gblRMSVars when edited, so
    ''' fields must be set on gblRMSVars itself.
    ''' </summary>
    Public gblRMSVars As GlobalRMSVars

    Public Structure GlobalRMSVars
        Public DPRCheck As Boolean
        Public ScripConcChk As Boolean
        Public AddOptPremCrToMgn As Boolean
        Public BrokerExpMult As Double
    End Structure

    Private Sub Underlying2MemoryNEw(ByVal state As Object)
        Try
            ' The table is emptied before the query, so if the query fails it stays empty until
            ' the next load.
            htUnderlyingDetails.Clear()
            Dim oclsADO As New clsADO
            Dim sSQL As String

            sSQL = "SELECT s.scripcode,rtrim(ltrim(name)) + CASE WHEN EXCH='M' AND ExchType='M' THEN '_4' ELSE CASE WHEN Exch='N' AND ExchType='M' THEN '_6' ELSE '' END END Name, " & _
                  "convert(varchar,dbo.ntod(s.expiry),113) Expiry,  CASE WHEN ExchType='U' And cpType in('C','P') THEN 1000 ELSE d.Price_Numerator / d.Price_Denominator END PDE,d.General_Numerator /d.General_Denominator GND  ,lot_Size from   " & _
                  "scripmaster s with(nolock) inner join scripmasterdetails d with(nolock) on d.scripcode=s.scripcode "

            Dim sSQLNCDEX As String
            sSQLNCDEX = "select s.scripcode,rtrim(ltrim(name))  Name  , convert(varchar,dbo.ntod(s.expiry),113) Expiry,  " & _
                    "s.Price_Numerator / s.Price_Denominator PDE,s.General_Numerator /s.General_Denominator GND  ,mktlot lot_Size from  " & _
                    "scripmasterNCDEX s with(nolock)   "

            Dim objDT As DataTable

            oclsADO.BuildNewSQLCommand("Proc_UnderlyingContracts")
            objDT = oclsADO.GetDataTableFromSP(g_sConnStr)
            If Not objDT Is Nothing AndAlso objDT.Rows.Count > 0 Then
                Dim iCntr As Integer

                For iCntr = 0 To objDT.Rows.Count - 1
                        ' Keys are upper-cased names, so names differing only in case share one
                        ' entry and later duplicates are skipped.
                        If Not (htUnderlyingDetails.Contains(objDT.Rows(iCntr).Item("name").ToString.ToUpper)) Then
                            Dim objScripDetail As New UnderlyingDetails

                            objScripDetail.PDE = Conv2Sng(objDT.Rows(iCntr).Item("PDE"))

                            objScripDetail.GND = Conv2Sng(objDT.Rows(iCntr).Item("GND"))

                            ' A zero PDE or GND is stored as 1, so every stored PDE and GND is
                            ' non-zero.
                            If objScripDetail.PDE = 0 Then
                                objScripDetail.PDE = 1
                            End If
                            If objScripDetail.GND = 0 Then
                                objScripDetail.GND = 1
                            End If

                            htUnderlyingDetails.Add(objDT.Rows(iCntr).Item("name").ToString.ToUpper, objScripDetail)

                        End If
                Next
            End If
        Catch ex As Exception
            Call ErrorLog(ex)
        End Try
    End Sub

    Private Sub ScripMaster2Memory(ByVal state As Object)
        Try
            ' Only htScripMasterDetails is cleared; htScripDetails keeps earlier entries, and
            ' names already in it keep their old multiplier.
            htScripMasterDetails.Clear()

            Dim oclsADO As New clsADO
            Dim objDT As DataTable
            Dim ScripCode As UInteger
            Dim Underlying As String
            Dim ScripName As String
            Dim iMultiplier As Integer
            Dim Cntr As Integer

            oclsADO.BuildNewSQLCommand("Proc_getScrip2Memory")
            objDT = oclsADO.GetDataTableFromSP(g_sConnStr)
            If Not IsNothing(objDT) AndAlso objDT.Rows.Count > 0 Then
                For Cntr = 0 To objDT.Rows.Count - 1
                    ScripCode = Conv2UInt(objDT.Rows(Cntr).Item("ScripCode"))
                    Underlying = objDT.Rows(Cntr).Item("Underlying").ToString.ToUpper.Trim
                    iMultiplier = Conv2Int(objDT.Rows(Cntr).Item("Multiplier"))
                    ScripName = objDT.Rows(Cntr).Item("Name").ToString.ToUpper.Trim

                    ' Keyed by scrip code; the first row for a code wins.
                    If Not htScripMasterDetails.Contains(ScripCode) Then
                        ' The underlying is cut to at most 15 characters, and Min keeps Substring
                        ' in range for shorter strings: a 20-character name keeps its first 15,
                        ' while a 6-character name is kept whole.
                        htScripMasterDetails.Add(ScripCode, Underlying.Substring(0, Min(Underlying.Length, 15)))
                    End If
                    If Not htScripDetails.Contains(ScripName) Then
                        htScripDetails.Add(ScripName, iMultiplier)
                    End If
                Next
            End If

        Catch ex As Exception
            Call ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The state parameter matches the callback signature, so this can be scheduled by a timer or
    ''' thread pool; errors inside the two loaders are logged by the loaders themselves, not here.
    ''' </summary>
    Public Sub LoadMemory(ByVal state As Object)
        Try
            ThreadPool.QueueUserWorkItem(AddressOf ScripMaster2Memory)
            ThreadPool.QueueUserWorkItem(AddressOf Underlying2MemoryNEw)
        Catch ex As Exception
            Call ErrorLog(ex)
        End Try
    End Sub
End Module
