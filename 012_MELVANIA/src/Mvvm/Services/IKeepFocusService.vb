' Declares a service contract with paired calls to store focus and later restore it.
Namespace Mvvm.Services
    Public Interface IKeepFocusService
        Sub StoreFocus()
        Sub RestoreFocus()
    End Interface
End Namespace
