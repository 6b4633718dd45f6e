<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBrowser
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBrowser))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbBack = New System.Windows.Forms.ToolStripButton
        Me.tsbFwd = New System.Windows.Forms.ToolStripButton
        Me.tsbStop = New System.Windows.Forms.ToolStripButton
        Me.tsbRefresh = New System.Windows.Forms.ToolStripButton
        Me.tstAddress = New System.Windows.Forms.ToolStripTextBox
        Me.WebPage = New System.Windows.Forms.WebBrowser
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.CanOverflow = False
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbBack, Me.tsbFwd, Me.tsbStop, Me.tsbRefresh, Me.tstAddress})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(690, 52)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        Me.ToolStrip1.Visible = False
        '
        'tsbBack
        '
        Me.tsbBack.AutoSize = False
        Me.tsbBack.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbBack.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.tsbBack.Image = CType(resources.GetObject("tsbBack.Image"), System.Drawing.Image)
        Me.tsbBack.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbBack.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBack.Name = "tsbBack"
        Me.tsbBack.Size = New System.Drawing.Size(57, 49)
        Me.tsbBack.Text = "  Back  "
        Me.tsbBack.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbBack.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbFwd
        '
        Me.tsbFwd.AutoSize = False
        Me.tsbFwd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbFwd.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.tsbFwd.Image = CType(resources.GetObject("tsbFwd.Image"), System.Drawing.Image)
        Me.tsbFwd.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbFwd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFwd.Name = "tsbFwd"
        Me.tsbFwd.Size = New System.Drawing.Size(57, 49)
        Me.tsbFwd.Text = "Forward"
        Me.tsbFwd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbStop
        '
        Me.tsbStop.AutoSize = False
        Me.tsbStop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbStop.ForeColor = System.Drawing.Color.Crimson
        Me.tsbStop.Image = CType(resources.GetObject("tsbStop.Image"), System.Drawing.Image)
        Me.tsbStop.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStop.Name = "tsbStop"
        Me.tsbStop.Size = New System.Drawing.Size(57, 49)
        Me.tsbStop.Text = "  Stop  "
        Me.tsbStop.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbRefresh
        '
        Me.tsbRefresh.AutoSize = False
        Me.tsbRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbRefresh.ForeColor = System.Drawing.Color.Green
        Me.tsbRefresh.Image = CType(resources.GetObject("tsbRefresh.Image"), System.Drawing.Image)
        Me.tsbRefresh.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefresh.Name = "tsbRefresh"
        Me.tsbRefresh.Size = New System.Drawing.Size(57, 49)
        Me.tsbRefresh.Text = "Refresh"
        Me.tsbRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbRefresh.ToolTipText = "Refresh"
        '
        'tstAddress
        '
        Me.tstAddress.AutoSize = False
        Me.tstAddress.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tstAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tstAddress.Name = "tstAddress"
        Me.tstAddress.ReadOnly = True
        Me.tstAddress.Size = New System.Drawing.Size(450, 21)
        '
        'WebPage
        '
        Me.WebPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebPage.Location = New System.Drawing.Point(0, 52)
        Me.WebPage.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebPage.Name = "WebPage"
        Me.WebPage.Size = New System.Drawing.Size(690, 335)
        Me.WebPage.TabIndex = 1
        '
        'frmBrowser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(690, 387)
        Me.Controls.Add(Me.WebPage)
        Me.Controls.Add(Me.ToolStrip1)
        Me.MinimumSize = New System.Drawing.Size(698, 421)
        Me.Name = "frmBrowser"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbBack As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbFwd As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbStop As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents tstAddress As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents WebPage As System.Windows.Forms.WebBrowser
End Class
