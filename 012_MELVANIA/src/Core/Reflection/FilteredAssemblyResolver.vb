Imports System
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.Linq
Imports System.Reflection

Namespace Core.Reflection
   ''' <summary>
   ''' Represents an assembly resolver that filters specific assemblies.
   ''' </summary>
   Public Class FilteredAssemblyResolver
      Inherits AssemblyResolver

      ''' <summary>
      ''' Initializes a new instance of the <see cref="FilteredAssemblyResolver" /> class.  
      ''' </summary>
      Public Sub New()
         Me.New(AppDomain.CurrentDomain, Nothing)
      End Sub

      ''' <summary>
      ''' Initializes a new instance of the <see cref="FilteredAssemblyResolver" /> class.
      ''' </summary>
      ''' <param name="comparer">The <see cref="EqualityComparer{String}" /> for the sequence of filtered assembly names.</param>  
      Public Sub New(comparer As IEqualityComparer(Of String))
         Me.New(AppDomain.CurrentDomain, comparer)
      End Sub

      ''' <summary>
      ''' Initializes a new instance of the <see cref="FilteredAssemblyResolver" /> class.
      ''' </summary>
      ''' <param name="appDomain">The <see cref="AppDomain"/> to use.</param>  
      Public Sub New(appDomain As AppDomain, resolveComparer As IEqualityComparer(Of String))
         MyBase.New(appDomain)
         ' Without a comparer, names match by ordinal comparison, ignoring case.
         Me.ResolveComparer = If(resolveComparer, StringComparer.OrdinalIgnoreCase)
         Me.AssemblyNames = New Collection(Of String)()
      End Sub

      Public Overridable Sub AddAssemblyName(assemblyName As String)
         ' Locks the collection's SyncRoot so concurrent calls cannot add the same name twice. The
         ' duplicate check uses the collection's default, case-sensitive equality, not
         ' ResolveComparer.
         Dim locker = DirectCast(AssemblyNames, ICollection).SyncRoot
         SyncLock locker
            If Not AssemblyNames.Contains(assemblyName) Then AssemblyNames.Add(assemblyName)
         End SyncLock
      End Sub

      Public Overrides Function IsResolveRequired(assemblyName As AssemblyName) As Boolean
         ' Compares only the simple name. With an empty list, no assembly is resolved.
         Return MyBase.IsResolveRequired(assemblyName) AndAlso AssemblyNames.Contains(assemblyName.Name, ResolveComparer)
      End Function

      Protected AssemblyNames As ICollection(Of String)
      Protected ResolveComparer As IEqualityComparer(Of String)
   End Class
End Namespace
