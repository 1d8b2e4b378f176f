' Adds async entry points to the connector: creating a new document from import arguments, plus
' overloads that fill in defaults before delegating. NewDocumentAsync first tries creation with
' server parameters built from the arguments, followed by template validation. If that result does
' not pass validation, it falls back to creation from the context alone, then post-processes
' whichever response it ends up with. The other overloads supply CancellationToken.None, a number
' of 0 or an empty transaction id.
Imports System.ComponentModel

Partial Public Class Connector
  Implements System.IDisposable, MELVANIA.Connect.IConnector, INotifyPropertyChanged


  ''' <summary>
  ''' The K562 lookup passes the context as a literal string, whereas the K566 overloads resolve
  ''' theirs through Context.GetContext.
  ''' </summary>
  Public Async Function GetAllK562ItemsAsync(ct As Global.System.Threading.CancellationToken) As Task(Of System.Data.DataSet)
    Return Await GetAllInfiItemsAsync("P6.K562", ct)
  End Function


  Public Async Function NewDocumentAsync(importArgs As MELVANIA.Connect.File.ImportArguments, cancellationToken As Global.System.Threading.CancellationToken) As Task(Of MELVANIA.Data.IDataDocument) Implements IImportConnector.NewDocumentAsync
    If importArgs Is Nothing Then Throw New ArgumentNullException("importArgs")
    Dim response As Lib02.Communication.ServerResponse = Nothing
    Dim tmpSerParameterCollection = importArgs.ToServerParameterCollection()
    ' If no parameter collection is produced, response stays Nothing and the validation check
    ' below decides whether the fallback runs.
    If tmpSerParameterCollection IsNot Nothing Then
      response = Await NewDocumentCoreAsync(importArgs.Context, tmpSerParameterCollection, cancellationToken)
      ' Template validation receives the first response and may replace it.
      response = Await NewDocumentTemplateValidationAsync(response, tmpSerParameterCollection, importArgs, cancellationToken)
    End If

    If Not NewDocumentValidation(response) Then
      ' Fallback creation uses only the context, without the parameter collection.
      response = Await NewDocumentCoreAsync(importArgs.Context, cancellationToken)
      ' This pass also receives the import path, and its Boolean result is not checked, so
      ' post-processing follows either way.
      NewDocumentValidation(response, importArgs.Path)
    End If

    Return NewDocumentPostProcessing(response, importArgs.Data, importArgs.Path)

  End Function

  Public Async Function GetAllK566ItemsAsync() As Task(Of System.Data.DataSet)
    Return Await GetAllK566ItemsAsync(Global.System.Threading.CancellationToken.None)
  End Function

  Public Async Function GetAllK566ItemsAsync(ct As Global.System.Threading.CancellationToken) As Task(Of System.Data.DataSet)
    ' A number of 0 is the default when none is given.
    Return Await GetAllK566ItemsAsync(0, ct)
  End Function

  Public Async Function GetAllK566ItemsAsync(number As Integer) As Task(Of System.Data.DataSet)
    Return Await GetAllK566ItemsAsync(number, Global.System.Threading.CancellationToken.None)
  End Function

  Public Async Function GetAllK566ItemsAsync(number As Integer, ct As Global.System.Threading.CancellationToken) As Task(Of System.Data.DataSet)
    Return Await GetAllInfiItemsAsync(MELVANIA.Connect.Contextual.P6.Context.GetContext("K566"), number, ct)
  End Function

  Public Async Function GetAdrsItemAsync(id As String) As Task(Of System.Data.DataSet)
    Return Await GetAdrsItemAsync(id, Global.System.Threading.CancellationToken.None)
  End Function

  Public Async Function GetAdrsItemAsync(id As String, ct As Global.System.Threading.CancellationToken) As Task(Of System.Data.DataSet)
    ' An empty transaction id is the default when none is given.
    Return Await GetAdrsItemAsync(id, String.Empty, ct)
  End Function

  Public Async Function GetAdrsItemAsync(id As String, transactionId As String) As Task(Of System.Data.DataSet)
    Return Await GetAdrsItemAsync(id, transactionId, Global.System.Threading.CancellationToken.None)
  End Function


End Class
