''' <summary>
''' Example for the MultiLabel library: one control holding three labels. "Arrange" switches them between a row
''' and a column (Arrange + ReArrange); pressing the mouse on a label names it below (the control's MouseDown).
''' </summary>
Module Program
    Sub Main()
        Application.EnableVisualStyles()
        Dim frm As New Form With {.Text = "MultiLabel example", .ClientSize = New Size(300, 170)}
        Dim ml As New MultiLabel.MultiLabel With {.Location = New Point(12, 12), .Size = New Size(276, 70), .BorderStyle = BorderStyle.FixedSingle}
        ml.NoOfLabels = 3
        Dim aText() As String = {"Bid 101.25", "Ask 101.50", "Last 101.30"}
        For i As Integer = 0 To 2
            ml.Labels(i).Text = aText(i)
        Next
        ml.ReArrange()
        Dim lblInfo As New Label With {.Location = New Point(12, 130), .AutoSize = True, .Text = "Press the mouse on a label."}
        AddHandler ml.MouseDown, Sub(sender As Object, e As MouseEventArgs) lblInfo.Text = "Mouse down on: " & CType(sender, Control).Text
        Dim btn As New Button With {.Text = "Arrange", .Location = New Point(12, 92)}
        AddHandler btn.Click, Sub()
                                  If ml.Arrange = MultiLabel.MultiLabel.eArrange.Horizontal Then
                                      ml.Arrange = MultiLabel.MultiLabel.eArrange.Vertical
                                  Else
                                      ml.Arrange = MultiLabel.MultiLabel.eArrange.Horizontal
                                  End If
                                  ml.ReArrange()
                              End Sub
        frm.Controls.AddRange(New Control() {ml, btn, lblInfo})
        Application.Run(frm)
    End Sub
End Module
