<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.btnEoDChart = New System.Windows.Forms.Button
        Me.btnIntraDayChart = New System.Windows.Forms.Button
        Me.cmbChartType = New System.Windows.Forms.ComboBox
        Me.lblChartType = New System.Windows.Forms.Label
        Me.lblStartDataPoint = New System.Windows.Forms.Label
        Me.txtStartDataPoint = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'btnEoDChart
        '
        Me.btnEoDChart.Location = New System.Drawing.Point(31, 74)
        Me.btnEoDChart.Name = "btnEoDChart"
        Me.btnEoDChart.Size = New System.Drawing.Size(83, 23)
        Me.btnEoDChart.TabIndex = 0
        Me.btnEoDChart.Text = "EoD Chart"
        Me.btnEoDChart.UseVisualStyleBackColor = True
        '
        'btnIntraDayChart
        '
        Me.btnIntraDayChart.Location = New System.Drawing.Point(113, 74)
        Me.btnIntraDayChart.Name = "btnIntraDayChart"
        Me.btnIntraDayChart.Size = New System.Drawing.Size(83, 23)
        Me.btnIntraDayChart.TabIndex = 1
        Me.btnIntraDayChart.Text = "IntraDay Chart"
        Me.btnIntraDayChart.UseVisualStyleBackColor = True
        '
        'cmbChartType
        '
        Me.cmbChartType.FormattingEnabled = True
        Me.cmbChartType.Items.AddRange(New Object() {"Line", "Bar", "CandleStick"})
        Me.cmbChartType.Location = New System.Drawing.Point(77, 10)
        Me.cmbChartType.Name = "cmbChartType"
        Me.cmbChartType.Size = New System.Drawing.Size(119, 21)
        Me.cmbChartType.TabIndex = 2
        Me.cmbChartType.Text = "Bar"
        '
        'lblChartType
        '
        Me.lblChartType.AutoSize = True
        Me.lblChartType.Location = New System.Drawing.Point(12, 13)
        Me.lblChartType.Name = "lblChartType"
        Me.lblChartType.Size = New System.Drawing.Size(61, 13)
        Me.lblChartType.TabIndex = 3
        Me.lblChartType.Text = "Chart Type"
        '
        'lblStartDataPoint
        '
        Me.lblStartDataPoint.AutoSize = True
        Me.lblStartDataPoint.Location = New System.Drawing.Point(12, 40)
        Me.lblStartDataPoint.Name = "lblStartDataPoint"
        Me.lblStartDataPoint.Size = New System.Drawing.Size(84, 13)
        Me.lblStartDataPoint.TabIndex = 4
        Me.lblStartDataPoint.Text = "Start Data Point"
        '
        'txtStartDataPoint
        '
        Me.txtStartDataPoint.Location = New System.Drawing.Point(131, 37)
        Me.txtStartDataPoint.Name = "txtStartDataPoint"
        Me.txtStartDataPoint.Size = New System.Drawing.Size(65, 21)
        Me.txtStartDataPoint.TabIndex = 5
        Me.txtStartDataPoint.Text = "0"
        Me.txtStartDataPoint.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(210, 109)
        Me.Controls.Add(Me.txtStartDataPoint)
        Me.Controls.Add(Me.lblStartDataPoint)
        Me.Controls.Add(Me.lblChartType)
        Me.Controls.Add(Me.cmbChartType)
        Me.Controls.Add(Me.btnIntraDayChart)
        Me.Controls.Add(Me.btnEoDChart)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmMain"
        Me.Text = "Chart Sample"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnEoDChart As System.Windows.Forms.Button
    Friend WithEvents btnIntraDayChart As System.Windows.Forms.Button
    Friend WithEvents cmbChartType As System.Windows.Forms.ComboBox
    Friend WithEvents lblChartType As System.Windows.Forms.Label
    Friend WithEvents lblStartDataPoint As System.Windows.Forms.Label
    Friend WithEvents txtStartDataPoint As System.Windows.Forms.TextBox
End Class
