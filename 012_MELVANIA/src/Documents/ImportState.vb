' Fixed set of import states built as Enumeration instances, each with an integer id and a name,
' created once in the shared constructor.
Imports MELVANIA.Core

Namespace Documents
''' <summary>
''' Definiert alle möglichen Status beim Laden von Dokumenten aus bestimmten Quell-Systemen
''' </summary>
Public NotInheritable Class ImportState
  Inherits Enumeration

  Public Shared ReadOnly Normal As ImportState
  Public Shared ReadOnly NoDocumentsAvailable As ImportState
  Public Shared ReadOnly Connecting As ImportState
  Public Shared ReadOnly Loading As ImportState
  Public Shared ReadOnly Importing As ImportState
  Public Shared ReadOnly Finished As ImportState
  Public Shared ReadOnly [Error] As ImportState

  Shared Sub New()
    Dim Counter As Integer = 0

    Normal = New ImportState(Counter, "Normal")
    ' Interlocked.Increment returns the incremented counter, so the ids run Normal 0,
    ' NoDocumentsAvailable 1, up to Error 6 in declaration order.
    NoDocumentsAvailable = New ImportState(Threading.Interlocked.Increment(Counter), "NoDocumentsAvailable")
    Connecting = New ImportState(Threading.Interlocked.Increment(Counter), "Connecting")
    Loading = New ImportState(Threading.Interlocked.Increment(Counter), "Loading")
    Importing = New ImportState(Threading.Interlocked.Increment(Counter), "Importing")
    Finished = New ImportState(Threading.Interlocked.Increment(Counter), "Finished")
    [Error] = New ImportState(Threading.Interlocked.Increment(Counter), "Error")
  End Sub

  ''' <summary>
  ''' The private constructor makes the shared fields the only instances.
  ''' </summary>
  Private Sub New(ByVal id As Integer, ByVal name As String)
    MyBase.New(id, name)
  End Sub

End Class
End Namespace
