<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDBQueue
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblOrdConf = New System.Windows.Forms.Label()
        Me.lblExchConf = New System.Windows.Forms.Label()
        Me.lblTrdConf = New System.Windows.Forms.Label()
        Me.lblMismatch = New System.Windows.Forms.Label()
        Me.lblOrdConfQ = New System.Windows.Forms.Label()
        Me.lblExchConfQ = New System.Windows.Forms.Label()
        Me.lblTrdConfQ = New System.Windows.Forms.Label()
        Me.lblMismatchQ = New System.Windows.Forms.Label()
        Me.btnRapid = New System.Windows.Forms.Button()
        Me.btnNormal = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblOrdConf
        '
        Me.lblOrdConf.AutoSize = True
        Me.lblOrdConf.Location = New System.Drawing.Point(12, 9)
        Me.lblOrdConf.Name = "lblOrdConf"
        Me.lblOrdConf.Size = New System.Drawing.Size(129, 13)
        Me.lblOrdConf.TabIndex = 0
        Me.lblOrdConf.Text = "Order Confirmation Queue"
        '
        'lblExchConf
        '
        Me.lblExchConf.AutoSize = True
        Me.lblExchConf.Location = New System.Drawing.Point(12, 38)
        Me.lblExchConf.Name = "lblExchConf"
        Me.lblExchConf.Size = New System.Drawing.Size(151, 13)
        Me.lblExchConf.TabIndex = 0
        Me.lblExchConf.Text = "Exchange Confirmation Queue"
        '
        'lblTrdConf
        '
        Me.lblTrdConf.AutoSize = True
        Me.lblTrdConf.Location = New System.Drawing.Point(12, 68)
        Me.lblTrdConf.Name = "lblTrdConf"
        Me.lblTrdConf.Size = New System.Drawing.Size(131, 13)
        Me.lblTrdConf.TabIndex = 0
        Me.lblTrdConf.Text = "Trade Confirmation Queue"
        '
        'lblMismatch
        '
        Me.lblMismatch.AutoSize = True
        Me.lblMismatch.Location = New System.Drawing.Point(12, 112)
        Me.lblMismatch.Name = "lblMismatch"
        Me.lblMismatch.Size = New System.Drawing.Size(185, 13)
        Me.lblMismatch.TabIndex = 1
        Me.lblMismatch.Text = "Trade Mismatch Count with HawkEye"
        '
        'lblOrdConfQ
        '
        Me.lblOrdConfQ.Location = New System.Drawing.Point(259, 9)
        Me.lblOrdConfQ.Name = "lblOrdConfQ"
        Me.lblOrdConfQ.Size = New System.Drawing.Size(39, 13)
        Me.lblOrdConfQ.TabIndex = 2
        Me.lblOrdConfQ.Text = "0"
        Me.lblOrdConfQ.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblExchConfQ
        '
        Me.lblExchConfQ.Location = New System.Drawing.Point(259, 38)
        Me.lblExchConfQ.Name = "lblExchConfQ"
        Me.lblExchConfQ.Size = New System.Drawing.Size(39, 13)
        Me.lblExchConfQ.TabIndex = 2
        Me.lblExchConfQ.Text = "0"
        Me.lblExchConfQ.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTrdConfQ
        '
        Me.lblTrdConfQ.Location = New System.Drawing.Point(259, 68)
        Me.lblTrdConfQ.Name = "lblTrdConfQ"
        Me.lblTrdConfQ.Size = New System.Drawing.Size(39, 13)
        Me.lblTrdConfQ.TabIndex = 2
        Me.lblTrdConfQ.Text = "0"
        Me.lblTrdConfQ.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMismatchQ
        '
        Me.lblMismatchQ.Location = New System.Drawing.Point(259, 112)
        Me.lblMismatchQ.Name = "lblMismatchQ"
        Me.lblMismatchQ.Size = New System.Drawing.Size(39, 13)
        Me.lblMismatchQ.TabIndex = 2
        Me.lblMismatchQ.Text = "0"
        Me.lblMismatchQ.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnRapid
        '
        Me.btnRapid.Location = New System.Drawing.Point(194, 107)
        Me.btnRapid.Name = "btnRapid"
        Me.btnRapid.Size = New System.Drawing.Size(50, 23)
        Me.btnRapid.TabIndex = 3
        Me.btnRapid.Text = "Rapid"
        Me.btnRapid.UseVisualStyleBackColor = True
        Me.btnRapid.Visible = False
        '
        'btnNormal
        '
        Me.btnNormal.Location = New System.Drawing.Point(194, 107)
        Me.btnNormal.Name = "btnNormal"
        Me.btnNormal.Size = New System.Drawing.Size(50, 23)
        Me.btnNormal.TabIndex = 4
        Me.btnNormal.Text = "Normal"
        Me.btnNormal.UseVisualStyleBackColor = True
        '
        'frmDBQueue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(310, 138)
        Me.Controls.Add(Me.btnNormal)
        Me.Controls.Add(Me.btnRapid)
        Me.Controls.Add(Me.lblMismatchQ)
        Me.Controls.Add(Me.lblTrdConfQ)
        Me.Controls.Add(Me.lblExchConfQ)
        Me.Controls.Add(Me.lblOrdConfQ)
        Me.Controls.Add(Me.lblMismatch)
        Me.Controls.Add(Me.lblTrdConf)
        Me.Controls.Add(Me.lblExchConf)
        Me.Controls.Add(Me.lblOrdConf)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmDBQueue"
        Me.Text = "DB Queue"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblOrdConf As System.Windows.Forms.Label
    Friend WithEvents lblExchConf As System.Windows.Forms.Label
    Friend WithEvents lblTrdConf As System.Windows.Forms.Label
    Friend WithEvents lblMismatch As System.Windows.Forms.Label
    Friend WithEvents lblOrdConfQ As System.Windows.Forms.Label
    Friend WithEvents lblExchConfQ As System.Windows.Forms.Label
    Friend WithEvents lblTrdConfQ As System.Windows.Forms.Label
    Friend WithEvents lblMismatchQ As System.Windows.Forms.Label
    Friend WithEvents btnRapid As System.Windows.Forms.Button
    Friend WithEvents btnNormal As System.Windows.Forms.Button
End Class
