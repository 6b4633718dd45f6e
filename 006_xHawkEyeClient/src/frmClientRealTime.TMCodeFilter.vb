' Handles the TM code checkbox on the Globe M2M report view. Checking it locks the show-all and
' illiquid-scrip filters, requests Globe positions from the server and resets the grid to a TOTAL
' row. Unchecking it unlocks those filters.
Imports C1.Win.C1FlexGrid
Imports xHawkEyeStructures.mdlStructures
Namespace xHawkEyeClient
Partial Public Class frmClientRealTime
    Inherits System.Windows.Forms.Form

#Region "Custom Notification"

    Private Sub chkTMCode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTMCode.CheckedChanged
        If chkTMCode.Checked = True Then
            If ReportView = eReportViewType.RPT_GLOBE_M2M_REPORT Then
                ' Stops when the report form was never opened or has been closed, so nothing is
                ' requested or toggled.
                If (oFrmGlobeM2MReport Is Nothing OrElse oFrmGlobeM2MReport.IsDisposed) Then Exit Sub
                If oFrmGlobeM2MReport IsNot Nothing Then
                    chkShowAll.Enabled = False
                    chkIlliquidscrips.Enabled = False
                    Dim objClientPosnReq As ClientPosnRequest
                    With objClientPosnReq
                        .LoginID = GetLoginIDForDataReq().Trim()
                        .DataWithZero = 3
                        UpdateTitleStartRequest()
                        If SendData2Server(objClientPosnReq, xCommonStruct.mdlStructures1.MessageCodes.GLOBE_POSN_REQUEST, -1) = True Then
                            ' Runs only after a successful send. It keeps just the fixed rows, so
                            ' row 1 must be one of them, then restyles row 1 as the TOTAL line.
                            c1fgClientRealTime.Rows.Count = c1fgClientRealTime.Rows.Fixed
                            c1fgClientRealTime.Rows(1).Clear(ClearFlags.Style)
                            c1fgClientRealTime.Item(1, eGlobeM2MReport.ClientCode) = "TOTAL"
                        End If
                        ' This is logged whether or not the send succeeded.
                        ShowActivity(Now.TimeOfDay.ToString & ":  M2M Report Request", False, False)
                    End With
                End If
            End If
        ElseIf chkTMCode.Checked = False Then
            If ReportView = eReportViewType.RPT_GLOBE_M2M_REPORT Then
                If (oFrmGlobeM2MReport Is Nothing OrElse oFrmGlobeM2MReport.IsDisposed) Then Exit Sub
                If oFrmGlobeM2MReport IsNot Nothing Then
                    chkShowAll.Enabled = True
                    chkIlliquidscrips.Enabled = True
                End If
            End If
        End If


    End Sub

#End Region

End Class
End Namespace
