Namespace xHawkEyeClient
Partial Public Class frmCTCL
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
    Friend WithEvents lblNameOfApprovalPerson As System.Windows.Forms.Label
    Friend WithEvents xtbLetterRefernceNo As xtb.xtb
    Friend WithEvents xtbLoginID As xtb.xtb
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblLetterReference As System.Windows.Forms.Label
    Friend WithEvents xtbCTCLTerminalId As xtb.xtb
    Friend WithEvents chkRefresherCourse As System.Windows.Forms.CheckBox
    Friend WithEvents lblRefresherCourse As System.Windows.Forms.Label
    Friend WithEvents xtbRegiNo As xtb.xtb
    Friend WithEvents cmbPurposeofCTCL As System.Windows.Forms.ComboBox
    Friend WithEvents cmbNeatUserId As System.Windows.Forms.ComboBox
    Friend WithEvents btnSubmit As System.Windows.Forms.Button
    Friend WithEvents grpCTCLData As System.Windows.Forms.GroupBox
    Friend WithEvents dtpDateOfActivation As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents radCapitalBse As System.Windows.Forms.RadioButton
    Friend WithEvents radFNO As System.Windows.Forms.RadioButton
    Friend WithEvents radCapitalNse As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents radExisting As System.Windows.Forms.RadioButton
    Friend WithEvents radFresh As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Xtb3 As xtb.xtb
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Xtb4 As xtb.xtb
    Friend WithEvents Xtb5 As xtb.xtb
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Xtb6 As xtb.xtb
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Xtb7 As xtb.xtb
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Xtb8 As xtb.xtb
    Friend WithEvents Xtb9 As xtb.xtb
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblDateOfActivation As System.Windows.Forms.Label
    Friend WithEvents lblLoginIDForCTCL As System.Windows.Forms.Label
    Friend WithEvents lblTerminalId As System.Windows.Forms.Label
    Friend WithEvents lblNEATUserID As System.Windows.Forms.Label
    Friend WithEvents lblMarketSegment As System.Windows.Forms.Label
    Friend WithEvents lblCTCLData As System.Windows.Forms.Label
    Friend WithEvents grpDetailsOfUser As System.Windows.Forms.GroupBox
    Friend WithEvents dtpValidity As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDateofBirth As System.Windows.Forms.DateTimePicker
    Friend WithEvents xtbFathersTitle As xtb.xtb
    Friend WithEvents lblFathersTitle As System.Windows.Forms.Label
    Friend WithEvents cmbRelationship As System.Windows.Forms.ComboBox
    Friend WithEvents lblRelationship As System.Windows.Forms.Label
    Friend WithEvents xtbPanNo As xtb.xtb
    Friend WithEvents lblPAN As System.Windows.Forms.Label
    Friend WithEvents XtbMapInNo As xtb.xtb
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblvaliditydate As System.Windows.Forms.Label
    Friend WithEvents lblDateOFBirth As System.Windows.Forms.Label
    Friend WithEvents xtbFLastName As xtb.xtb
    Friend WithEvents lblFLastName As System.Windows.Forms.Label
    Friend WithEvents xtbFMiddleName As xtb.xtb
    Friend WithEvents lblFMiddleName As System.Windows.Forms.Label
    Friend WithEvents xtbFFirstName As xtb.xtb
    Friend WithEvents lblfFirstName As System.Windows.Forms.Label
    Friend WithEvents lblFatherName As System.Windows.Forms.Label
    Friend WithEvents xtbLastNAme As xtb.xtb
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents XtbMiddleName As xtb.xtb
    Friend WithEvents lblMiddleName As System.Windows.Forms.Label
    Friend WithEvents lblFirstName As System.Windows.Forms.Label
    Friend WithEvents xtbFirstName As xtb.xtb
    Friend WithEvents xtbTitle As xtb.xtb
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents xtbNCFM As xtb.xtb
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents radBSE As System.Windows.Forms.RadioButton
    Friend WithEvents radNCFM As System.Windows.Forms.RadioButton
    Friend WithEvents lblTest As System.Windows.Forms.Label
    Friend WithEvents xtbState As xtb.xtb
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents xtbPinCode As xtb.xtb
    Friend WithEvents lblPinCode As System.Windows.Forms.Label
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents cmbCity As System.Windows.Forms.ComboBox
    Friend WithEvents grpOfficeDetails As System.Windows.Forms.GroupBox
    Friend WithEvents xtbModeOfConnectivity As xtb.xtb
    Friend WithEvents lblModeOfconnectivity As System.Windows.Forms.Label
    Friend WithEvents XtbPhoneNo As xtb.xtb
    Friend WithEvents lblPhoneNo As System.Windows.Forms.Label
    Friend WithEvents xtbAddress3 As xtb.xtb
    Friend WithEvents lblAddress3 As System.Windows.Forms.Label
    Friend WithEvents xtbAddress2 As xtb.xtb
    Friend WithEvents lblAddress2 As System.Windows.Forms.Label
    Friend WithEvents xtbAddress1 As xtb.xtb
    Friend WithEvents lblAddress1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbStatusOfOffice As System.Windows.Forms.ComboBox
    Friend WithEvents lblStatusofOffice As System.Windows.Forms.Label
    Friend WithEvents pnlText As System.Windows.Forms.Panel
    Friend WithEvents lblCTCLId As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents grpSubBrokerDetails As System.Windows.Forms.GroupBox
    Friend WithEvents xtbNameOfBroker As xtb.xtb
    Friend WithEvents lblNameOfBroker As System.Windows.Forms.Label
    Friend WithEvents XtbBrokerCode As xtb.xtb
    Friend WithEvents lblBrokerCode As System.Windows.Forms.Label
    Friend WithEvents btnDisplay As System.Windows.Forms.Button
#End Region

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
End Namespace
