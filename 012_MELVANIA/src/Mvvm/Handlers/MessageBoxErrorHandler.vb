' Shows an exception's messages in an error message box, with an OK button and an empty caption.
' The message box service is looked up in the container passed to the constructor.
Imports MELVANIA.Core
Imports DevExpress.Mvvm


Namespace Mvvm.Handlers

  ''' <summary>
  ''' Handler that shows the Error using the DevExpress.Mvvm's IMessageBoxService
  ''' </summary>
  Public Class MessageBoxErrorHandler
    Implements IErrorHandler

    Protected ServiceContainer As DevExpress.Mvvm.IServiceContainer


    ''' <summary>
    ''' Initializes a new <see cref="MessageBoxErrorHandler"/>
    ''' </summary>
    Public Sub New(serviceContainer As DevExpress.Mvvm.IServiceContainer)
      Me.ServiceContainer = serviceContainer
    End Sub


#Region "IErrorHandler"

    Public Function HandleError(exception As Exception) As Boolean Implements IErrorHandler.HandleError
      Dim messageBoxService As IMessageBoxService = Me.ServiceContainer?.GetService(Of IMessageBoxService)()

      If Not IsNothing(messageBoxService) Then
        messageBoxService.ShowMessage(exception.GetMessages(), String.Empty, MessageButton.OK, MessageIcon.Error)
      End If

      ' True comes back even when no container or no message box service was found and nothing was
      ' shown.
      Return True
    End Function

#End Region

  End Class

End Namespace
