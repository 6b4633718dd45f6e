' Declares one part of a partial Windows Forms class marked as designer-generated. It holds the
' form's controls and the form's private working state. The controls are DevExpress grid, label,
' combo box and text edit controls, plus standard panels, group boxes, buttons and a tool strip of
' combo boxes. Every control field is Friend WithEvents, so other parts of the class can handle
' their events through Handles clauses, and code in the same assembly can reach them. The trailing
' fields have no initializers, so each keeps its type's default until other members of the class
' assign it.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports xHawkEyeClientUtil.UTIL
Imports xHawkEyeStructures.mdlStructures
Imports xHawkeyeClientUtil.COMMON
Imports xHawkEyeClientUtil.DBOperations
Imports DevExpress.XtraEditors

Namespace xHawkEyeClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGreekCalculator
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents binds handlers declared with Handles to whatever instance the field currently
    ''' holds, so assigning a new control to one of these fields moves those handlers to the new
    ''' instance and detaches them from the old one.
    ''' </summary>
    Friend WithEvents grdPartyMaster As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' A GridView only shows data once a GridControl lists it among its views, so declaring both
    ''' fields here does not by itself connect them.
    ''' </summary>
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblPortfolioList As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' ComboBoxEdit keeps its choices in Properties.Items, so the lists in these three editors are
    ''' empty until code fills them.
    ''' </summary>
    Friend WithEvents cmbPortfolioList As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbUserName As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblUserName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbUserGroup As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblUsergrp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLotSize As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' TextEdit exposes its content as Text or EditValue rather than as a number, so any
    ''' calculation that reads these boxes must parse them first and must decide what an empty or
    ''' non-numeric entry means.
    ''' </summary>
    Friend WithEvents txtLotSize As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFNOToken As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEQToken As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFNOToken As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEQToken As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDays As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblP As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblToday As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtExpire As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblVolatility As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtToday As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDeltaNeutral As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDeltaNeutral As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDelVal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDelVal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblThetaVal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtThetaVal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblVegVal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVegVal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblGmVal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGmVal As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Panels and group boxes only group and position the controls placed in them; they hold no
    ''' values of their own.
    ''' </summary>
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPremium As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOption As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblOption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFutStk As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFutStk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFutStkU As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFutStkU As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOptionU As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblOptionU As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBalance As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNewBal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNewOptionU As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNewOptionU As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNewBalance As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblGamma As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTheta As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDelta As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblP1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblC1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' These twelve TextEdit fields are declared out of row and column order, so their layout on
    ''' the form is set by their positions and parents rather than by the order of these
    ''' declarations.
    ''' </summary>
    Friend WithEvents txtDeltaT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDeltaP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDeltaC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtThetaC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtGammaT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtGammaP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtGammaC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtThetaT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtThetaP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblFutures As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStock As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTodays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPrevBalance As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAverage As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtStockToday As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAvgBal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFutBal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtStockBal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTrade As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAvgToday As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFutToday As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtStockNews As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtStockTrade As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFutNews As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAvgNews As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFutTrade As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAvgTrade As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' These are standard WinForms buttons, unlike the DevExpress editors around them, so their
    ''' Click events follow the System.Windows.Forms event model.
    ''' </summary>
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblPremium As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtYield As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblReturn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVegaT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVegaP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVegaC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtClientCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAddPosition As System.Windows.Forms.Button
    ''' <summary>
    ''' Each ToolStripComboBox sits in the ToolStrip's Items collection and wraps a regular
    ''' ComboBox, exposing its own Items and SelectedIndex.
    ''' </summary>
    Friend WithEvents tlsAddScrip As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' With nothing selected, SelectedIndex is -1 and SelectedItem is Nothing, so reading a
    ''' selection before the user picks one yields no value.
    ''' </summary>
    Friend WithEvents tscSegment As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tscNSEScrips As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tscBSEScrips As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tscSeries As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tscNMInstType As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tscUnderlying As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tscICEXUnderlying As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tscInstType As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tscExpiry As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tscStrikePrice As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents txtclientcode2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtQty As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSpotPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSpotprice As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' One As clause covers both names, so dt and dt1 are both DataTable fields and both start as
    ''' Nothing.
    ''' </summary>
    Private dt, dt1 As DataTable
    ''' <summary>
    ''' At class level, Dim declares a private field, so objClsGreek is reachable only inside this
    ''' class and stays Nothing until some member creates or assigns an instance.
    ''' </summary>
    Dim objClsGreek As clsGreeks
    ''' <summary>
    ''' The String starts as Nothing and the Short starts at 0, so code reading them before
    ''' assignment sees those defaults.
    ''' </summary>
    Dim m_sSeg As String
    Dim m_Seg As Short

    ''' <summary>
    ''' All eight Doubles are declared in one statement and each starts at 0.0, so a value read
    ''' before any calculation writes it shows as zero rather than failing.
    ''' </summary>
    Dim CDel, PDel, CThet, PTheta, CVeg, PVega, CGama, PGamma As Double

    ''' <summary>
    ''' The title starts as Nothing.
    ''' </summary>
    Private m_sTitle As String
    ''' <summary>
    ''' As an enum field, m_ReportType starts at the numeric value 0, whether or not eReportViewType
    ''' names a member with that value.
    ''' </summary>
    Private m_ReportType As eReportViewType

End Class
End Namespace
