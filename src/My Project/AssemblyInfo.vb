Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: AssemblyTitle("Melledex")>
<Assembly: AssemblyDescription("Makes a custom organ definition from a sample-set pattern")>
<Assembly: AssemblyProduct("Melledex")>
<Assembly: AssemblyCopyright("Copyright © 2012")>
<Assembly: ComVisible(False)>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("Melledex.Tests")>
