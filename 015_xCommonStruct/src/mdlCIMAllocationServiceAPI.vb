''' <summary>
''' Bundles eight string settings for one allocation service request into a value-type structure
''' whose Dim fields are public.
''' </summary>
Public Module mdlCIMAllocationServiceAPI
    Public Structure stCIMAllocationServiceAPI
        Dim MemberCode As String
        Dim CMCode As String
        Dim CPCode As String
        Dim TMCode As String
        Dim Exchanges As String
        Dim RequestType As String
        Dim ActionTypes As String
        Dim URL As String
    End Structure
End Module
