<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLicence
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
        Me.btnUpdLicNo = New System.Windows.Forms.Button
        Me.txtLicNo = New System.Windows.Forms.TextBox
        Me.btnGenMachID = New System.Windows.Forms.Button
        Me.txtMachID4 = New System.Windows.Forms.TextBox
        Me.txtMachID3 = New System.Windows.Forms.TextBox
        Me.txtMachID2 = New System.Windows.Forms.TextBox
        Me.txtMachID1 = New System.Windows.Forms.TextBox
        Me.btnCopy = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnUpdLicNo
        '
        Me.btnUpdLicNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdLicNo.Location = New System.Drawing.Point(68, 134)
        Me.btnUpdLicNo.Name = "btnUpdLicNo"
        Me.btnUpdLicNo.Size = New System.Drawing.Size(191, 24)
        Me.btnUpdLicNo.TabIndex = 1
        Me.btnUpdLicNo.Text = "Register Licence No"
        Me.btnUpdLicNo.UseVisualStyleBackColor = True
        '
        'txtLicNo
        '
        Me.txtLicNo.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLicNo.Location = New System.Drawing.Point(11, 107)
        Me.txtLicNo.Name = "txtLicNo"
        Me.txtLicNo.Size = New System.Drawing.Size(294, 22)
        Me.txtLicNo.TabIndex = 2
        '
        'btnGenMachID
        '
        Me.btnGenMachID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGenMachID.Location = New System.Drawing.Point(69, 12)
        Me.btnGenMachID.Name = "btnGenMachID"
        Me.btnGenMachID.Size = New System.Drawing.Size(171, 24)
        Me.btnGenMachID.TabIndex = 5
        Me.btnGenMachID.Text = "Generate Machine ID"
        Me.btnGenMachID.UseVisualStyleBackColor = True
        '
        'txtMachID4
        '
        Me.txtMachID4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMachID4.Location = New System.Drawing.Point(249, 41)
        Me.txtMachID4.Name = "txtMachID4"
        Me.txtMachID4.ReadOnly = True
        Me.txtMachID4.Size = New System.Drawing.Size(56, 26)
        Me.txtMachID4.TabIndex = 9
        '
        'txtMachID3
        '
        Me.txtMachID3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMachID3.Location = New System.Drawing.Point(188, 41)
        Me.txtMachID3.Name = "txtMachID3"
        Me.txtMachID3.ReadOnly = True
        Me.txtMachID3.Size = New System.Drawing.Size(55, 26)
        Me.txtMachID3.TabIndex = 8
        '
        'txtMachID2
        '
        Me.txtMachID2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMachID2.Location = New System.Drawing.Point(128, 41)
        Me.txtMachID2.Name = "txtMachID2"
        Me.txtMachID2.ReadOnly = True
        Me.txtMachID2.Size = New System.Drawing.Size(55, 26)
        Me.txtMachID2.TabIndex = 7
        '
        'txtMachID1
        '
        Me.txtMachID1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMachID1.Location = New System.Drawing.Point(67, 41)
        Me.txtMachID1.Name = "txtMachID1"
        Me.txtMachID1.ReadOnly = True
        Me.txtMachID1.Size = New System.Drawing.Size(55, 26)
        Me.txtMachID1.TabIndex = 6
        '
        'btnCopy
        '
        Me.btnCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopy.Image = Global.xLicence.My.Resources.Resources.images
        Me.btnCopy.Location = New System.Drawing.Point(10, 14)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(47, 50)
        Me.btnCopy.TabIndex = 5
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'frmLicence
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(316, 166)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnGenMachID)
        Me.Controls.Add(Me.txtMachID4)
        Me.Controls.Add(Me.txtMachID3)
        Me.Controls.Add(Me.txtMachID2)
        Me.Controls.Add(Me.txtMachID1)
        Me.Controls.Add(Me.txtLicNo)
        Me.Controls.Add(Me.btnUpdLicNo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmLicence"
        Me.Text = "Licence related"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnUpdLicNo As System.Windows.Forms.Button
    Friend WithEvents txtLicNo As System.Windows.Forms.TextBox
    Friend WithEvents btnGenMachID As System.Windows.Forms.Button
    Friend WithEvents txtMachID4 As System.Windows.Forms.TextBox
    Friend WithEvents txtMachID3 As System.Windows.Forms.TextBox
    Friend WithEvents txtMachID2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMachID1 As System.Windows.Forms.TextBox
    Friend WithEvents btnCopy As System.Windows.Forms.Button

End Class
