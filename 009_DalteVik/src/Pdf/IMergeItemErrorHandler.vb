' Contract for handling failures of single merge items and collecting the exceptions seen.
Namespace Pdf
	Public Interface IMergeItemErrorHandler(Of TMergeItem As MergerItem)
		Function HandleError(item As TMergeItem, ex As Exception) As Boolean
		Function GetExceptions() As IReadOnlyCollection(Of Exception)
	End Interface
End Namespace
