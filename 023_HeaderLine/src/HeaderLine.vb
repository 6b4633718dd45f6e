''' <summary>
''' Keeps two colors and copies each onto the background of its label (lblLine or lblSquare) when it
''' changes; the getters return the stored field, not the label's current color.
''' </summary>
Public Class HeaderLine

    Private m_LineColor As Color
    Private m_SquareColor As Color

    Public Property LineColor() As Color
        Get
            Return m_LineColor
        End Get

        Set(ByVal Value As Color)
            ' Assigning the same color again leaves the label untouched.
            If Not m_LineColor = Value Then
                m_LineColor = Value
                lblLine.BackColor = m_LineColor
            End If
        End Set
    End Property

    Public Property SquareColor() As Color
        Get
            Return m_SquareColor
        End Get

        Set(ByVal Value As Color)
            If Not m_SquareColor = Value Then
                m_SquareColor = Value
                lblSquare.BackColor = m_SquareColor
            End If
        End Set
    End Property
End Class
