Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: AssemblyTitle("INSTRUCTOR STATION")>
<Assembly: AssemblyDescription("Instructor station for a flight simulator, connected through FSUIPC.")>
<Assembly: AssemblyCompany("")>
<Assembly: AssemblyProduct("INSTRUCTOR STATION")>
<Assembly: AssemblyCopyright("Copyright ©")>
<Assembly: AssemblyTrademark("")>
<Assembly: ComVisible(False)>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
