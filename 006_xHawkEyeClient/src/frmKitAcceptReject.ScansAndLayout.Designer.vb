Namespace xHawkEyeClient
Partial Class frmKitAcceptReject
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKitAcceptReject))
        Me.Label3.Location = New System.Drawing.Point(603, 448)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 13)
        Me.Label3.TabIndex = 102
        Me.Label3.Text = "Criteria For Rejection"
        Me.Label3.Visible = False
        Me.xtbComments.Alignment = 0
        Me.xtbComments.AllowNegative = False
        Me.xtbComments.AllowSpaces = True
        Me.xtbComments.AllowSplChars = True
        Me.xtbComments.Appearance = 0
        Me.xtbComments.AssocCtl = ""
        Me.xtbComments.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbComments.BorderStyle1 = 1
        Me.xtbComments.CaseType = xtb.xtb.eCaseType.xNone
        Me.xtbComments.DataType = xtb.xtb.eDataType.xString
        Me.xtbComments.DateMask = "dd-MMM-yyyy"
        Me.xtbComments.DecimalPlaces = CType(0, Short)
        Me.xtbComments.DefaultText = ""
        Me.xtbComments.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbComments.Editable = True
        Me.xtbComments.FieldName = ""
        Me.xtbComments.ForeColor = System.Drawing.Color.Gray
        Me.xtbComments.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbComments.Location = New System.Drawing.Point(142, 451)
        Me.xtbComments.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbComments.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbComments.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbComments.MaintainState = True
        Me.xtbComments.MaxLength = 255
        Me.xtbComments.Multiline = True
        Me.xtbComments.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbComments.Name = "xtbComments"
        Me.xtbComments.Persist = False
        Me.xtbComments.RangeMax = 0
        Me.xtbComments.RangeMin = 0
        Me.xtbComments.Required = False
        Me.xtbComments.SaveData = True
        Me.xtbComments.Size = New System.Drawing.Size(279, 82)
        Me.xtbComments.TabIndex = 96
        Me.xtbComments.TabOnReturnKey = True
        Me.xtbComments.ValidData = True
        Me.xtbComments.ValidKeys = ""
        Me.xtbComments.ValidKeysData = Nothing
        Me.xtbComments.Visible = False
        Me.chklstReject.BackColor = System.Drawing.Color.Azure
        Me.chklstReject.CheckOnClick = True
        Me.chklstReject.FormattingEnabled = True
        Me.chklstReject.Location = New System.Drawing.Point(142, 41)
        Me.chklstReject.Name = "chklstReject"
        Me.chklstReject.Size = New System.Drawing.Size(279, 372)
        Me.chklstReject.TabIndex = 94
        Me.chklstReject.Visible = False
        Me.lblComments.AutoSize = True
        Me.lblComments.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComments.Location = New System.Drawing.Point(139, 429)
        Me.lblComments.Name = "lblComments"
        Me.lblComments.Size = New System.Drawing.Size(68, 13)
        Me.lblComments.TabIndex = 95
        Me.lblComments.Text = "Comments"
        Me.lblComments.Visible = False
        Me.lblRejectionReason.AutoSize = True
        Me.lblRejectionReason.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRejectionReason.Location = New System.Drawing.Point(139, 25)
        Me.lblRejectionReason.Name = "lblRejectionReason"
        Me.lblRejectionReason.Size = New System.Drawing.Size(165, 13)
        Me.lblRejectionReason.TabIndex = 93
        Me.lblRejectionReason.Text = "Criteria For Rejection Equity"
        Me.lblRejectionReason.Visible = False
        Me.lblCriteriaForRejection.AutoSize = True
        Me.lblCriteriaForRejection.Location = New System.Drawing.Point(298, 448)
        Me.lblCriteriaForRejection.Name = "lblCriteriaForRejection"
        Me.lblCriteriaForRejection.Size = New System.Drawing.Size(109, 13)
        Me.lblCriteriaForRejection.TabIndex = 97
        Me.lblCriteriaForRejection.Text = "Criteria For Rejection"
        Me.lblCriteriaForRejection.Visible = False
        Me.tbScans.Controls.Add(Me.btnUpdate)
        Me.tbScans.Controls.Add(Me.cfgScans)
        Me.tbScans.Location = New System.Drawing.Point(4, 22)
        Me.tbScans.Name = "tbScans"
        Me.tbScans.Padding = New System.Windows.Forms.Padding(3)
        Me.tbScans.Size = New System.Drawing.Size(870, 588)
        Me.tbScans.TabIndex = 5
        Me.tbScans.Text = "Scans"
        Me.tbScans.UseVisualStyleBackColor = True
        Me.btnUpdate.BackColor = System.Drawing.Color.Azure
        Me.btnUpdate.Location = New System.Drawing.Point(718, 506)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 23)
        Me.btnUpdate.TabIndex = 14
        Me.btnUpdate.Text = "&Update"
        Me.btnUpdate.UseVisualStyleBackColor = False
        Me.cfgScans.AllowEditing = False
        Me.cfgScans.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cfgScans.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.cfgScans.AutoSearchDelay = 2.0R
        Me.cfgScans.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.cfgScans.ColumnInfo = "14,0,0,0,0,90,Columns:"
        Me.cfgScans.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cfgScans.ForeColor = System.Drawing.SystemColors.Window
        Me.cfgScans.Location = New System.Drawing.Point(4, 52)
        Me.cfgScans.Name = "cfgScans"
        Me.cfgScans.Rows.Count = 1
        Me.cfgScans.Rows.DefaultSize = 18
        Me.cfgScans.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.CellRange
        Me.cfgScans.Size = New System.Drawing.Size(860, 438)
        Me.cfgScans.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("cfgScans.Styles"))
        Me.cfgScans.TabIndex = 11
        Me.cfgScans.TabStop = False
        Me.btnApprove.BackColor = System.Drawing.Color.Azure
        Me.btnApprove.Location = New System.Drawing.Point(359, 615)
        Me.btnApprove.Name = "btnApprove"
        Me.btnApprove.Size = New System.Drawing.Size(75, 23)
        Me.btnApprove.TabIndex = 0
        Me.btnApprove.Text = "&Approve"
        Me.btnApprove.UseVisualStyleBackColor = False
        Me.btnApprove.Visible = False
        Me.btnReject.Location = New System.Drawing.Point(445, 615)
        Me.btnReject.Name = "btnReject"
        Me.btnReject.Size = New System.Drawing.Size(75, 23)
        Me.btnReject.TabIndex = 1
        Me.btnReject.Text = "Reject"
        Me.btnReject.UseVisualStyleBackColor = True
        Me.btnReject.Visible = False
        Me.btnClose.BackColor = System.Drawing.Color.Azure
        Me.btnClose.Location = New System.Drawing.Point(551, 615)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = False
        Me.btnAppRej.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAppRej.Location = New System.Drawing.Point(439, 615)
        Me.btnAppRej.Name = "btnAppRej"
        Me.btnAppRej.Size = New System.Drawing.Size(106, 23)
        Me.btnAppRej.TabIndex = 2
        Me.btnAppRej.Text = "Approve/&Reject"
        Me.btnAppRej.UseVisualStyleBackColor = True
        Me.C1FlexGrid1.AllowEditing = False
        Me.C1FlexGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C1FlexGrid1.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FlexGrid1.AutoSearchDelay = 2.0R
        Me.C1FlexGrid1.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.C1FlexGrid1.ColumnInfo = "14,0,0,0,0,90,Columns:"
        Me.C1FlexGrid1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1FlexGrid1.ForeColor = System.Drawing.SystemColors.Window
        Me.C1FlexGrid1.Location = New System.Drawing.Point(5, 108)
        Me.C1FlexGrid1.Name = "C1FlexGrid1"
        Me.C1FlexGrid1.Rows.Count = 1
        Me.C1FlexGrid1.Rows.DefaultSize = 18
        Me.C1FlexGrid1.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.CellRange
        Me.C1FlexGrid1.Size = New System.Drawing.Size(860, 438)
        Me.C1FlexGrid1.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("C1FlexGrid1.Styles"))
        Me.C1FlexGrid1.TabIndex = 11
        Me.C1FlexGrid1.TabStop = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(884, 647)
        Me.Controls.Add(Me.btnAppRej)
        Me.Controls.Add(Me.btnApprove)
        Me.Controls.Add(Me.btnReject)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.tbcKitTransaction)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmKitAcceptReject"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kit verification"
        Me.tbcpDocDetails.ResumeLayout(False)
        Me.pnlDocDetails.ResumeLayout(False)
        Me.pnlDocDetails.PerformLayout()
        Me.pnlAddressProof.ResumeLayout(False)
        Me.pnlAddressProof.PerformLayout()
        Me.pnlIdentity.ResumeLayout(False)
        Me.pnlIdentity.PerformLayout()
        Me.tbcKitTransaction.ResumeLayout(False)
        Me.tabMain.ResumeLayout(False)
        Me.tabMain.PerformLayout()
        Me.grpKitType.ResumeLayout(False)
        Me.grpKitType.PerformLayout()
        Me.grpAccType.ResumeLayout(False)
        Me.grpAccType.PerformLayout()
        Me.tbcpClientDetails.ResumeLayout(False)
        Me.grpAccForm.ResumeLayout(False)
        Me.grpAccForm.PerformLayout()
        Me.grpRej.ResumeLayout(False)
        Me.grpRej.PerformLayout()
        Me.grpAppr.ResumeLayout(False)
        Me.grpAppr.PerformLayout()
        Me.grpStatus.ResumeLayout(False)
        Me.grpStatus.PerformLayout()
        Me.tbClientBankDetails.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grpBankDetails_Comm.ResumeLayout(False)
        Me.grpBankDetails_Comm.PerformLayout()
        Me.grpBankDetails_Equity.ResumeLayout(False)
        Me.grpBankDetails_Equity.PerformLayout()
        Me.tbcpRejectionReasons.ResumeLayout(False)
        Me.tbcpRejectionReasons.PerformLayout()
        Me.tbScans.ResumeLayout(False)
        CType(Me.cfgScans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FlexGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
