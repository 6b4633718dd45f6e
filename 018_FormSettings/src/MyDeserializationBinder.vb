' Maps the assembly and type names stored in serialized data to a type in the running program, for
' use as a binder during deserialization. If the stored assembly is the CreateGridSettings
' assembly, the executing assembly's full name replaces it, and its simple name replaces that text
' in the type name. The steps are collected in a log string. The log is written to SettingsLog.txt
' in the startup folder when this remap happens or when an exception occurs.
Imports ClassLibrary

Friend NotInheritable Class MyDeserializationBinder
    Inherits System.Runtime.Serialization.SerializationBinder

    Public Overrides Function BindToType(ByVal sAssemblyName As String, ByVal sTypeName As String) As Type
        Dim typeToDeserialize As Type = Nothing
        Dim bolDebug As Boolean
        Dim Logger As String = ""
        Try
            Logger += "sAssemblyName : " & sAssemblyName & vbCrLf & "sTypeName : " & sTypeName & vbCrLf

            Dim CurrAssembly As String = System.Reflection.Assembly.GetExecutingAssembly().FullName
            Logger += "sCurrAssembly : " & CurrAssembly & vbCrLf

            ' This is an exact string match, so a different version, culture or key skips the
            ' remap.
            If sAssemblyName = "CreateGridSettings, Version=1.0.0.0, Culture=neutral, PublicKeyToken=null" Then
                bolDebug = True
                Logger += "Entered into IF condition, Assigned CurrAssembly to AssemblyName " & vbCrLf
                sAssemblyName = CurrAssembly

                Dim AppName As String
                AppName = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name
                Logger += "AppName obtained : " & AppName & vbCrLf

                ' Every occurrence is replaced, so "CreateGridSettings.Foo" becomes
                ' "<AppName>.Foo".
                sTypeName = sTypeName.Replace("CreateGridSettings", AppName)

                Logger += "TypeName = " & sTypeName & vbCrLf
            End If

            ' This single-argument Type.GetType overload returns Nothing rather than throwing when
            ' the type is not found.
            typeToDeserialize = [Type].GetType(String.Format("{0}, {1}", sTypeName, sAssemblyName))
            Logger = Logger & vbCrLf
            If bolDebug = True Then
                'debug condition added in code
                Dim clsIO As New clsFileIO()
                clsIO.WriteToFile(Application.StartupPath & "\SettingsLog.txt", Logger, False)
                clsIO = Nothing
            End If

        Catch ex As Exception
            Dim clsIO As New clsFileIO()
            clsIO.WriteToFile(Application.StartupPath & "\SettingsLog.txt", Logger, False)
            clsIO = Nothing
            Throw ex
        End Try
        Return typeToDeserialize
    End Function
End Class
