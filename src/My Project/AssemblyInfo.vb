Imports System.Reflection
Imports System.Runtime.CompilerServices

<Assembly: AssemblyTitle("DimUniv - Dimensions de l'univers")>
<Assembly: AssemblyDescription("https://dimuniv.example.org/")>
<Assembly: AssemblyCompany("dimuniv@example.org")>
<Assembly: AssemblyProduct("DimUniv")>
<Assembly: AssemblyCopyright("Copyright © DimUniv")>
<Assembly: AssemblyTrademark("Développé en Visual Basic .NET")>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
<Assembly: InternalsVisibleTo("DimUniv.Tests")>
