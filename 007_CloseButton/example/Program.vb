''' <summary>
''' Example for the CloseButton library: a small window with the close cross in its top-right corner.
''' Clicking the cross raises CloseButton.Click, which closes the window.
''' </summary>
Module Program
    Sub Main()
        Application.EnableVisualStyles()
        Dim frm As New Form With {.Text = "CloseButton example", .ClientSize = New Size(260, 90), .FormBorderStyle = FormBorderStyle.FixedToolWindow}
        Dim lbl As New Label With {.Text = "Click the cross to close this window.", .Location = New Point(12, 40), .AutoSize = True}
        Dim btn As New CloseButton.CloseButton With {.Size = New Size(17, 17), .Location = New Point(frm.ClientSize.Width - 23, 6)}
        AddHandler btn.Click, Sub(sender As Object, e As EventArgs) frm.Close()
        frm.Controls.Add(lbl)
        frm.Controls.Add(btn)
        Application.Run(frm)
    End Sub
End Module
