<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTickList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTickList))
        Me.c1fgTickList = New C1.Win.C1FlexGrid.C1FlexGrid
        CType(Me.c1fgTickList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'c1fgTickList
        '
        Me.c1fgTickList.AllowEditing = False
        Me.c1fgTickList.BackColor = System.Drawing.Color.Black
        Me.c1fgTickList.ColumnInfo = resources.GetString("c1fgTickList.ColumnInfo")
        Me.c1fgTickList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.c1fgTickList.ForeColor = System.Drawing.Color.White
        Me.c1fgTickList.Location = New System.Drawing.Point(0, 0)
        Me.c1fgTickList.Name = "c1fgTickList"
        Me.c1fgTickList.Rows.Count = 2
        Me.c1fgTickList.Rows.DefaultSize = 18
        Me.c1fgTickList.Size = New System.Drawing.Size(486, 503)
        Me.c1fgTickList.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgTickList.Styles"))
        Me.c1fgTickList.TabIndex = 1
        '
        'frmTickList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(486, 503)
        Me.Controls.Add(Me.c1fgTickList)
        Me.Name = "frmTickList"
        Me.Text = "Tick List"
        CType(Me.c1fgTickList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents c1fgTickList As C1.Win.C1FlexGrid.C1FlexGrid
End Class
