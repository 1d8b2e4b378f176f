' Adds asynchronous entry points to the Connector partial class, where each parameterless overload
' supplies CancellationToken.None and forwards to a token-taking overload. The token-taking schema
' getters pass a fixed "P6.K..." key to GetAllInfiItemsAsync, so their retrieval funnels through
' that one method.
Imports MELVANIA.Data
Imports [Lib].Schema.Cic02
Imports MELVANIA.Connect.File
Imports MELVANIA.Data.Configuration
Imports MELVANIA.Connect.File.Fields
Imports System.Data.SqlClient
Imports MELVANIA.Core.Localization
Imports [Lib].DataSet
Imports [Lib].DataSet.Cic02
Imports MELVANIA.Data.Maintenance
Imports [Lib].Content
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Data.Objects
Imports MELVANIA.Documents.Operations
Imports MELVANIA.Documents.Abstractions
Partial Public Class Connector


	''' <summary>
	''' Create IDocument asynchronously.
	''' </summary>
	Public Async Function NewDocumentAsync(importArgs As ImportArguments) As Task(Of IDocument)

		' Rejects a null argument with ArgumentNullException naming importArgs before any work is
		' delegated.
		If importArgs Is Nothing Then Throw New ArgumentNullException("importArgs")
		' Passing CancellationToken.None makes this call uncancellable; callers that need
		' cancellation use the two-argument overload.
		Return Await NewDocumentAsync(importArgs, System.Threading.CancellationToken.None)

	End Function

#Region "Schema"
	''' <summary>
	''' Each parameterless getter in this region forwards to its matching token overload with
	''' CancellationToken.None and returns that overload's result.
	''' </summary>
	Public Async Function GetAllK495ItemsAsync() As Task(Of DataSet)
		Return Await GetAllK495ItemsAsync(System.Threading.CancellationToken.None)
	End Function

	Public Async Function GetAllK495ItemsAsync(ct As System.Threading.CancellationToken) As Task(Of DataSet)
		' Only the key string differs between these getters, and the caller's token is passed on
		' unchanged.
		Return Await GetAllInfiItemsAsync("P6.K495", ct)
	End Function

	Public Async Function GetAllK496ItemsAsync() As Task(Of DataSet)
		Return Await GetAllK496ItemsAsync(System.Threading.CancellationToken.None)
	End Function

	Public Async Function GetAllK496ItemsAsync(ct As System.Threading.CancellationToken) As Task(Of DataSet)
		Return Await GetAllInfiItemsAsync("P6.K496", ct)
	End Function

	Public Async Function GetAllK503ItemsAsync() As Task(Of DataSet)
		Return Await GetAllK503ItemsAsync(System.Threading.CancellationToken.None)
	End Function

	Public Async Function GetAllK503ItemsAsync(ct As System.Threading.CancellationToken) As Task(Of DataSet)
		Return Await GetAllInfiItemsAsync("P6.K503", ct)
	End Function

	Public Async Function GetAllK561ItemsAsync() As Task(Of DataSet)
		Return Await GetAllK561ItemsAsync(System.Threading.CancellationToken.None)
	End Function

	Public Async Function GetAllK561ItemsAsync(ct As System.Threading.CancellationToken) As Task(Of DataSet)
		Return Await GetAllInfiItemsAsync("P6.K561", ct)
	End Function

	''' <summary>
	''' Follows the same forwarding pattern, so this call cannot be cancelled either.
	''' </summary>
	Public Async Function GetAllK562ItemsAsync() As Task(Of DataSet)
		Return Await GetAllK562ItemsAsync(System.Threading.CancellationToken.None)
	End Function

#End Region

End Class
