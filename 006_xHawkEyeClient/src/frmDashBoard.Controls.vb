Namespace xHawkEyeClient
Partial Public Class frmDashBoard
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#Region "Controls the designer creates"
    Private components As System.ComponentModel.IContainer
    Friend WithEvents cmnuHide As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuUnhide As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuGridSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnu_Grd_HideCols As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnu_Grd_UnhideCols As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnu_SaveAs_Excel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnu_SaveAs_CSV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents xtbClientCode As xtb.xtb
    Friend WithEvents lblHeirarchy As System.Windows.Forms.Label
    Friend WithEvents pnlRisky As System.Windows.Forms.Panel
    Friend WithEvents lblRiskPerC As System.Windows.Forms.Label
    Friend WithEvents lblPercent As System.Windows.Forms.Label
    Friend WithEvents lblClientCode As System.Windows.Forms.Label
    Friend WithEvents pnlIntra As System.Windows.Forms.Panel
    Friend WithEvents c1fgClientPosn As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents tbcIntra As System.Windows.Forms.TabControl
    Friend WithEvents tbpgAll As System.Windows.Forms.TabPage
    Friend WithEvents tbpgHoldnPosn As System.Windows.Forms.TabPage
    Friend WithEvents tbpgRTFNO As System.Windows.Forms.TabPage
    Friend WithEvents tbpgRTCash As System.Windows.Forms.TabPage
    Friend WithEvents tbpgRTCurr As System.Windows.Forms.TabPage
    Friend WithEvents tbpgRTComm As System.Windows.Forms.TabPage
    Friend WithEvents tbpgTrades As System.Windows.Forms.TabPage
    Friend WithEvents tbpgCurrTrades As System.Windows.Forms.TabPage
    Friend WithEvents tbpgCommTrades As System.Windows.Forms.TabPage
    Friend WithEvents tbpgClientDetails As System.Windows.Forms.TabPage
    Friend WithEvents c1fgClLedBalIntrPosn As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents lblDayPosition As System.Windows.Forms.Label
    Friend WithEvents lblRisky As System.Windows.Forms.Label
#End Region

End Class
End Namespace
