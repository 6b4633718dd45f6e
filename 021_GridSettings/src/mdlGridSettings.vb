''' <summary>
''' How a window is opened from a grid (006's market-watch settings hold one for charts and one for market depth).
''' </summary>
Public Module mdlGridSettings
    Public Enum OpenWindowOption
        NewWindow = 0
        SameWindow = 1
    End Enum
End Module
