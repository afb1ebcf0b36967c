Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: AssemblyTitle("FENRATRA 2024")>
<Assembly: AssemblyDescription("FENRATRA 2024 - Balconi in Acciaio e Cemento Armato")>
<Assembly: AssemblyCompany("")>
<Assembly: AssemblyProduct("FENRATRA 2024")>
<Assembly: AssemblyCopyright("")>
<Assembly: AssemblyTrademark("")>

<Assembly: ComVisible(False)>

<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>

<Assembly: Runtime.CompilerServices.InternalsVisibleTo("FENRATRA2024.Tests")>
