''' <summary>
''' Pairs any value with display text. ToString returns only the text, so anything that shows the
''' object through ToString, such as a list box, displays the description while Value stays
''' available for lookups.
''' </summary>
Public Class clsValDescPair
    Private m_Val As Object
    Private m_Desc As String
    Public Property Value() As Object
        Get
            Return m_Val
        End Get
        Set(ByVal value As Object)
            m_Val = value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return m_Desc
        End Get
        Set(ByVal value As String)
            m_Desc = value
        End Set
    End Property
    Public Sub New(ByVal NewValue As Object, ByVal NewDesc As String)
        m_Val = NewValue
        m_Desc = NewDesc
    End Sub
    Public Overrides Function ToString() As String
        Return m_Desc
    End Function
End Class
