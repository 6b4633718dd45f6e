<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HeaderLine
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents lblLine As System.Windows.Forms.Label
    Friend WithEvents lblSquare As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblLine = New System.Windows.Forms.Label
        Me.lblSquare = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblLine
        '
        Me.lblLine.BackColor = System.Drawing.SystemColors.ControlText
        Me.lblLine.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblLine.Location = New System.Drawing.Point(0, 6)
        Me.lblLine.Name = "lblLine"
        Me.lblLine.Size = New System.Drawing.Size(150, 1)
        Me.lblLine.TabIndex = 0
        Me.lblLine.Text = "Label1"
        '
        'lblSquare
        '
        Me.lblSquare.BackColor = System.Drawing.SystemColors.ControlText
        Me.lblSquare.Location = New System.Drawing.Point(0, 0)
        Me.lblSquare.Name = "lblSquare"
        Me.lblSquare.Size = New System.Drawing.Size(6, 6)
        Me.lblSquare.TabIndex = 1
        '
        'UserControl1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblSquare)
        Me.Controls.Add(Me.lblLine)
        Me.Name = "UserControl1"
        Me.Size = New System.Drawing.Size(150, 7)
        Me.ResumeLayout(False)

    End Sub

End Class
