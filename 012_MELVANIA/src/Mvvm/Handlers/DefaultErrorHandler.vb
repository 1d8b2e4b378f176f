' Error chain for MVVM views: logging first, then a message box resolved through the given service
' container.
Imports DevExpress.Mvvm

Namespace Mvvm.Handlers
Public Class DefaultErrorHandler
  Inherits MELVANIA.DefaultErrorHandler

  Protected ReadOnly ServiceContainer As IServiceContainer

  Public Sub New(serviceContainer As IServiceContainer)
    MyBase.New()
    Me.ServiceContainer = serviceContainer
    AddErrorHandler(New MessageBoxErrorHandler(serviceContainer))
  End Sub

End Class
End Namespace
