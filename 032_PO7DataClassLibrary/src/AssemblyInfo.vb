Imports System.Reflection
Imports System.Runtime.InteropServices

#If CONFIG = "Debug" Then
<Assembly: AssemblyConfiguration("Debug")>
#Else
    <Assembly: AssemblyConfiguration("Release")>
#End If

' Allgemeine Informationen über eine Assembly erhalten Sie über die folgende Attributmenge.
' Sie können diese Attribute ändern, um die jeweiligen Informationen anzupassen, die
' Sie mit einer Assembly verknüpfen.

<Assembly: AssemblyTitle("WRAPWOFL Data Class Library")>
<Assembly: AssemblyDescription("WRAPWOFL Data Class Library")>
<Assembly: AssemblyCopyright("Copyright © Example Software 2011")>
<Assembly: AssemblyTrademark("")>
<Assembly: AssemblyCulture("")>

' Durch Festlegen von ComVisible auf "False" werden die Typen in dieser Assembly
' für COM-Komponenten unsichtbar.  Falls Sie auf einen Typ in dieser Assembly von
' COM zugreifen müssen, sollten Sie das ComVisible-Attribut für diesen Typ auf "True" festlegen.
<Assembly: ComVisible(False)>

'Die folgende GUID dient zur ID der typelib wenn dieses Projekt für COM sichtbar ist
<Assembly: Guid("cafaab90-492b-4695-be73-9b3658300b3b")>

<Assembly: AssemblyFileVersion("6.7.0.0")>
