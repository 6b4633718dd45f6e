using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid.Views.Grid;
namespace xHawkeyeClientUtil
{

    public partial class frmCMTMLink : DevExpress.XtraEditors.XtraForm
    {
        internal DevExpress.XtraGrid.GridControl GridControl1;

        internal DevExpress.XtraGrid.Views.Grid.GridView GridView1;
        internal DevExpress.XtraEditors.GroupControl GroupControl1;
        internal DevExpress.XtraEditors.LabelControl lblClientCd;
        internal DevExpress.XtraEditors.TextEdit txtTMCode;
        internal DevExpress.XtraEditors.TextEdit txtTMName;
        internal DevExpress.XtraEditors.LabelControl lblTMName;
        internal DevExpress.XtraEditors.SimpleButton btnClose;
        internal DevExpress.XtraEditors.SimpleButton btnAdd;

        public event DgDataReq1 DataReq;
        //Required by the Windows Form Designer
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        //NOTE: The following procedure is required by the Windows Form Designer
        //It can be modified using the Windows Form Designer.  
        //Do not modify it using the code editor.
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.GridControl1 = new DevExpress.XtraGrid.GridControl();
            this.GridView1 = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.GroupControl1 = new DevExpress.XtraEditors.GroupControl();
            this.lblClientCd = new DevExpress.XtraEditors.LabelControl();
            this.txtTMCode = new DevExpress.XtraEditors.TextEdit();
            this.txtTMName = new DevExpress.XtraEditors.TextEdit();
            this.lblTMName = new DevExpress.XtraEditors.LabelControl();
            this.btnClose = new DevExpress.XtraEditors.SimpleButton();
            this.btnAdd = new DevExpress.XtraEditors.SimpleButton();
            ((System.ComponentModel.ISupportInitialize)(this.GridControl1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.GridView1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.GroupControl1)).BeginInit();
            this.GroupControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.txtTMCode.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtTMName.Properties)).BeginInit();
            this.SuspendLayout();
            //
            // GridControl1
            //
            this.GridControl1.Location = new System.Drawing.Point(0, 76);
            this.GridControl1.MainView = this.GridView1;
            this.GridControl1.Name = "GridControl1";
            this.GridControl1.Size = new System.Drawing.Size(650, 289);
            this.GridControl1.TabIndex = 1;
            this.GridControl1.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { this.GridView1 });
            //
            // GridView1
            //
            this.GridView1.GridControl = this.GridControl1;
            this.GridView1.Name = "GridView1";
            //
            // GroupControl1
            //
            this.GroupControl1.Appearance.BackColor = System.Drawing.Color.Azure;
            this.GroupControl1.Appearance.Font = new System.Drawing.Font("Tahoma", 9f, System.Drawing.FontStyle.Bold);
            this.GroupControl1.Appearance.Options.UseBackColor = true;
            this.GroupControl1.Appearance.Options.UseFont = true;
            this.GroupControl1.Controls.Add(this.btnClose);
            this.GroupControl1.Controls.Add(this.btnAdd);
            this.GroupControl1.Controls.Add(this.lblClientCd);
            this.GroupControl1.Controls.Add(this.txtTMCode);
            this.GroupControl1.Controls.Add(this.txtTMName);
            this.GroupControl1.Controls.Add(this.lblTMName);
            this.GroupControl1.Location = new System.Drawing.Point(1, 1);
            this.GroupControl1.Name = "GroupControl1";
            this.GroupControl1.Size = new System.Drawing.Size(645, 69);
            this.GroupControl1.TabIndex = 8;
            this.GroupControl1.Text = "TM Master";
            //
            // lblClientCd
            //
            this.lblClientCd.Location = new System.Drawing.Point(12, 32);
            this.lblClientCd.Name = "lblClientCd";
            this.lblClientCd.Size = new System.Drawing.Size(42, 13);
            this.lblClientCd.TabIndex = 1;
            this.lblClientCd.Text = "TM Code";
            //
            // txtTMCode
            //
            this.txtTMCode.Location = new System.Drawing.Point(83, 29);
            this.txtTMCode.Name = "txtTMCode";
            this.txtTMCode.Properties.MaxLength = 15;
            this.txtTMCode.Size = new System.Drawing.Size(112, 20);
            this.txtTMCode.TabIndex = 2;
            //
            // txtTMName
            //
            this.txtTMName.Location = new System.Drawing.Point(279, 29);
            this.txtTMName.Name = "txtTMName";
            this.txtTMName.Properties.MaxLength = 20;
            this.txtTMName.Size = new System.Drawing.Size(112, 20);
            this.txtTMName.TabIndex = 4;
            //
            // lblTMName
            //
            this.lblTMName.Location = new System.Drawing.Point(201, 32);
            this.lblTMName.Name = "lblTMName";
            this.lblTMName.Size = new System.Drawing.Size(44, 13);
            this.lblTMName.TabIndex = 3;
            this.lblTMName.Text = "TM Name";
            //
            // btnClose
            //
            this.btnClose.Appearance.Font = new System.Drawing.Font("Tahoma", 8.25f, System.Drawing.FontStyle.Bold);
            this.btnClose.Appearance.Options.UseFont = true;
            this.btnClose.Location = new System.Drawing.Point(568, 32);
            this.btnClose.Name = "btnClose";
            this.btnClose.Size = new System.Drawing.Size(58, 23);
            this.btnClose.TabIndex = 42;
            this.btnClose.Text = "Close";
            this.btnClose.Click += new System.EventHandler(this.btnClose_Click);
            //
            // btnAdd
            //
            this.btnAdd.Appearance.Font = new System.Drawing.Font("Tahoma", 8.25f, System.Drawing.FontStyle.Bold);
            this.btnAdd.Appearance.Options.UseFont = true;
            this.btnAdd.Location = new System.Drawing.Point(500, 31);
            this.btnAdd.Name = "btnAdd";
            this.btnAdd.Size = new System.Drawing.Size(58, 23);
            this.btnAdd.TabIndex = 41;
            this.btnAdd.Text = "Add";
            this.btnAdd.Click += new System.EventHandler(this.btnAdd_Click);
            //
            // frmCMTMLink
            //
            this.AutoScaleDimensions = new System.Drawing.SizeF(6f, 13f);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(650, 365);
            this.Controls.Add(this.GroupControl1);
            this.Controls.Add(this.GridControl1);
            this.Name = "frmCMTMLink";
            this.Text = "Master";
            this.Load+=frmCMTMLink_Load;
            ((System.ComponentModel.ISupportInitialize)(this.GridControl1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.GridView1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.GroupControl1)).EndInit();
            this.GroupControl1.ResumeLayout(false);
            this.GroupControl1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.txtTMCode.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtTMName.Properties)).EndInit();
            this.ResumeLayout(false);
        }
    }
}
