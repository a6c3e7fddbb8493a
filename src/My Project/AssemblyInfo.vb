Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: AssemblyTitle("ObteRio")>
<Assembly: AssemblyDescription("Déclarations trimestrielles RALRENIA")>
<Assembly: AssemblyCompany("Quanelor Consult")>
<Assembly: AssemblyProduct("ObteRio")>
<Assembly: ComVisible(False)>
<Assembly: AssemblyVersion("2.9.0.0")>
<Assembly: AssemblyFileVersion("2.9.0.0")>
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("ObteRio.Tests")>
