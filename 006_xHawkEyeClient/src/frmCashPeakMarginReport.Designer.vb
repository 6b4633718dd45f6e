Namespace xHawkEyeClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCashPeakMarginReport
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents XtraPanel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents FrmCashPeakMarginReportGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents FrmCashPeakMarginReportGridview As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents tlpRecord As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Ledger As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnShowLedger As xScreenTrader.HeaderLine
    Friend WithEvents xLayoutOpenClose As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnOpenClose As xScreenTrader.HeaderLine
    Friend WithEvents FlowPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents DgrpSegment As DevExpress.XtraEditors.GroupControl
End Class
End Namespace
