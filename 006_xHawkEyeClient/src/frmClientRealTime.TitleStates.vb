' These methods keep the form's title bar and cursor in step with a data load. A request start
' shows "Data Requested" with a wait cursor, population shows "Populating Data", and completion
' restores the plain title and default cursor. Each method except the timer variant checks
' InvokeRequired and re-invokes itself through its matching delegate, so the title and cursor only
' change on the form's thread. The completion and divide-done paths refresh PopulateLedBal before
' resetting the title.
Imports xHawkEyeStructures.mdlStructures
Imports UTIL.MSWord
Imports UTIL.mdlLog
Imports xHawkEyeClient.mdlRes_ClientCommon
Imports xHawkEyeClient.frmRes_Parent

Namespace xHawkEyeClient
Partial Public Class frmClientRealTime
    Inherits Form

#Region " Start Requst "
    Public Sub UpdateTitleStartRequest()

        Try

            ' Me.Invoke is synchronous, so the calling thread waits until the UI thread has
            ' applied the new title and cursor.
            If Me.InvokeRequired Then
                Dim d As New dg_UpdateTitleStartRequest(AddressOf UpdateTitleStartRequest)
                Me.Invoke(d)
            Else

                Me.Text = Me.Title + " : Data Requested.... "
                Me.Cursor = Cursors.WaitCursor
            End If

        Catch ex As Exception

            ' The cursor is reset after logging so that an exception does not leave the wait
            ' cursor showing.
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Me.Cursor = Cursors.Default

        End Try

    End Sub
#End Region

#Region " Populating Data "
    Public Sub UpdateTitlePopulatingData()

        Try

            If Me.InvokeRequired Then

                ' The delegate points back at this same method, which then takes the Else branch
                ' once it runs on the UI thread.
                Dim d As New dg_UpdateTitlePopulatingData(AddressOf UpdateTitlePopulatingData)
                Me.Invoke(d)

            Else

                Me.Text = Me.Title + " : Populating Data.... "
                Me.Cursor = Cursors.WaitCursor

            End If

        Catch ex As Exception

            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Me.Cursor = Cursors.Default

        End Try

    End Sub
#End Region

#Region "Populate Done"
    Public Sub UpdateTitlePopulateDone()

        Try


            If Me.InvokeRequired Then
                Dim d As New dg_UpdateTitlePopulateDone(AddressOf UpdateTitlePopulateDone)
                Me.Invoke(d)
            Else
                ' PopulateLedBal runs on the UI thread because of the marshalling above, and it
                ' runs before the title is restored.
                PopulateLedBal()
                ' Appending an empty string leaves only the bare title, dropping any status suffix
                ' set by the earlier stages.
                Me.Text = Me.Title + ""
                Me.Cursor = Cursors.Default

            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "Populate Done Timer"
    ''' <summary>
    ''' There is no InvokeRequired check here, so this must be called on the UI thread. It reads the
    ''' m_ReportView field rather than the ReportView property. Exceptions are swallowed and the
    ''' cursor is left unchanged.
    ''' </summary>
    Public Sub UpdateTitlePopulateDoneTimer()

        Try

            If Me.m_ReportView = eReportViewType.TbCombinedHPYVenusSales Then
                ' Trim applies only to the literal "' ", giving "'", so a factor of 1000 reads
                ' "Figures In '1000' Refreshed at ...". The "HH" format is a 24-hour clock.
                Me.Text = Me.Title + " :  Figures In '" & mdlRes_ClientCommon.g_iAmtDivideFactor & "' ".Trim + " Refreshed at " + Now.ToString("dd-MMM-yyyy HH:mm:ss")
            Else
                ' The format gives a two-digit day, abbreviated month name and four-digit year,
                ' followed by the time of the refresh.
                Me.Text = Me.Title + " Refreshed at " + Now.ToString("dd-MMM-yyyy HH:mm:ss")
            End If

        Catch ex As Exception
        End Try

    End Sub
#End Region

#Region "Show Divide Done"
    Public Sub ShowDivideDone()
        Try
            If Me.InvokeRequired Then
                Dim d As New dg_ShowDivideDone(AddressOf ShowDivideDone)
                Me.Invoke(d)
            Else
                PopulateLedBal()

                ' Only the report views listed here show the amount divide factor, without a
                ' refresh time. For example, a factor of 100000 gives "Title :  Figures In
                ' '100000'". Every other view gets the plain title.
                If Me.ReportView = eReportViewType.TbCombinedIPVisitSummary OrElse Me.ReportView = eReportViewType.TbCombinedSmartIPBillInc OrElse Me.ReportView = eReportViewType.TbCombinedSmartIPBill OrElse Me.ReportView = eReportViewType.TbCombinedSmartIPBillEdited OrElse Me.ReportView = eReportViewType.TbCombinedSmartIPBillBreakDown OrElse Me.ReportView = eReportViewType.SBCombinedSmartBill OrElse Me.ReportView = eReportViewType.SBCombinedSmartBillSummary OrElse Me.ReportView = eReportViewType.StrategicBusinessProjectsCummulativeExp OrElse Me.ReportView = eReportViewType.SBProjectsSummaryByDay OrElse Me.ReportView = eReportViewType.SBSummaryComperativePLAccount OrElse Me.ReportView = eReportViewType.OutPatientNoVitalsList OrElse Me.ReportView = eReportViewType.CombinedDepartmentalForecasting11 OrElse Me.ReportView = eReportViewType.NPPEHBSmartBill OrElse Me.ReportView = eReportViewType.NPPEHBSmartBillBreakDown OrElse Me.ReportView = eReportViewType.NPPEHBCummulativeSmartBill OrElse Me.ReportView = eReportViewType.NPPEHBSmartBillBreakDownAdmissionDate OrElse Me.ReportView = eReportViewType.CombinedEmployeeNoBillingAnalysisByDays OrElse Me.ReportView = eReportViewType.CombinedEmployeeNoBillingAnalysisByDepartments OrElse Me.ReportView = eReportViewType.CombinedEmployeeNoBillingAnalysisByMonths Then
                    Me.Text = Me.Title + " :  Figures In '" & mdlRes_ClientCommon.g_iAmtDivideFactor & "' ".Trim
                Else
                    Me.Text = Me.Title + ""
                End If
                ' The cursor is restored in both branches, ending the wait cursor set by the
                ' earlier stages.
                Me.Cursor = Cursors.Default

            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

End Class
End Namespace
