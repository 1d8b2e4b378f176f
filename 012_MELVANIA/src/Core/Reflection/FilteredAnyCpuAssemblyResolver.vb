Imports System
Imports System.Collections.Generic
Imports System.Reflection

Namespace Core.Reflection  
   ''' <summary>
   ''' Represents an assembly resolver that filters specific assemblies.
   ''' </summary>
   Public Class FilteredAnyCpuAssemblyResolver
      Inherits FilteredAssemblyResolver

      ''' <summary>
      ''' Initializes a new instance of the <see cref="FilteredAnyCpuAssemblyResolver" /> class.
      ''' </summary>
      Public Sub New()
         ' A Nothing comparer makes the base fall back to OrdinalIgnoreCase.
         Me.New(AppDomain.CurrentDomain, Nothing)
      End Sub

      ''' <summary>
      ''' Initializes a new instance of the <see cref="FilteredAnyCpuAssemblyResolver" /> class.
      ''' </summary>
      ''' <param name="comparer">The <see cref="EqualityComparer{String}" /> for the sequence of filtered assembly names.</param>
      Public Sub New(comparer As IEqualityComparer(Of String))
         Me.New(AppDomain.CurrentDomain, comparer)
      End Sub

      ''' <summary>
      ''' Initializes a new instance of the <see cref="FilteredAnyCpuAssemblyResolver" /> class.
      ''' </summary>
      ''' <param name="appDomain">The <see cref="AppDomain"/> to use.</param>
      Public Sub New(appDomain As AppDomain, resolveComparer As IEqualityComparer(Of String))
         MyBase.New(appDomain, resolveComparer)
      End Sub

      ''' <summary>
      ''' Only names that pass the filter get here. The file is looked up in the x64 or x86
      ''' subfolder matching the process, then in the application base.
      ''' </summary>
      Protected Overrides Function ResolveAssembly(appDomain As AppDomain, searchedAssemblyName As AssemblyName, requestingAssembly As Assembly) As Assembly
         Return AnyCpuAssemblyResolver.ResolveAssemblyName(searchedAssemblyName)
      End Function
   End Class
End Namespace
