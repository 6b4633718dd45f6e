<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompareDBNEw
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
        Me.chkSelectDeSelectAll = New System.Windows.Forms.CheckBox()
        Me.btnUpdateDB = New System.Windows.Forms.Button()
        Me.CLBObjects = New System.Windows.Forms.CheckedListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtScriptPath = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'chkSelectDeSelectAll
        '
        Me.chkSelectDeSelectAll.AutoSize = True
        Me.chkSelectDeSelectAll.Location = New System.Drawing.Point(9, 51)
        Me.chkSelectDeSelectAll.Name = "chkSelectDeSelectAll"
        Me.chkSelectDeSelectAll.Size = New System.Drawing.Size(115, 17)
        Me.chkSelectDeSelectAll.TabIndex = 18
        Me.chkSelectDeSelectAll.Text = "Select/DeSelect All"
        Me.chkSelectDeSelectAll.UseVisualStyleBackColor = True
        '
        'btnUpdateDB
        '
        Me.btnUpdateDB.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnUpdateDB.Location = New System.Drawing.Point(314, 324)
        Me.btnUpdateDB.Name = "btnUpdateDB"
        Me.btnUpdateDB.Size = New System.Drawing.Size(167, 21)
        Me.btnUpdateDB.TabIndex = 17
        Me.btnUpdateDB.Text = "Update DB"
        Me.btnUpdateDB.UseVisualStyleBackColor = True
        '
        'CLBObjects
        '
        Me.CLBObjects.FormattingEnabled = True
        Me.CLBObjects.Location = New System.Drawing.Point(1, 74)
        Me.CLBObjects.Name = "CLBObjects"
        Me.CLBObjects.Size = New System.Drawing.Size(485, 244)
        Me.CLBObjects.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Script Path"
        '
        'txtScriptPath
        '
        Me.txtScriptPath.Location = New System.Drawing.Point(-1, 22)
        Me.txtScriptPath.Name = "txtScriptPath"
        Me.txtScriptPath.Size = New System.Drawing.Size(487, 21)
        Me.txtScriptPath.TabIndex = 14
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.Location = New System.Drawing.Point(320, 48)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(167, 21)
        Me.btnOK.TabIndex = 13
        Me.btnOK.Text = "Compare DB"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmCompareDBNEw
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 355)
        Me.Controls.Add(Me.chkSelectDeSelectAll)
        Me.Controls.Add(Me.btnUpdateDB)
        Me.Controls.Add(Me.CLBObjects)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtScriptPath)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmCompareDBNEw"
        Me.Text = "Compare DB"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkSelectDeSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents btnUpdateDB As System.Windows.Forms.Button
    Friend WithEvents CLBObjects As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtScriptPath As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
