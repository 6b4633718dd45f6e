using DevExpress.XtraEditors;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;
using System;
using System.Collections.Generic;

namespace xHawkeyeClientUtil
{
	public partial class frmAdvClientMaster : DevExpress.XtraEditors.XtraForm
	{
		//Form overrides dispose to clean up the component list.
		[System.Diagnostics.DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			try
			{
				if (disposing && components != null)
				{
					components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}

		//Required by the Windows Form Designer
		private System.ComponentModel.IContainer components;
		internal LabelControl labelControl5;
		internal LabelControl labelControl4;
		internal GroupControl grpAdvSetDetails;
		internal TextEdit txtPosnLimAlert;
		internal LabelControl lblIntRate;
		internal LabelControl lblPosnLimAlert;
		internal LabelControl lblMarginAlert;
		internal TextEdit txtMTMAlert;
		internal CheckEdit chkMTMFundeploy;
		internal LabelControl lblMTMAlert;
		internal TextEdit txtIntRate;
		internal ComboBoxEdit cmbMarginUtil;
		internal LabelControl lblFundeploy;
		internal LabelControl lblMarginUtil;
		internal TextEdit txtMarginAlert;
		internal CheckEdit chkCrossMargin;
		internal LabelControl lblCrossMargin;
		internal SimpleButton btnClose;
		internal SimpleButton btnSave;
		internal TextEdit txtMinAddMargin;
		internal LabelControl lblRMSMode;
		internal LabelControl lblMinAddMargin;
		internal ComboBoxEdit cmbMarginMode;
		internal ComboBoxEdit cmbAddMarginMode;
		internal LabelControl LabelControl1;
		internal LabelControl LabelControl2;
		internal LabelControl labelControl6;
		internal TextEdit txtAddMargin;
		internal GroupControl grpRMSettings;
		internal LabelControl labelControl3;
		internal CheckEdit chkExcludeFromBrokerMargin;
		internal GroupControl groupControl1;
		internal CheckEdit chkPositionLimit;
		internal CheckEdit chkMTM;
		internal CheckEdit chkExposure;
		internal CheckEdit chkSPAN;
		private System.Windows.Forms.Panel pnlRMChk;
		internal GroupControl groupControl2;
		internal DevExpress.XtraGrid.GridControl grdMTM;
		internal DevExpress.XtraGrid.Views.Grid.GridView gvwMTM;
		internal DevExpress.XtraGrid.GridControl grdExposure;
		internal DevExpress.XtraGrid.Views.Grid.GridView grwExposure;
		internal CheckEdit chkRMSCheckRequired;
		private System.Windows.Forms.Panel pnlMTM;
		internal CheckEdit chkMTM_MTM;
		internal CheckEdit chkMTM_MTMPremium;
		private System.Windows.Forms.Panel pnlSPAN;
		internal CheckEdit chkSPAN_SPAN;
		internal CheckEdit chkSPAN_Exposure;
		internal CheckEdit chkSPAN_MTM;
		internal DevExpress.XtraGrid.GridControl grdSPAN;
		internal DevExpress.XtraGrid.Views.Grid.GridView grvSPAN;
		internal DevExpress.XtraGrid.GridControl grdPositionLimit;
		internal DevExpress.XtraGrid.Views.Grid.GridView grvPositionLimit;
		//NOTE: The following procedure is required by the Windows Form Designer
		//It can be modified using the Windows Form Designer.  
		//Do not modify it using the code editor.
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.grpAdvSetDetails = new DevExpress.XtraEditors.GroupControl();
			this.labelControl5 = new DevExpress.XtraEditors.LabelControl();
			this.labelControl4 = new DevExpress.XtraEditors.LabelControl();
			this.groupControl1 = new DevExpress.XtraEditors.GroupControl();
			this.pnlRMChk = new System.Windows.Forms.Panel();
			this.chkSPAN = new DevExpress.XtraEditors.CheckEdit();
			this.groupControl2 = new DevExpress.XtraEditors.GroupControl();
			this.grdPositionLimit = new DevExpress.XtraGrid.GridControl();
			this.grvPositionLimit = new DevExpress.XtraGrid.Views.Grid.GridView();
			this.grdMTM = new DevExpress.XtraGrid.GridControl();
			this.gvwMTM = new DevExpress.XtraGrid.Views.Grid.GridView();
			this.grdExposure = new DevExpress.XtraGrid.GridControl();
			this.grwExposure = new DevExpress.XtraGrid.Views.Grid.GridView();
			this.pnlMTM = new System.Windows.Forms.Panel();
			this.chkMTM_MTM = new DevExpress.XtraEditors.CheckEdit();
			this.chkMTM_MTMPremium = new DevExpress.XtraEditors.CheckEdit();
			this.pnlSPAN = new System.Windows.Forms.Panel();
			this.chkSPAN_SPAN = new DevExpress.XtraEditors.CheckEdit();
			this.chkSPAN_Exposure = new DevExpress.XtraEditors.CheckEdit();
			this.chkSPAN_MTM = new DevExpress.XtraEditors.CheckEdit();
			this.grdSPAN = new DevExpress.XtraGrid.GridControl();
			this.grvSPAN = new DevExpress.XtraGrid.Views.Grid.GridView();
			this.chkExposure = new DevExpress.XtraEditors.CheckEdit();
			this.chkPositionLimit = new DevExpress.XtraEditors.CheckEdit();
			this.chkMTM = new DevExpress.XtraEditors.CheckEdit();
			this.chkRMSCheckRequired = new DevExpress.XtraEditors.CheckEdit();
			this.labelControl3 = new DevExpress.XtraEditors.LabelControl();
			this.chkExcludeFromBrokerMargin = new DevExpress.XtraEditors.CheckEdit();
			this.txtPosnLimAlert = new DevExpress.XtraEditors.TextEdit();
			this.grpRMSettings = new DevExpress.XtraEditors.GroupControl();
			this.labelControl6 = new DevExpress.XtraEditors.LabelControl();
			this.txtMinAddMargin = new DevExpress.XtraEditors.TextEdit();
			this.lblRMSMode = new DevExpress.XtraEditors.LabelControl();
			this.lblMinAddMargin = new DevExpress.XtraEditors.LabelControl();
			this.cmbMarginMode = new DevExpress.XtraEditors.ComboBoxEdit();
			this.cmbAddMarginMode = new DevExpress.XtraEditors.ComboBoxEdit();
			this.LabelControl1 = new DevExpress.XtraEditors.LabelControl();
			this.LabelControl2 = new DevExpress.XtraEditors.LabelControl();
			this.txtAddMargin = new DevExpress.XtraEditors.TextEdit();
			this.lblIntRate = new DevExpress.XtraEditors.LabelControl();
			this.lblPosnLimAlert = new DevExpress.XtraEditors.LabelControl();
			this.lblMarginAlert = new DevExpress.XtraEditors.LabelControl();
			this.txtMTMAlert = new DevExpress.XtraEditors.TextEdit();
			this.chkMTMFundeploy = new DevExpress.XtraEditors.CheckEdit();
			this.lblMTMAlert = new DevExpress.XtraEditors.LabelControl();
			this.txtIntRate = new DevExpress.XtraEditors.TextEdit();
			this.cmbMarginUtil = new DevExpress.XtraEditors.ComboBoxEdit();
			this.lblFundeploy = new DevExpress.XtraEditors.LabelControl();
			this.lblMarginUtil = new DevExpress.XtraEditors.LabelControl();
			this.txtMarginAlert = new DevExpress.XtraEditors.TextEdit();
			this.chkCrossMargin = new DevExpress.XtraEditors.CheckEdit();
			this.lblCrossMargin = new DevExpress.XtraEditors.LabelControl();
			this.btnClose = new DevExpress.XtraEditors.SimpleButton();
			this.btnSave = new DevExpress.XtraEditors.SimpleButton();

			((System.ComponentModel.ISupportInitialize)this.grpAdvSetDetails).BeginInit();
			this.grpAdvSetDetails.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)this.groupControl1).BeginInit();
			this.groupControl1.SuspendLayout();
			this.pnlRMChk.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)this.chkSPAN.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.groupControl2).BeginInit();
			this.groupControl2.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)this.grdPositionLimit).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.grvPositionLimit).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.grdMTM).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.gvwMTM).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.grdExposure).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.grwExposure).BeginInit();
			this.pnlMTM.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)this.chkMTM_MTM.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkMTM_MTMPremium.Properties).BeginInit();
			this.pnlSPAN.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)this.chkSPAN_SPAN.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkSPAN_Exposure.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkSPAN_MTM.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.grdSPAN).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.grvSPAN).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkExposure.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkPositionLimit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkMTM.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkRMSCheckRequired.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkExcludeFromBrokerMargin.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.txtPosnLimAlert.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.grpRMSettings).BeginInit();
			this.grpRMSettings.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)this.txtMinAddMargin.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.cmbMarginMode.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.cmbAddMarginMode.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.txtAddMargin.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.txtMTMAlert.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkMTMFundeploy.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.txtIntRate.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.cmbMarginUtil.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.txtMarginAlert.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkCrossMargin.Properties).BeginInit();
			this.SuspendLayout();
			//
			//grpAdvSetDetails
			//
			this.grpAdvSetDetails.Controls.Add(this.labelControl5);
			this.grpAdvSetDetails.Controls.Add(this.labelControl4);
			this.grpAdvSetDetails.Controls.Add(this.groupControl1);
			this.grpAdvSetDetails.Controls.Add(this.labelControl3);
			this.grpAdvSetDetails.Controls.Add(this.chkExcludeFromBrokerMargin);
			this.grpAdvSetDetails.Controls.Add(this.txtPosnLimAlert);
			this.grpAdvSetDetails.Controls.Add(this.grpRMSettings);
			this.grpAdvSetDetails.Controls.Add(this.lblIntRate);
			this.grpAdvSetDetails.Controls.Add(this.lblPosnLimAlert);
			this.grpAdvSetDetails.Controls.Add(this.lblMarginAlert);
			this.grpAdvSetDetails.Controls.Add(this.txtMTMAlert);
			this.grpAdvSetDetails.Controls.Add(this.chkMTMFundeploy);
			this.grpAdvSetDetails.Controls.Add(this.lblMTMAlert);
			this.grpAdvSetDetails.Controls.Add(this.txtIntRate);
			this.grpAdvSetDetails.Controls.Add(this.cmbMarginUtil);
			this.grpAdvSetDetails.Controls.Add(this.lblFundeploy);
			this.grpAdvSetDetails.Controls.Add(this.lblMarginUtil);
			this.grpAdvSetDetails.Controls.Add(this.txtMarginAlert);
			this.grpAdvSetDetails.Controls.Add(this.chkCrossMargin);
			this.grpAdvSetDetails.Controls.Add(this.lblCrossMargin);
			this.grpAdvSetDetails.Location = new System.Drawing.Point(1, 3);
			this.grpAdvSetDetails.Name = "grpAdvSetDetails";
			this.grpAdvSetDetails.Size = new System.Drawing.Size(472, 520);
			this.grpAdvSetDetails.TabIndex = 19;
			this.grpAdvSetDetails.Text = "ADVANCE SETTING DETAILS";
			//
			//labelControl5
			//
			this.labelControl5.Location = new System.Drawing.Point(256, 80);
			this.labelControl5.Name = "labelControl5";
			this.labelControl5.Size = new System.Drawing.Size(11, 13);
			this.labelControl5.TabIndex = 21;
			this.labelControl5.Text = "%";
			//
			//labelControl4
			//
			this.labelControl4.Location = new System.Drawing.Point(256, 53);
			this.labelControl4.Name = "labelControl4";
			this.labelControl4.Size = new System.Drawing.Size(11, 13);
			this.labelControl4.TabIndex = 20;
			this.labelControl4.Text = "%";
			//
			//groupControl1
			//
			this.groupControl1.Controls.Add(this.pnlRMChk);
			this.groupControl1.Controls.Add(this.chkRMSCheckRequired);
			this.groupControl1.Location = new System.Drawing.Point(5, 235);
			this.groupControl1.Name = "groupControl1";
			this.groupControl1.ShowCaption = false;
			this.groupControl1.Size = new System.Drawing.Size(467, 280);
			this.groupControl1.TabIndex = 19;
			this.groupControl1.Text = "RMS SETTINGS";
			//
			//pnlRMChk
			//
			this.pnlRMChk.Controls.Add(this.chkSPAN);
			this.pnlRMChk.Controls.Add(this.groupControl2);
			this.pnlRMChk.Controls.Add(this.chkExposure);
			this.pnlRMChk.Controls.Add(this.chkPositionLimit);
			this.pnlRMChk.Controls.Add(this.chkMTM);
			this.pnlRMChk.Location = new System.Drawing.Point(5, 22);
			this.pnlRMChk.Name = "pnlRMChk";
			this.pnlRMChk.Size = new System.Drawing.Size(457, 253);
			this.pnlRMChk.TabIndex = 26;
			//
			//chkSPAN
			//
			this.chkSPAN.Location = new System.Drawing.Point(20, 19);
			this.chkSPAN.Name = "chkSPAN";
			this.chkSPAN.Properties.Caption = "SPAN";
			this.chkSPAN.Size = new System.Drawing.Size(81, 19);
			this.chkSPAN.TabIndex = 21;
			this.chkSPAN.CheckedChanged += new System.EventHandler(this.chkSPAN_CheckedChanged);
			//
			//groupControl2
			//
			this.groupControl2.Controls.Add(this.grdPositionLimit);
			this.groupControl2.Controls.Add(this.grdMTM);
			this.groupControl2.Controls.Add(this.grdExposure);
			this.groupControl2.Controls.Add(this.pnlMTM);
			this.groupControl2.Controls.Add(this.pnlSPAN);
			this.groupControl2.Controls.Add(this.grdSPAN);
			this.groupControl2.Enabled = false;
			this.groupControl2.Location = new System.Drawing.Point(7, 44);
			this.groupControl2.Name = "groupControl2";
			this.groupControl2.Size = new System.Drawing.Size(443, 183);
			this.groupControl2.TabIndex = 25;
			this.groupControl2.Text = "RMS SETTINGS";
			//
			//grdPositionLimit
			//
			this.grdPositionLimit.Location = new System.Drawing.Point(8, 69);
			this.grdPositionLimit.MainView = this.grvPositionLimit;
			this.grdPositionLimit.Name = "grdPositionLimit";
			this.grdPositionLimit.Size = new System.Drawing.Size(432, 108);
			this.grdPositionLimit.TabIndex = 31;
			this.grdPositionLimit.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { this.grvPositionLimit });
			this.grdPositionLimit.Visible = false;
			//
			//grvPositionLimit
			//
			this.grvPositionLimit.GridControl = this.grdPositionLimit;
			this.grvPositionLimit.Name = "grvPositionLimit";
			//
			//grdMTM
			//
			this.grdMTM.Location = new System.Drawing.Point(8, 69);
			this.grdMTM.MainView = this.gvwMTM;
			this.grdMTM.Name = "grdMTM";
			this.grdMTM.Size = new System.Drawing.Size(432, 108);
			this.grdMTM.TabIndex = 30;
			this.grdMTM.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { this.gvwMTM });
			this.grdMTM.Visible = false;
			//
			//gvwMTM
			//
			this.gvwMTM.GridControl = this.grdMTM;
			this.gvwMTM.Name = "gvwMTM";
			//
			//grdExposure
			//
			this.grdExposure.Location = new System.Drawing.Point(8, 69);
			this.grdExposure.MainView = this.grwExposure;
			this.grdExposure.Name = "grdExposure";
			this.grdExposure.Size = new System.Drawing.Size(432, 108);
			this.grdExposure.TabIndex = 29;
			this.grdExposure.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { this.grwExposure });
			this.grdExposure.Visible = false;
			//
			//grwExposure
			//
			this.grwExposure.GridControl = this.grdExposure;
			this.grwExposure.Name = "grwExposure";
			//
			//pnlMTM
			//
			this.pnlMTM.Controls.Add(this.chkMTM_MTM);
			this.pnlMTM.Controls.Add(this.chkMTM_MTMPremium);
			this.pnlMTM.Location = new System.Drawing.Point(9, 25);
			this.pnlMTM.Name = "pnlMTM";
			this.pnlMTM.Size = new System.Drawing.Size(431, 38);
			this.pnlMTM.TabIndex = 28;
			//
			//chkMTM_MTM
			//
			this.chkMTM_MTM.Location = new System.Drawing.Point(19, 10);
			this.chkMTM_MTM.Name = "chkMTM_MTM";
			this.chkMTM_MTM.Properties.Caption = "MTM";
			this.chkMTM_MTM.Size = new System.Drawing.Size(81, 19);
			this.chkMTM_MTM.TabIndex = 24;
			//
			//chkMTM_MTMPremium
			//
			this.chkMTM_MTMPremium.Location = new System.Drawing.Point(131, 10);
			this.chkMTM_MTMPremium.Name = "chkMTM_MTMPremium";
			this.chkMTM_MTMPremium.Properties.Caption = "MTM Premium";
			this.chkMTM_MTMPremium.Size = new System.Drawing.Size(119, 19);
			this.chkMTM_MTMPremium.TabIndex = 25;
			//
			//pnlSPAN
			//
			this.pnlSPAN.Controls.Add(this.chkSPAN_SPAN);
			this.pnlSPAN.Controls.Add(this.chkSPAN_Exposure);
			this.pnlSPAN.Controls.Add(this.chkSPAN_MTM);
			this.pnlSPAN.Location = new System.Drawing.Point(11, 25);
			this.pnlSPAN.Name = "pnlSPAN";
			this.pnlSPAN.Size = new System.Drawing.Size(431, 38);
			this.pnlSPAN.TabIndex = 27;
			//
			//chkSPAN_SPAN
			//
			this.chkSPAN_SPAN.Location = new System.Drawing.Point(19, 10);
			this.chkSPAN_SPAN.Name = "chkSPAN_SPAN";
			this.chkSPAN_SPAN.Properties.Caption = "SPAN";
			this.chkSPAN_SPAN.Size = new System.Drawing.Size(81, 19);
			this.chkSPAN_SPAN.TabIndex = 24;
			//
			//chkSPAN_Exposure
			//
			this.chkSPAN_Exposure.Location = new System.Drawing.Point(131, 10);
			this.chkSPAN_Exposure.Name = "chkSPAN_Exposure";
			this.chkSPAN_Exposure.Properties.Caption = "Exposure";
			this.chkSPAN_Exposure.Size = new System.Drawing.Size(81, 19);
			this.chkSPAN_Exposure.TabIndex = 25;
			//
			//chkSPAN_MTM
			//
			this.chkSPAN_MTM.Location = new System.Drawing.Point(309, 10);
			this.chkSPAN_MTM.Name = "chkSPAN_MTM";
			this.chkSPAN_MTM.Properties.Caption = "MTM";
			this.chkSPAN_MTM.Size = new System.Drawing.Size(81, 19);
			this.chkSPAN_MTM.TabIndex = 26;
			//
			//grdSPAN
			//
			this.grdSPAN.Location = new System.Drawing.Point(8, 69);
			this.grdSPAN.MainView = this.grvSPAN;
			this.grdSPAN.Name = "grdSPAN";
			this.grdSPAN.Size = new System.Drawing.Size(432, 108);
			this.grdSPAN.TabIndex = 20;
			this.grdSPAN.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { this.grvSPAN });
			this.grdSPAN.Visible = false;
			//
			//grvSPAN
			//
			this.grvSPAN.GridControl = this.grdSPAN;
			this.grvSPAN.Name = "grvSPAN";
			//
			//chkExposure
			//
			this.chkExposure.Enabled = false;
			this.chkExposure.Location = new System.Drawing.Point(107, 21);
			this.chkExposure.Name = "chkExposure";
			this.chkExposure.Properties.Caption = "Exposure";
			this.chkExposure.Size = new System.Drawing.Size(81, 19);
			this.chkExposure.TabIndex = 22;
			this.chkExposure.CheckedChanged += new System.EventHandler(this.chkExposure_CheckedChanged);
			//
			//chkPositionLimit
			//
			this.chkPositionLimit.Location = new System.Drawing.Point(284, 21);
			this.chkPositionLimit.Name = "chkPositionLimit";
			this.chkPositionLimit.Properties.Caption = "Position Limit";
			this.chkPositionLimit.Size = new System.Drawing.Size(109, 19);
			this.chkPositionLimit.TabIndex = 24;
			this.chkPositionLimit.CheckedChanged += new System.EventHandler(this.chkLimit_CheckedChanged);
			//
			//chkMTM
			//
			this.chkMTM.Location = new System.Drawing.Point(206, 21);
			this.chkMTM.Name = "chkMTM";
			this.chkMTM.Properties.Caption = "MTM";
			this.chkMTM.Size = new System.Drawing.Size(81, 19);
			this.chkMTM.TabIndex = 23;
			this.chkMTM.CheckedChanged += new System.EventHandler(this.chkMTM_CheckedChanged);
			//
			//chkRMSCheckRequired
			//
			this.chkRMSCheckRequired.Location = new System.Drawing.Point(161, 3);
			this.chkRMSCheckRequired.Name = "chkRMSCheckRequired";
			this.chkRMSCheckRequired.Properties.Caption = "RMS Check Required";
			this.chkRMSCheckRequired.Size = new System.Drawing.Size(213, 19);
			this.chkRMSCheckRequired.TabIndex = 20;
			this.chkRMSCheckRequired.CheckedChanged += new System.EventHandler(this.chkRMSCheckRequired_CheckedChanged);
			//
			//labelControl3
			//
			this.labelControl3.Location = new System.Drawing.Point(14, 28);
			this.labelControl3.Name = "labelControl3";
			this.labelControl3.Size = new System.Drawing.Size(133, 13);
			this.labelControl3.TabIndex = 9;
			this.labelControl3.Text = "Exclude From Broker Margin";
			//
			//chkExcludeFromBrokerMargin
			//
			this.chkExcludeFromBrokerMargin.Location = new System.Drawing.Point(166, 26);
			this.chkExcludeFromBrokerMargin.Name = "chkExcludeFromBrokerMargin";
			this.chkExcludeFromBrokerMargin.Properties.Caption = "";
			this.chkExcludeFromBrokerMargin.Size = new System.Drawing.Size(75, 19);
			this.chkExcludeFromBrokerMargin.TabIndex = 8;
			//
			//txtPosnLimAlert
			//
			this.txtPosnLimAlert.Location = new System.Drawing.Point(387, 80);
			this.txtPosnLimAlert.Name = "txtPosnLimAlert";
			this.txtPosnLimAlert.Properties.MaxLength = 8;
			this.txtPosnLimAlert.Size = new System.Drawing.Size(85, 20);
			this.txtPosnLimAlert.TabIndex = 7;
			//
			//grpRMSettings
			//
			this.grpRMSettings.Controls.Add(this.labelControl6);
			this.grpRMSettings.Controls.Add(this.txtMinAddMargin);
			this.grpRMSettings.Controls.Add(this.lblRMSMode);
			this.grpRMSettings.Controls.Add(this.lblMinAddMargin);
			this.grpRMSettings.Controls.Add(this.cmbMarginMode);
			this.grpRMSettings.Controls.Add(this.cmbAddMarginMode);
			this.grpRMSettings.Controls.Add(this.LabelControl1);
			this.grpRMSettings.Controls.Add(this.LabelControl2);
			this.grpRMSettings.Controls.Add(this.txtAddMargin);
			this.grpRMSettings.Location = new System.Drawing.Point(5, 150);
			this.grpRMSettings.Name = "grpRMSettings";
			this.grpRMSettings.Size = new System.Drawing.Size(467, 79);
			this.grpRMSettings.TabIndex = 18;
			this.grpRMSettings.Text = "RMS SETTINGS";
			//
			//labelControl6
			//
			this.labelControl6.Location = new System.Drawing.Point(198, 51);
			this.labelControl6.Name = "labelControl6";
			this.labelControl6.Size = new System.Drawing.Size(11, 13);
			this.labelControl6.TabIndex = 22;
			this.labelControl6.Text = "%";
			//
			//txtMinAddMargin
			//
			this.txtMinAddMargin.Location = new System.Drawing.Point(347, 51);
			this.txtMinAddMargin.Name = "txtMinAddMargin";
			this.txtMinAddMargin.Properties.MaxLength = 8;
			this.txtMinAddMargin.Size = new System.Drawing.Size(85, 20);
			this.txtMinAddMargin.TabIndex = 11;
			//
			//lblRMSMode
			//
			this.lblRMSMode.Location = new System.Drawing.Point(12, 27);
			this.lblRMSMode.Name = "lblRMSMode";
			this.lblRMSMode.Size = new System.Drawing.Size(61, 13);
			this.lblRMSMode.TabIndex = 0;
			this.lblRMSMode.Text = "Margin Mode";
			//
			//lblMinAddMargin
			//
			this.lblMinAddMargin.Location = new System.Drawing.Point(217, 51);
			this.lblMinAddMargin.Name = "lblMinAddMargin";
			this.lblMinAddMargin.Size = new System.Drawing.Size(101, 13);
			this.lblMinAddMargin.TabIndex = 0;
			this.lblMinAddMargin.Text = "Min Additional Margin";
			//
			//cmbMarginMode
			//
			this.cmbMarginMode.Location = new System.Drawing.Point(107, 25);
			this.cmbMarginMode.Name = "cmbMarginMode";
			this.cmbMarginMode.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
			this.cmbMarginMode.Properties.Items.AddRange(new object[] { "SPAN", "SPAN +Premium", "SPAN +Exposure", "SPAN +Premium + Exposure" });
			this.cmbMarginMode.Size = new System.Drawing.Size(85, 20);
			this.cmbMarginMode.TabIndex = 8;
			//
			//cmbAddMarginMode
			//
			this.cmbAddMarginMode.Location = new System.Drawing.Point(347, 25);
			this.cmbAddMarginMode.Name = "cmbAddMarginMode";
			this.cmbAddMarginMode.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
			this.cmbAddMarginMode.Properties.Items.AddRange(new object[] { "SPAN", "SPAN +Premium", "SPAN +Premium + Exposure", "SPAN +Exposure" });
			this.cmbAddMarginMode.Size = new System.Drawing.Size(85, 20);
			this.cmbAddMarginMode.TabIndex = 9;
			//
			//LabelControl1
			//
			this.LabelControl1.Location = new System.Drawing.Point(12, 51);
			this.LabelControl1.Name = "LabelControl1";
			this.LabelControl1.Size = new System.Drawing.Size(82, 13);
			this.LabelControl1.TabIndex = 0;
			this.LabelControl1.Text = "Additional Margin";
			//
			//LabelControl2
			//
			this.LabelControl2.Location = new System.Drawing.Point(217, 28);
			this.LabelControl2.Name = "LabelControl2";
			this.LabelControl2.Size = new System.Drawing.Size(111, 13);
			this.LabelControl2.TabIndex = 0;
			this.LabelControl2.Text = "Additional Margin Mode";
			//
			//txtAddMargin
			//
			this.txtAddMargin.Location = new System.Drawing.Point(107, 51);
			this.txtAddMargin.Name = "txtAddMargin";
			this.txtAddMargin.Properties.MaxLength = 8;
			this.txtAddMargin.Size = new System.Drawing.Size(85, 20);
			this.txtAddMargin.TabIndex = 10;
			//
			//lblIntRate
			//
			this.lblIntRate.Location = new System.Drawing.Point(14, 54);
			this.lblIntRate.Name = "lblIntRate";
			this.lblIntRate.Size = new System.Drawing.Size(65, 13);
			this.lblIntRate.TabIndex = 0;
			this.lblIntRate.Text = "Interest Rate";
			//
			//lblPosnLimAlert
			//
			this.lblPosnLimAlert.Location = new System.Drawing.Point(279, 83);
			this.lblPosnLimAlert.Name = "lblPosnLimAlert";
			this.lblPosnLimAlert.Size = new System.Drawing.Size(87, 13);
			this.lblPosnLimAlert.TabIndex = 0;
			this.lblPosnLimAlert.Text = "Position Limit Alert";
			//
			//lblMarginAlert
			//
			this.lblMarginAlert.Location = new System.Drawing.Point(14, 80);
			this.lblMarginAlert.Name = "lblMarginAlert";
			this.lblMarginAlert.Size = new System.Drawing.Size(58, 13);
			this.lblMarginAlert.TabIndex = 0;
			this.lblMarginAlert.Text = "Margin Alert";
			//
			//txtMTMAlert
			//
			this.txtMTMAlert.Location = new System.Drawing.Point(168, 128);
			this.txtMTMAlert.Name = "txtMTMAlert";
			this.txtMTMAlert.Properties.MaxLength = 8;
			this.txtMTMAlert.Size = new System.Drawing.Size(85, 20);
			this.txtMTMAlert.TabIndex = 4;
			//
			//chkMTMFundeploy
			//
			this.chkMTMFundeploy.Location = new System.Drawing.Point(385, 53);
			this.chkMTMFundeploy.Name = "chkMTMFundeploy";
			this.chkMTMFundeploy.Properties.Caption = "";
			this.chkMTMFundeploy.Size = new System.Drawing.Size(75, 19);
			this.chkMTMFundeploy.TabIndex = 6;
			//
			//lblMTMAlert
			//
			this.lblMTMAlert.Location = new System.Drawing.Point(14, 132);
			this.lblMTMAlert.Name = "lblMTMAlert";
			this.lblMTMAlert.Size = new System.Drawing.Size(48, 13);
			this.lblMTMAlert.TabIndex = 0;
			this.lblMTMAlert.Text = "MTM Alert";
			//
			//txtIntRate
			//
			this.txtIntRate.Location = new System.Drawing.Point(168, 51);
			this.txtIntRate.Name = "txtIntRate";
			this.txtIntRate.Properties.MaxLength = 8;
			this.txtIntRate.Size = new System.Drawing.Size(85, 20);
			this.txtIntRate.TabIndex = 1;
			//
			//cmbMarginUtil
			//
			this.cmbMarginUtil.Location = new System.Drawing.Point(168, 102);
			this.cmbMarginUtil.Name = "cmbMarginUtil";
			this.cmbMarginUtil.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
			this.cmbMarginUtil.Properties.Items.AddRange(new object[] { "MTM Profit", "MTM Loss", "Both ", "" });
			this.cmbMarginUtil.Size = new System.Drawing.Size(85, 20);
			this.cmbMarginUtil.TabIndex = 3;
			//
			//lblFundeploy
			//
			this.lblFundeploy.Location = new System.Drawing.Point(279, 55);
			this.lblFundeploy.Name = "lblFundeploy";
			this.lblFundeploy.Size = new System.Drawing.Size(98, 13);
			this.lblFundeploy.TabIndex = 0;
			this.lblFundeploy.Text = "MTM In Fund Deploy";
			//
			//lblMarginUtil
			//
			this.lblMarginUtil.Location = new System.Drawing.Point(14, 105);
			this.lblMarginUtil.Name = "lblMarginUtil";
			this.lblMarginUtil.Size = new System.Drawing.Size(139, 13);
			this.lblMarginUtil.TabIndex = 0;
			this.lblMarginUtil.Text = "Consider In Margin Utilization";
			//
			//txtMarginAlert
			//
			this.txtMarginAlert.Location = new System.Drawing.Point(168, 77);
			this.txtMarginAlert.Name = "txtMarginAlert";
			this.txtMarginAlert.Properties.MaxLength = 8;
			this.txtMarginAlert.Size = new System.Drawing.Size(85, 20);
			this.txtMarginAlert.TabIndex = 2;
			//
			//chkCrossMargin
			//
			this.chkCrossMargin.Location = new System.Drawing.Point(385, 28);
			this.chkCrossMargin.Name = "chkCrossMargin";
			this.chkCrossMargin.Properties.Caption = "";
			this.chkCrossMargin.Size = new System.Drawing.Size(75, 19);
			this.chkCrossMargin.TabIndex = 5;
			//
			//lblCrossMargin
			//
			this.lblCrossMargin.Location = new System.Drawing.Point(279, 32);
			this.lblCrossMargin.Name = "lblCrossMargin";
			this.lblCrossMargin.Size = new System.Drawing.Size(62, 13);
			this.lblCrossMargin.TabIndex = 0;
			this.lblCrossMargin.Text = "Cross Margin";
			//
			//btnClose
			//
			this.btnClose.Appearance.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
			this.btnClose.Appearance.Options.UseFont = true;
			this.btnClose.Location = new System.Drawing.Point(413, 529);
			this.btnClose.Name = "btnClose";
			this.btnClose.Size = new System.Drawing.Size(60, 23);
			this.btnClose.TabIndex = 17;
			this.btnClose.Text = "Close";
			this.btnClose.Click += new System.EventHandler(this.btnClose_Click);
			//
			//btnSave
			//
			this.btnSave.Appearance.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
			this.btnSave.Appearance.Options.UseFont = true;
			this.btnSave.Location = new System.Drawing.Point(342, 529);
			this.btnSave.Name = "btnSave";
			this.btnSave.Size = new System.Drawing.Size(59, 23);
			this.btnSave.TabIndex = 16;
			this.btnSave.Text = "Save";
			this.btnSave.Click += new System.EventHandler(this.btnSave_Click);
			//
			//frmAdvClientMaster
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(479, 561);
			this.Controls.Add(this.grpAdvSetDetails);
			this.Controls.Add(this.btnClose);
			this.Controls.Add(this.btnSave);
			this.Name = "frmAdvClientMaster";
			this.Text = "Advanced Client Master";
			this.Load += new System.EventHandler(this.frmAdvClientMaster_Load);
			((System.ComponentModel.ISupportInitialize)this.grpAdvSetDetails).EndInit();
			this.grpAdvSetDetails.ResumeLayout(false);
			this.grpAdvSetDetails.PerformLayout();
			((System.ComponentModel.ISupportInitialize)this.groupControl1).EndInit();
			this.groupControl1.ResumeLayout(false);
			this.pnlRMChk.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)this.chkSPAN.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.groupControl2).EndInit();
			this.groupControl2.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)this.grdPositionLimit).EndInit();
			((System.ComponentModel.ISupportInitialize)this.grvPositionLimit).EndInit();
			((System.ComponentModel.ISupportInitialize)this.grdMTM).EndInit();
			((System.ComponentModel.ISupportInitialize)this.gvwMTM).EndInit();
			((System.ComponentModel.ISupportInitialize)this.grdExposure).EndInit();
			((System.ComponentModel.ISupportInitialize)this.grwExposure).EndInit();
			this.pnlMTM.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)this.chkMTM_MTM.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkMTM_MTMPremium.Properties).EndInit();
			this.pnlSPAN.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)this.chkSPAN_SPAN.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkSPAN_Exposure.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkSPAN_MTM.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.grdSPAN).EndInit();
			((System.ComponentModel.ISupportInitialize)this.grvSPAN).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkExposure.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkPositionLimit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkMTM.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkRMSCheckRequired.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkExcludeFromBrokerMargin.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.txtPosnLimAlert.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.grpRMSettings).EndInit();
			this.grpRMSettings.ResumeLayout(false);
			this.grpRMSettings.PerformLayout();
			((System.ComponentModel.ISupportInitialize)this.txtMinAddMargin.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.cmbMarginMode.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.cmbAddMarginMode.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.txtAddMargin.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.txtMTMAlert.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkMTMFundeploy.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.txtIntRate.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.cmbMarginUtil.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.txtMarginAlert.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkCrossMargin.Properties).EndInit();
			this.ResumeLayout(false);
		}
	}
}
