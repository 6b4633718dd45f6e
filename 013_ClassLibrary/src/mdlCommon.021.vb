''' <summary>
''' ErrorLog as 020 and 021 call it, with a second (extra message) argument: the same job as ErrorLogNew.
''' </summary>
Partial Public Module mdlCommon
    Public Sub ErrorLog(ByVal pEx As Exception, ByVal AuxMsg As String)
        ErrorLogNew(pEx, AuxMsg)
    End Sub
End Module
