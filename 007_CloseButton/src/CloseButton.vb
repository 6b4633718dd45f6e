' A user control that wraps an inner button, re-raises its Click and DoubleClick as its own
' events, keeps it sized to the control and paints an X over it in the button's foreground color.
Option Explicit On
Option Strict On

Public Class CloseButton

    Public Event Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' The offset moves both strokes' start points inward beyond the padding.
    ''' </summary>
    Private m_ButtonPadding As Integer = 3, m_Offset As Integer = 2

    Public Property ButtonPadding() As Integer
        Get
            Return m_ButtonPadding
        End Get
        Set(ByVal Value As Integer)
            ' No repaint is requested here, so a new value shows only on the next paint.
            m_ButtonPadding = Value
        End Set
    End Property

    Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
        MyBase.OnResize(e)

        Me.Button1.Size = New Size(Me.Width, Me.Height)
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The sender passed on is the inner button, not this control.
        RaiseEvent Click(sender, e)
    End Sub

    Private Sub Button1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.DoubleClick
        RaiseEvent DoubleClick(sender, e)
    End Sub

    Private Sub Button1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Button1.Paint
        With e.Graphics
            Dim pen As New System.Drawing.Pen(Me.Button1.ForeColor, 2)
            Dim brush As New System.Drawing.SolidBrush(Me.Button1.ForeColor)
            ' For a 30x30 control with padding 3 and offset 2, this stroke runs from (5,5) to
            ' (24,24).
            .DrawLine(pen, Me.m_ButtonPadding + Me.m_Offset, Me.m_ButtonPadding + Me.m_Offset, Me.Width - (Me.m_ButtonPadding * 2), Me.Height - (Me.m_ButtonPadding * 2))
            ' The same sizes give the other diagonal, (5,24) to (24,5).
            .DrawLine(pen, Me.m_ButtonPadding + Me.m_Offset, Me.Height - (Me.m_ButtonPadding * 2), Me.Width - (Me.m_ButtonPadding * 2), Me.m_ButtonPadding + Me.m_Offset)
            pen.Dispose()
            brush.Dispose()
        End With
    End Sub

End Class
