' Validates appconfig.cfg in this program's folder: says whether the application may run and why not.
Module Example
    Sub Main()
        Dim resp As ClassLibrary.mdlStructure.FuncResponse = New AppConfigValidator.clsAppConfigValidator().GetnValidateConfig()
        System.Console.WriteLine(If(resp.bStatus, "Configuration valid", "Refused:" & resp.Msg))
    End Sub
End Module
