''' <summary>
''' Empty class with no members; only the type name is declared.
''' </summary>
Public Class clsStratRMS

End Class
