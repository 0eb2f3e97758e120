#region Using directives

using System;
using System.Runtime.InteropServices;
using System.Reflection;
using System.Resources;
#endregion


[assembly: CLSCompliant(true)]
[assembly: AssemblyVersion("4.1.2658.0")]
[assembly: AssemblyProduct(@"nsoftware IBizQB .NET Edition")]
[assembly: AssemblyTitle(@"IBizQB")]
[assembly: AssemblyDescription(@"Generates QWC and QBXML.")]
[assembly: AssemblyTrademark(@"nsoftware IBizQB")]
[assembly: AssemblyCulture(@"")]
[assembly: ComVisible(false)]
[assembly: NeutralResourcesLanguage("en")]
