''' <summary>Shows a cheque image.</summary>
Public Class frmUploadCheque
    Inherits Form

    Public Sub New(ByVal arChqImg() As Byte, ByVal sFilename As String)
        Me.Text = "Cheque Image " & sFilename
        Me.Size = New Size(640, 400)
        Me.StartPosition = FormStartPosition.CenterParent
        Dim pic As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}
        pic.Image = Image.FromStream(New IO.MemoryStream(arChqImg))
        Me.Controls.Add(pic)
    End Sub
End Class
