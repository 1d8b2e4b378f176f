' Passes an exception to every registered handler in order, starting with the logger added by the
' constructor. It reports True if at least one of them did.
Imports MELVANIA.Handlers

Public Class DefaultErrorHandler
  Implements IErrorHandler

  Private ReadOnly _errorHandlers As IList(Of IErrorHandler)

  Public Sub New()
    _errorHandlers = New List(Of IErrorHandler)()
    AddErrorHandler(New LoggerErrorHandler())
  End Sub

  ''' <summary>
  ''' Subclasses extend the chain here; added handlers run after the logger.
  ''' </summary>
  Protected Sub AddErrorHandler(errorHandler As IErrorHandler)
    _errorHandlers.Add(errorHandler)
  End Sub

  Public Function HandleError(ByVal exception As Exception) As Boolean Implements IErrorHandler.HandleError
    Dim inspected As Boolean
    ' No short-circuit: later handlers still run after an earlier one returns True.
    For Each errorHandler As IErrorHandler In _errorHandlers
      If errorHandler.HandleError(exception) Then inspected = True
    Next
    Return inspected
  End Function
End Class
