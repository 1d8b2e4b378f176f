' Extends AssemblyResolver so that each resolve request is logged at diagnostic level. An entry is
' written before and after the base handler runs, and another when the base reports success or
' failure. Each entry lists the searched and requesting assemblies, the base directories of the
' configured and event AppDomain, and every loaded non-dynamic assembly sorted by full name. The
' parameterless constructor targets the current AppDomain.
Imports System.Collections.Concurrent
Imports System.Linq
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Core.Reflection


Namespace Reflection
''' <summary>
''' Als Standardimplementierung für die vordefinierte assemblies-Liste im Kontext einer Anwendung dient die aktuelle AppDomain.
''' </summary>
Partial Public Class ProtocolledAssemblyResolver
	Inherits AssemblyResolver


	Public Sub New()
		Me.New(System.AppDomain.CurrentDomain)
	End Sub
	''' <summary>
	''' Stores the domain that CreateLogEntry reports as "Class.AppDomain" and starts an empty
	''' concurrent name-to-assembly dictionary.
	''' </summary>
	Public Sub New(appDomain As AppDomain)
		MyBase.New()

		Me.ResolvedAssemblies = New ConcurrentDictionary(Of String, System.Reflection.Assembly)()
		Me.AppDomain = appDomain
	End Sub


	''' <summary>
	''' The End entry is written only if the base handler returns without throwing. Both labels
	''' reuse NameOf(AssemblyResolved), so "AssemblyResolved.Begin" appears even for requests that
	''' later fail.
	''' </summary>
	Protected Overloads Overrides Function AssemblyResolveHandler(appDomain As AppDomain, searchedAssemblyName As System.Reflection.AssemblyName, requestingAssembly As System.Reflection.Assembly) As System.Reflection.Assembly
		Logger.Log(CreateLogEntry($"{NameOf(AssemblyResolved)}.Begin", appDomain, searchedAssemblyName, requestingAssembly, CreateCaller(NameOf(ProtocolledAssemblyResolver))))

		Dim result = MyBase.AssemblyResolveHandler(appDomain, searchedAssemblyName, requestingAssembly)

		Logger.Log(CreateLogEntry($"{NameOf(AssemblyResolved)}.End", appDomain, searchedAssemblyName, requestingAssembly, CreateCaller(NameOf(ProtocolledAssemblyResolver))))

		Return result
	End Function
	Protected Overrides Sub AssemblyResolved(appDomain As AppDomain, searchedAssemblyName As System.Reflection.AssemblyName, requestingAssembly As System.Reflection.Assembly, resolvedAssembly As System.Reflection.Assembly)
		' The base runs before logging, so its effects are complete when the entry is built.
		MyBase.AssemblyResolved(appDomain, searchedAssemblyName, requestingAssembly, resolvedAssembly)

		Logger.Log(CreateLogEntry(NameOf(AssemblyResolved), appDomain, searchedAssemblyName, requestingAssembly, CreateCaller(NameOf(ProtocolledAssemblyResolver))))
	End Sub
	Protected Overrides Sub AssemblyResolveFailed(appDomain As AppDomain, searchedAssemblyName As System.Reflection.AssemblyName, requestingAssembly As System.Reflection.Assembly)
		MyBase.AssemblyResolveFailed(appDomain, searchedAssemblyName, requestingAssembly)

		Logger.Log(CreateLogEntry(NameOf(AssemblyResolveFailed), appDomain, searchedAssemblyName, requestingAssembly, CreateCaller(NameOf(ProtocolledAssemblyResolver))))
	End Sub


	''' <summary>
	''' Passes straight through to the base implementation.
	''' </summary>
	Protected Overrides Function ResolveAssembly(appDomain As AppDomain, searchedAssemblyName As System.Reflection.AssemblyName, requestingAssembly As System.Reflection.Assembly) As System.Reflection.Assembly
		Return MyBase.ResolveAssembly(appDomain, searchedAssemblyName, requestingAssembly)
	End Function


#Region "Logging"
	''' <summary>
	''' The compiler-filled caller attributes record the calling override's member name, file and
	''' line. The line defaults to 0 when not supplied.
	''' </summary>
	Private Function CreateCaller(callerClassName As String, <Runtime.CompilerServices.CallerMemberName()> Optional callerMemberName As String = Nothing, <Runtime.CompilerServices.CallerFilePath()> Optional callerFilePath As String = Nothing, <Runtime.CompilerServices.CallerLineNumber()> Optional callerLineNumber As Integer = Nothing) As LogCaller
		Return New LogCaller(callerClassName, callerMemberName, callerFilePath, callerLineNumber)
	End Function
	Private Function CreateLogEntry(process As String, currentAppDomain As AppDomain, searchedAssemblyName As System.Reflection.AssemblyName, requestingAssembly As System.Reflection.Assembly, caller As LogCaller) As ILogEntry
		' searchedAssemblyName is dereferenced without a null check, so callers must supply it.
		Dim message = $"Assembly-processing: '{process}', Assembly: '{searchedAssemblyName.Name}'"

		Dim details = New System.Text.StringBuilder

		details.AppendLine($"SearchedAssembly: '{searchedAssemblyName.FullName}'")
		details.AppendLine($"RequestingAssembly: '{If(requestingAssembly?.FullName, "[Not set]")}'")
		details.AppendLine()

		details.AppendLine($"Class.AppDomain.BaseDirectory: '{If(Me.AppDomain?.BaseDirectory, "[Not set]")}'")
		details.AppendLine($"Current.AppDomain.BaseDirectory: '{If(currentAppDomain?.BaseDirectory, "[Not set]")}'")
		details.AppendLine()

		' The base-directory line tolerates a null domain, but GetAssemblies requires
		' currentAppDomain to be set.
		Dim assemblies = currentAppDomain.GetAssemblies().OrderBy(Function(x) x.FullName).ToArray()

		' Count includes dynamic assemblies, while the loop lists only non-dynamic ones because
		' CodeBase is not supported on dynamic assemblies.
		details.AppendLine($"Loaded assemblies (Count={assemblies.Length}):")
		For Each x In assemblies
			If Not x.IsDynamic Then
				details.AppendLine($"- Name: {x.FullName}")
				details.AppendLine($"-> CodeBase: {x.CodeBase}")
				details.AppendLine()
			End If
		Next x

		Return LogEntryFactory.Create(message, details.ToString, LogLevel.Diagnostic, caller.ClassName, caller.MemberName, caller.Path, caller.Line)
	End Function
#End Region
End Class
End Namespace
