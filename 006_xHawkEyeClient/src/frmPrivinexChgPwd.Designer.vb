Namespace xHawkEyeClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrivinexChgPwd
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrivinexChgPwd))
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.lblConfPwd = New System.Windows.Forms.Label()
        Me.lblNewPwd = New System.Windows.Forms.Label()
        Me.lblOldPwd = New System.Windows.Forms.Label()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.txtConfPwd = New DevExpress.XtraEditors.TextEdit()
        Me.txtNewPwd = New DevExpress.XtraEditors.TextEdit()
        Me.txtOldPwd = New DevExpress.XtraEditors.TextEdit()
        Me.lblOldPIN = New System.Windows.Forms.Label()
        Me.lblNewPIN = New System.Windows.Forms.Label()
        Me.lblConfPIN = New System.Windows.Forms.Label()
        Me.txtConfPIN = New DevExpress.XtraEditors.TextEdit()
        Me.txtNewPIN = New DevExpress.XtraEditors.TextEdit()
        Me.txtOldPIN = New DevExpress.XtraEditors.TextEdit()
        CType(Me.txtConfPwd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewPwd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOldPwd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConfPIN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewPIN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOldPIN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(193, 195)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(72, 23)
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "&Cancel"
        '
        'lblConfPwd
        '
        Me.lblConfPwd.AutoSize = True
        Me.lblConfPwd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfPwd.Location = New System.Drawing.Point(15, 68)
        Me.lblConfPwd.Name = "lblConfPwd"
        Me.lblConfPwd.Size = New System.Drawing.Size(93, 13)
        Me.lblConfPwd.TabIndex = 4
        Me.lblConfPwd.Text = "Confirm Password"
        '
        'lblNewPwd
        '
        Me.lblNewPwd.AutoSize = True
        Me.lblNewPwd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewPwd.Location = New System.Drawing.Point(15, 42)
        Me.lblNewPwd.Name = "lblNewPwd"
        Me.lblNewPwd.Size = New System.Drawing.Size(77, 13)
        Me.lblNewPwd.TabIndex = 2
        Me.lblNewPwd.Text = "New Password"
        '
        'lblOldPwd
        '
        Me.lblOldPwd.AutoSize = True
        Me.lblOldPwd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOldPwd.Location = New System.Drawing.Point(15, 16)
        Me.lblOldPwd.Name = "lblOldPwd"
        Me.lblOldPwd.Size = New System.Drawing.Size(72, 13)
        Me.lblOldPwd.TabIndex = 0
        Me.lblOldPwd.Text = "Old Password"
        '
        'btnDone
        '
        Me.btnDone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDone.Location = New System.Drawing.Point(120, 195)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(72, 23)
        Me.btnDone.TabIndex = 12
        Me.btnDone.Text = "&Done"
        '
        'txtConfPwd
        '
        Me.txtConfPwd.Location = New System.Drawing.Point(108, 66)
        Me.txtConfPwd.Name = "txtConfPwd"
        Me.txtConfPwd.Properties.Mask.BeepOnError = True
        Me.txtConfPwd.Properties.Mask.EditMask = "[a-zA-Z0-9~!@#$%^&*/\:<>;]{0,10}"
        Me.txtConfPwd.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtConfPwd.Properties.Mask.ShowPlaceHolders = False
        Me.txtConfPwd.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtConfPwd.Size = New System.Drawing.Size(87, 20)
        Me.txtConfPwd.TabIndex = 5
        Me.txtConfPwd.Tag = "Password"
        '
        'txtNewPwd
        '
        Me.txtNewPwd.Location = New System.Drawing.Point(108, 40)
        Me.txtNewPwd.Name = "txtNewPwd"
        Me.txtNewPwd.Properties.Mask.BeepOnError = True
        Me.txtNewPwd.Properties.Mask.EditMask = "[a-zA-Z0-9~!@#$%^&*/\:<>;]{0,10}"
        Me.txtNewPwd.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtNewPwd.Properties.Mask.ShowPlaceHolders = False
        Me.txtNewPwd.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewPwd.Size = New System.Drawing.Size(87, 20)
        Me.txtNewPwd.TabIndex = 3
        Me.txtNewPwd.Tag = "NewPassword"
        '
        'txtOldPwd
        '
        Me.txtOldPwd.Location = New System.Drawing.Point(108, 14)
        Me.txtOldPwd.Name = "txtOldPwd"
        Me.txtOldPwd.Properties.Mask.BeepOnError = True
        Me.txtOldPwd.Properties.Mask.EditMask = "[a-zA-Z0-9~!@#$%^&*/\:<>;]{0,10}"
        Me.txtOldPwd.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtOldPwd.Properties.Mask.ShowPlaceHolders = False
        Me.txtOldPwd.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtOldPwd.Size = New System.Drawing.Size(87, 20)
        Me.txtOldPwd.TabIndex = 1
        Me.txtOldPwd.Tag = "OldPassword"
        '
        'lblOldPIN
        '
        Me.lblOldPIN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOldPIN.AutoSize = True
        Me.lblOldPIN.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOldPIN.Location = New System.Drawing.Point(108, 110)
        Me.lblOldPIN.Name = "lblOldPIN"
        Me.lblOldPIN.Size = New System.Drawing.Size(43, 13)
        Me.lblOldPIN.TabIndex = 6
        Me.lblOldPIN.Text = "Old PIN"
        '
        'lblNewPIN
        '
        Me.lblNewPIN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNewPIN.AutoSize = True
        Me.lblNewPIN.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewPIN.Location = New System.Drawing.Point(108, 136)
        Me.lblNewPIN.Name = "lblNewPIN"
        Me.lblNewPIN.Size = New System.Drawing.Size(48, 13)
        Me.lblNewPIN.TabIndex = 8
        Me.lblNewPIN.Text = "New PIN"
        '
        'lblConfPIN
        '
        Me.lblConfPIN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblConfPIN.AutoSize = True
        Me.lblConfPIN.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfPIN.Location = New System.Drawing.Point(108, 162)
        Me.lblConfPIN.Name = "lblConfPIN"
        Me.lblConfPIN.Size = New System.Drawing.Size(64, 13)
        Me.lblConfPIN.TabIndex = 10
        Me.lblConfPIN.Text = "Confirm PIN"
        '
        'txtConfPIN
        '
        Me.txtConfPIN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtConfPIN.Location = New System.Drawing.Point(178, 160)
        Me.txtConfPIN.Name = "txtConfPIN"
        Me.txtConfPIN.Properties.Mask.BeepOnError = True
        Me.txtConfPIN.Properties.Mask.EditMask = "[a-zA-Z0-9~!@#$%^&*/\:<>;]{0,10}"
        Me.txtConfPIN.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtConfPIN.Properties.Mask.ShowPlaceHolders = False
        Me.txtConfPIN.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtConfPIN.Size = New System.Drawing.Size(87, 20)
        Me.txtConfPIN.TabIndex = 11
        Me.txtConfPIN.Tag = "Password"
        '
        'txtNewPIN
        '
        Me.txtNewPIN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNewPIN.Location = New System.Drawing.Point(178, 134)
        Me.txtNewPIN.Name = "txtNewPIN"
        Me.txtNewPIN.Properties.Mask.BeepOnError = True
        Me.txtNewPIN.Properties.Mask.EditMask = "[a-zA-Z0-9~!@#$%^&*/\:<>;]{0,10}"
        Me.txtNewPIN.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtNewPIN.Properties.Mask.ShowPlaceHolders = False
        Me.txtNewPIN.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewPIN.Size = New System.Drawing.Size(87, 20)
        Me.txtNewPIN.TabIndex = 9
        Me.txtNewPIN.Tag = "NewPassword"
        '
        'txtOldPIN
        '
        Me.txtOldPIN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOldPIN.Location = New System.Drawing.Point(178, 108)
        Me.txtOldPIN.Name = "txtOldPIN"
        Me.txtOldPIN.Properties.Mask.BeepOnError = True
        Me.txtOldPIN.Properties.Mask.EditMask = "[a-zA-Z0-9~!@#$%^&*/\:<>;]{0,10}"
        Me.txtOldPIN.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtOldPIN.Properties.Mask.ShowPlaceHolders = False
        Me.txtOldPIN.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtOldPIN.Size = New System.Drawing.Size(87, 20)
        Me.txtOldPIN.TabIndex = 7
        Me.txtOldPIN.Tag = "OldPassword"
        '
        'frmPrivinexChgPwd
        '
        Me.AcceptButton = Me.btnDone
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(277, 229)
        Me.Controls.Add(Me.txtOldPIN)
        Me.Controls.Add(Me.txtOldPwd)
        Me.Controls.Add(Me.txtNewPIN)
        Me.Controls.Add(Me.txtConfPIN)
        Me.Controls.Add(Me.txtNewPwd)
        Me.Controls.Add(Me.txtConfPwd)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.lblConfPIN)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblNewPIN)
        Me.Controls.Add(Me.lblConfPwd)
        Me.Controls.Add(Me.lblOldPIN)
        Me.Controls.Add(Me.lblNewPwd)
        Me.Controls.Add(Me.lblOldPwd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrivinexChgPwd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change Password"
        CType(Me.txtConfPwd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewPwd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOldPwd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConfPIN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewPIN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOldPIN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblConfPwd As System.Windows.Forms.Label
    Friend WithEvents lblNewPwd As System.Windows.Forms.Label
    Friend WithEvents lblOldPwd As System.Windows.Forms.Label
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtConfPwd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNewPwd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOldPwd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblOldPIN As System.Windows.Forms.Label
    Friend WithEvents lblNewPIN As System.Windows.Forms.Label
    Friend WithEvents lblConfPIN As System.Windows.Forms.Label
    Friend WithEvents txtConfPIN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNewPIN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOldPIN As DevExpress.XtraEditors.TextEdit
End Class
End Namespace
