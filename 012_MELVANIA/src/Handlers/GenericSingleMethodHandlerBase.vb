' Adapts a handler written for the derived type T so it can be called with the base type TBase.
' Items of the wrong type are logged as a warning instead of being processed.
Imports MELVANIA.Diagnostics.Logging

Namespace Handlers
Public MustInherit Class GenericSingleMethodHandlerBase(Of TBase, T As {Class, TBase})

  Public Property ErrorHandler As IErrorHandler

  Protected Sub New()
    ErrorHandler = New DefaultErrorHandler()
  End Sub

  Protected MustOverride Sub Process(item As T)

  Protected Sub Process(item As TBase)
    Dim itemOfT = TryCast(item, T)
    ' Nothing also fails the cast and is logged. Because of the ?. operator, Log is skipped when
    ' Confirm returns Nothing.
    If itemOfT Is Nothing Then Logger.GetOrCreateLogger().Confirm(LogLevel.Warning)?.Log("Type of '" & NameOf(item) & "' did not match the generich type '" & GetType(T).FullName & "'", "Item Type: " & If(item IsNot Nothing, item.GetType().FullName, Nothing), Nothing)
    ' itemOfT has static type T, so this call resolves to the MustOverride overload rather than
    ' back to this one.
    If itemOfT IsNot Nothing Then Process(itemOfT)
  End Sub

End Class
End Namespace
