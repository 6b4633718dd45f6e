<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmail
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
        Me.components = New System.ComponentModel.Container()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.lblTo = New System.Windows.Forms.Label()
        Me.lblSubject = New System.Windows.Forms.Label()
        Me.lblBody = New System.Windows.Forms.Label()
        Me.XtbFrom = New xtb.xtb(Me.components)
        Me.XtbTo = New xtb.xtb(Me.components)
        Me.XtbSubject = New xtb.xtb(Me.components)
        Me.XtbBody = New xtb.xtbTextArea(Me.components)
        Me.btnSend = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblAttachment = New System.Windows.Forms.Label()
        Me.lblAttachFile = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblFrom
        '
        Me.lblFrom.AutoSize = True
        Me.lblFrom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrom.Location = New System.Drawing.Point(18, 11)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(35, 13)
        Me.lblFrom.TabIndex = 0
        Me.lblFrom.Text = "From:"
        '
        'lblTo
        '
        Me.lblTo.AutoSize = True
        Me.lblTo.Location = New System.Drawing.Point(30, 34)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(23, 13)
        Me.lblTo.TabIndex = 1
        Me.lblTo.Text = "To:"
        '
        'lblSubject
        '
        Me.lblSubject.AutoSize = True
        Me.lblSubject.Location = New System.Drawing.Point(7, 57)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(47, 13)
        Me.lblSubject.TabIndex = 2
        Me.lblSubject.Text = "Subject:"
        '
        'lblBody
        '
        Me.lblBody.AutoSize = True
        Me.lblBody.Location = New System.Drawing.Point(19, 80)
        Me.lblBody.Name = "lblBody"
        Me.lblBody.Size = New System.Drawing.Size(35, 13)
        Me.lblBody.TabIndex = 3
        Me.lblBody.Text = "Body:"
        '
        'XtbFrom
        '
        Me.XtbFrom.Alignment = 0
        Me.XtbFrom.AllowNegative = False
        Me.XtbFrom.AllowSpaces = True
        Me.XtbFrom.AllowSplChars = False
        Me.XtbFrom.Appearance = 0
        Me.XtbFrom.AssocCtl = ""
        Me.XtbFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbFrom.BorderStyle1 = 1
        Me.XtbFrom.CaseType = xtb.xtb.eCaseType.None
        Me.XtbFrom.DataType = xtb.xtb.eDataType.All
        Me.XtbFrom.DateMask = "dd/mm/yyyy"
        Me.XtbFrom.DecimalPlaces = 0
        Me.XtbFrom.DefaultText = ""
        Me.XtbFrom.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.XtbFrom.Editable = True
        Me.XtbFrom.FieldName = ""
        Me.XtbFrom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtbFrom.ForeColor = System.Drawing.Color.Gray
        Me.XtbFrom.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbFrom.Location = New System.Drawing.Point(57, 8)
        Me.XtbFrom.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.XtbFrom.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbFrom.MaintainState = True
        Me.XtbFrom.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbFrom.Name = "XtbFrom"
        Me.XtbFrom.Persist = False
        Me.XtbFrom.RangeMax = 0.0R
        Me.XtbFrom.RangeMin = 0.0R
        Me.XtbFrom.Required = False
        Me.XtbFrom.SaveData = True
        Me.XtbFrom.Size = New System.Drawing.Size(213, 21)
        Me.XtbFrom.TabIndex = 4
        Me.XtbFrom.TabOnReturnKey = True
        Me.XtbFrom.ValidData = False
        Me.XtbFrom.ValidKeys = ""
        Me.XtbFrom.ValidKeysData = Nothing
        '
        'XtbTo
        '
        Me.XtbTo.Alignment = 0
        Me.XtbTo.AllowNegative = False
        Me.XtbTo.AllowSpaces = True
        Me.XtbTo.AllowSplChars = False
        Me.XtbTo.Appearance = 0
        Me.XtbTo.AssocCtl = ""
        Me.XtbTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbTo.BorderStyle1 = 1
        Me.XtbTo.CaseType = xtb.xtb.eCaseType.None
        Me.XtbTo.DataType = xtb.xtb.eDataType.All
        Me.XtbTo.DateMask = "dd/mm/yyyy"
        Me.XtbTo.DecimalPlaces = 0
        Me.XtbTo.DefaultText = ""
        Me.XtbTo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.XtbTo.Editable = True
        Me.XtbTo.FieldName = ""
        Me.XtbTo.ForeColor = System.Drawing.Color.Gray
        Me.XtbTo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbTo.Location = New System.Drawing.Point(57, 31)
        Me.XtbTo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.XtbTo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbTo.MaintainState = True
        Me.XtbTo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbTo.Name = "XtbTo"
        Me.XtbTo.Persist = False
        Me.XtbTo.RangeMax = 0.0R
        Me.XtbTo.RangeMin = 0.0R
        Me.XtbTo.Required = False
        Me.XtbTo.SaveData = True
        Me.XtbTo.Size = New System.Drawing.Size(213, 21)
        Me.XtbTo.TabIndex = 5
        Me.XtbTo.TabOnReturnKey = True
        Me.XtbTo.ValidData = False
        Me.XtbTo.ValidKeys = ""
        Me.XtbTo.ValidKeysData = Nothing
        '
        'XtbSubject
        '
        Me.XtbSubject.Alignment = 0
        Me.XtbSubject.AllowNegative = False
        Me.XtbSubject.AllowSpaces = True
        Me.XtbSubject.AllowSplChars = False
        Me.XtbSubject.Appearance = 0
        Me.XtbSubject.AssocCtl = ""
        Me.XtbSubject.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbSubject.BorderStyle1 = 1
        Me.XtbSubject.CaseType = xtb.xtb.eCaseType.None
        Me.XtbSubject.DataType = xtb.xtb.eDataType.Text
        Me.XtbSubject.DateMask = "dd/mm/yyyy"
        Me.XtbSubject.DecimalPlaces = 0
        Me.XtbSubject.DefaultText = ""
        Me.XtbSubject.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.XtbSubject.Editable = True
        Me.XtbSubject.FieldName = ""
        Me.XtbSubject.ForeColor = System.Drawing.Color.Gray
        Me.XtbSubject.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbSubject.Location = New System.Drawing.Point(57, 54)
        Me.XtbSubject.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.XtbSubject.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbSubject.MaintainState = True
        Me.XtbSubject.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbSubject.Name = "XtbSubject"
        Me.XtbSubject.Persist = False
        Me.XtbSubject.RangeMax = 0.0R
        Me.XtbSubject.RangeMin = 0.0R
        Me.XtbSubject.Required = False
        Me.XtbSubject.SaveData = True
        Me.XtbSubject.Size = New System.Drawing.Size(213, 21)
        Me.XtbSubject.TabIndex = 6
        Me.XtbSubject.TabOnReturnKey = True
        Me.XtbSubject.ValidData = False
        Me.XtbSubject.ValidKeys = ""
        Me.XtbSubject.ValidKeysData = Nothing
        '
        'XtbBody
        '
        Me.XtbBody.Alignment = 0
        Me.XtbBody.AllowNegative = False
        Me.XtbBody.AllowSpaces = True
        Me.XtbBody.AllowSplChars = False
        Me.XtbBody.Appearance = 0
        Me.XtbBody.AssocCtl = ""
        Me.XtbBody.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbBody.BorderStyle1 = 1
        Me.XtbBody.CaseType = xtb.xtbTextArea.eCaseType.None
        Me.XtbBody.DataType = xtb.xtbTextArea.eDataType.Text
        Me.XtbBody.DateMask = "dd/mm/yyyy"
        Me.XtbBody.DecimalPlaces = 0
        Me.XtbBody.DefaultText = ""
        Me.XtbBody.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.XtbBody.Editable = True
        Me.XtbBody.FieldName = ""
        Me.XtbBody.ForeColor = System.Drawing.Color.Gray
        Me.XtbBody.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbBody.Location = New System.Drawing.Point(57, 77)
        Me.XtbBody.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.XtbBody.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbBody.MaintainState = True
        Me.XtbBody.Multiline = True
        Me.XtbBody.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbBody.Name = "XtbBody"
        Me.XtbBody.Persist = False
        Me.XtbBody.RangeMax = 0.0R
        Me.XtbBody.RangeMin = 0.0R
        Me.XtbBody.Required = False
        Me.XtbBody.SaveData = True
        Me.XtbBody.Size = New System.Drawing.Size(323, 122)
        Me.XtbBody.TabIndex = 7
        Me.XtbBody.TabOnReturnKey = True
        Me.XtbBody.ValidData = False
        Me.XtbBody.ValidKeys = ""
        Me.XtbBody.ValidKeysData = Nothing
        '
        'btnSend
        '
        Me.btnSend.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend.Location = New System.Drawing.Point(231, 205)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(75, 23)
        Me.btnSend.TabIndex = 8
        Me.btnSend.Text = "Send"
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(305, 205)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblAttachment
        '
        Me.lblAttachment.AutoSize = True
        Me.lblAttachment.Location = New System.Drawing.Point(8, 233)
        Me.lblAttachment.Name = "lblAttachment"
        Me.lblAttachment.Size = New System.Drawing.Size(63, 13)
        Me.lblAttachment.TabIndex = 10
        Me.lblAttachment.Text = "Attachment"
        '
        'lblAttachFile
        '
        Me.lblAttachFile.AutoSize = True
        Me.lblAttachFile.Location = New System.Drawing.Point(81, 233)
        Me.lblAttachFile.Name = "lblAttachFile"
        Me.lblAttachFile.Size = New System.Drawing.Size(63, 13)
        Me.lblAttachFile.TabIndex = 10
        Me.lblAttachFile.Text = "Attachment"
        '
        'frmEmail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(387, 257)
        Me.Controls.Add(Me.lblAttachFile)
        Me.Controls.Add(Me.lblAttachment)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.XtbBody)
        Me.Controls.Add(Me.XtbSubject)
        Me.Controls.Add(Me.XtbTo)
        Me.Controls.Add(Me.XtbFrom)
        Me.Controls.Add(Me.lblBody)
        Me.Controls.Add(Me.lblSubject)
        Me.Controls.Add(Me.lblTo)
        Me.Controls.Add(Me.lblFrom)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.Name = "frmEmail"
        Me.Text = "Email"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents lblBody As System.Windows.Forms.Label
    Friend WithEvents XtbFrom As xtb.xtb
    Friend WithEvents XtbTo As xtb.xtb
    Friend WithEvents XtbSubject As xtb.xtb
    Friend WithEvents XtbBody As xtb.xtbTextArea
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblAttachment As System.Windows.Forms.Label
    Friend WithEvents lblAttachFile As System.Windows.Forms.Label


End Class
