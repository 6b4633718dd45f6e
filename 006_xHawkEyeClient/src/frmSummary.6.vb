Namespace xHawkEyeClient
Partial Public Class frmSummary
    Inherits System.Windows.Forms.Form

    ''' <summary>True when the drill-down row (m_iCurrRow) is a data row of CfgReport; otherwise the user is told to pick one.</summary>
    Private Function validselect() As Boolean
        If m_iCurrRow >= CfgReport.Rows.Fixed AndAlso m_iCurrRow < CfgReport.Rows.Count Then Return True
        MessageBox.Show(Me, "Select a row first.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Return False
    End Function

End Class
End Namespace
