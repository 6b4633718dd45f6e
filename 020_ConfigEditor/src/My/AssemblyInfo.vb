' The program's name and version, which the login form shows in its title.
<Assembly: System.Reflection.AssemblyTitle("ConfigEditor")> 
<Assembly: System.Reflection.AssemblyProduct("ConfigEditor")> 
<Assembly: System.Reflection.AssemblyVersion("1.0.0.0")> 
