' Attaches to an AppDomain's AssemblyResolve event and answers each request through an overridable
' pipeline. The pipeline runs a filter, then a cache lookup keyed by full assembly name, then a
' placeholder insert, then the load. A final hook then stores the result or drops the entry.
' Subclasses replace the filter or the load step.
Imports MELVANIA.Diagnostics.Logging
Imports System
Imports System.Collections.Concurrent
Imports System.Collections.Generic
Imports System.Reflection

Namespace Core.Reflection
   ''' <summary>
   ''' Represents an assembly resolver.
   ''' </summary>
   Public Class AssemblyResolver
      ''' <summary>
      ''' Initializes a new instance of the <see cref="AssemblyResolver" /> class.  
      ''' </summary>
      Public Sub New()
         Me.New(AppDomain.CurrentDomain)
      End Sub

      ''' <summary>
      ''' Initializes a new instance of the <see cref="AssemblyResolver" /> class.
      ''' </summary>
      ''' <param name="appDomain">The <see cref="AppDomain"/> to use.</param>  
      Public Sub New(appDomain As AppDomain)
         Me.AppDomain = appDomain
      End Sub

      ''' <summary>
      ''' Declared WithEvents so that assigning it in the constructor attaches the handler below to
      ''' this domain's AssemblyResolve event.
      ''' </summary>
      Protected WithEvents AppDomain As AppDomain

      Private Function AssemblyResolveHandler(sender As Object, args As ResolveEventArgs) As Assembly Handles AppDomain.AssemblyResolve
         Dim assembly As Assembly = Nothing
         Dim searchedAssemblyName As AssemblyName = Nothing
         Try
            ' Parsing can throw on a malformed name; the variable then stays Nothing, so the Catch
            ' has no cache entry to remove.
            searchedAssemblyName = New AssemblyName(args.Name)
            assembly = Me.AssemblyResolveHandler(TryCast(sender, AppDomain), searchedAssemblyName, args.RequestingAssembly)
         Catch ex As Exception
            ' Drops the placeholder or cached entry so a later request for the same name can try
            ' again; this call then returns Nothing.
            If (searchedAssemblyName IsNot Nothing) Then Me.RemoveAssembly(searchedAssemblyName)
            Logger.Log(ex, LogLevel.Debug, NameOf(AssemblyResolver))
         End Try
         Return assembly
      End Function

      Protected Overridable Function AssemblyResolveHandler(appDomain As AppDomain, searchedAssemblyName As AssemblyName, requestingAssembly As Assembly) As Assembly
         Dim assembly As Assembly = Nothing
         If Not Me.IsResolveRequired(searchedAssemblyName) Then Return assembly
         ' An entry holding Nothing means a resolve for this name is already running, for example
         ' when the load below raises the event again for the same name; that inner call gets
         ' Nothing instead of recursing.
         If Me.ResolvedAssemblies.TryGetValue(searchedAssemblyName.FullName, assembly) Then Return assembly

         ' The Nothing placeholder claims the name; if another thread added it first, this call
         ' gives up.
         If Not Me.ResolvedAssemblies.TryAdd(searchedAssemblyName.FullName, Nothing) Then Return assembly

         Try
            assembly = Me.ResolveAssembly(appDomain, searchedAssemblyName, requestingAssembly)
         Catch ex As Exception
            ex.Log(NameOf(AssemblyResolver))
         End Try

         ' A second attempt outside the Try: an exception here reaches the private handler, which
         ' removes the entry and logs it.
         If (assembly Is Nothing) Then assembly = Me.ResolveAssembly(appDomain, searchedAssemblyName, requestingAssembly)

         If (assembly IsNot Nothing) Then
            Me.AssemblyResolved(appDomain, searchedAssemblyName, requestingAssembly, assembly)
         Else
            Me.AssemblyResolveFailed(appDomain, searchedAssemblyName, requestingAssembly)
         End If

         Return assembly
      End Function

      ''' <summary>
      ''' Determines whether or not a resolve is required.
      ''' </summary>
      ''' <param name="searchedAssemblyName">The name of the assembly that is being searched.</param>
      ''' <returns><c>true</c> when resolve is required; <c>false</c> otherwise.</returns>
      Public Overridable Function IsResolveRequired(searchedAssemblyName As AssemblyName) As Boolean
         ' Names carrying a culture, such as satellite resource assemblies, are skipped.
         Return String.IsNullOrEmpty(searchedAssemblyName.CultureName)
      End Function

      Protected Overridable Function ResolveAssembly(appDomain As AppDomain, searchedAssemblyName As AssemblyName, requestingAssembly As Assembly) As Assembly
         Return Assembly.Load(searchedAssemblyName.Name)
      End Function

      Protected Overridable Sub AssemblyResolved(appDomain As AppDomain, searchedAssemblyName As AssemblyName,
                                                 requestingAssembly As Assembly, resolvedAssembly As Assembly)
         ' TryUpdate swaps in the assembly only while the entry still holds the Nothing
         ' placeholder.
         Me.ResolvedAssemblies.TryUpdate(searchedAssemblyName.FullName, resolvedAssembly, Nothing)
      End Sub

      Protected Overridable Sub AssemblyResolveFailed(appDomain As AppDomain, searchedAssemblyName As AssemblyName,
                                                      requestingAssembly As Assembly)
         Me.RemoveAssembly(searchedAssemblyName)
      End Sub

      Private Sub RemoveAssembly(searchedAssemblyName As AssemblyName)
         Dim value As Assembly = Nothing
         Me.ResolvedAssemblies.TryRemove(searchedAssemblyName.FullName, value)
      End Sub

      Protected ResolvedAssemblies As New ConcurrentDictionary(Of String, Assembly)()
   End Class
End Namespace
