' Asynchronous callback that updates an assignment, taking a cancellation token and completing
' with a Boolean result.
Imports System.Threading
Imports MELVANIA.Data.P6.DOVE.DocumentViewModel.ExtendedDocumentPropertyViewModel

Namespace P6.DOVE.Assignments
  Public Interface IUpdateAssignmentCallback
#Region "Methods"
    Function UpdateAsync(ByVal assignment As P6.DOVE.Assignments.Assignment, ByVal ct As CancellationToken) As Task(Of Boolean)
#End Region
  End Interface
End Namespace
