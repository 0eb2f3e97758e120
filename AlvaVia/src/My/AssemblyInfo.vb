Imports System.Reflection
Imports System.Runtime.InteropServices

' Read by My.Application.Info (AboutBox). The version matches MDI.AppVersion.
<Assembly: AssemblyTitle("AlvaVia")>
<Assembly: AssemblyDescription("Scheduling, bills of material, costing and load sheets.")>
<Assembly: AssemblyProduct("AlvaVia")>
<Assembly: AssemblyCopyright("")>
<Assembly: ComVisible(False)>
<Assembly: AssemblyVersion("1.4.0.0")>
<Assembly: AssemblyFileVersion("1.4.0.0")>
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("AlvaVia.Tests")>
