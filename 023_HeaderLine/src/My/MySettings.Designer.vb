Option Strict On
Option Explicit On

Namespace My
    
    <System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
    End Class
End Namespace
