Imports System.Reflection

' The program's name and version: the login sends the version to the server (CLIENT_EXE_VERSION_REQUEST)
' and the main window shows both in its title.
<Assembly: AssemblyTitle("xHawkEyeClient")>
<Assembly: AssemblyProduct("xHawkEyeClient")>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
