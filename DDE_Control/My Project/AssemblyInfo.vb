Imports System
Imports System.Reflection

' General Information about an assembly is controlled through the following
' set of attributes. Change these attribute values to modify the information
' associated with an assembly.

' Review the values of the assembly attributes

<Assembly: AssemblyTitle("DDE Control")>
<Assembly: AssemblyDescription("Digital Detector Emulator Control Software")>
<Assembly: AssemblyCompany("TelsaLio S.R.L.")>
<Assembly: AssemblyProduct("RENVOLOR Digital Detector Emulator Control Software")>
<Assembly: AssemblyCopyright("Copyright © TelsaLio S.R.L.")>
<Assembly: AssemblyTrademark("")>
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("DDEControl.Tests")>

' Version information for an assembly consists of the following four values:
'
'      Major Version
'      Minor Version
'      Build Number
'      Revision
'
' You can specify all the values or you can default the Build and Revision Numbers
' by using the '*' as shown below:
' <Assembly: AssemblyVersion("1.0.*")>

<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
