''' <summary>
''' Upload categories of the report menu entries (stMenu.Type).
''' </summary>
Public Module mdlFileImport
    Public Enum eUploadCategory
        None
    End Enum
End Module
