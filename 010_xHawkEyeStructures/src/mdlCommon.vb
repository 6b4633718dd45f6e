''' <summary>
''' Positions in a dynamic report menu's Tag ("ReportCode~Seg"): the report code (also the
''' record code) first, the segment second.
''' </summary>
Public Module mdlCommon
    Public Enum eDynamicData
        ReportCode = 0
        Code = 0
        Seg = 1
        Segment = 1
    End Enum
End Module
