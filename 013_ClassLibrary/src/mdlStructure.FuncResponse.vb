''' <summary>
''' The result most library calls hand back (019 clsMail, 002, 011, 001, 026, 006): whether the call
''' worked, a message for the user and the object it produced.
''' </summary>
Partial Public Module mdlStructure
    Partial Public Structure FuncResponse
        Dim bStatus As Boolean
        Dim Msg As String
        Dim oRetObject As Object
    End Structure
End Module
