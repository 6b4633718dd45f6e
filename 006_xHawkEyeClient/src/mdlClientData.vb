Namespace xHawkEyeClient
    ''' <summary>The client codes the report windows' client boxes complete from.</summary>
    Public Module mdlClientData
        Public g_scClientCodes As New AutoCompleteStringCollection
    End Module
End Namespace
