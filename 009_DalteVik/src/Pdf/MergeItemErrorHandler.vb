' Records every error reported for a merge item, logs it and returns True, keeping all exceptions
' for later reading.
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Documents

Namespace Pdf

    Partial Public Class MergeItemErrorHandler(Of TMergeItem As MergerItem)
        Implements IMergeItemErrorHandler(Of TMergeItem)

        Protected Exceptions As IList(Of Exception) = New List(Of Exception)()

        ReadOnly Property HasErrors As Boolean


        Protected Sub SetHasErrors(value As Boolean)
            _HasErrors = value
        End Sub

        Public Overridable Function HandleError(item As TMergeItem, ex As Exception) As Boolean Implements IMergeItemErrorHandler(Of TMergeItem).HandleError
            ' HasErrors turns True on the first recorded error, and this method never sets it
            ' back.
            If Exceptions.Count = 0 Then SetHasErrors(True)

            Exceptions.Add(ex)
            ExtendExceptionData(item, ex)

            ex.Log()

            Return True
        End Function

        Public Function GetExceptions() As IReadOnlyCollection(Of Exception) Implements IMergeItemErrorHandler(Of TMergeItem).GetExceptions
            ' The ReadOnlyCollection wraps the live list rather than copying it, so errors
            ' recorded later also show up in a view returned earlier.
            Return New ReadOnlyCollection(Of Exception)(Exceptions)
        End Function
    End Class
End Namespace
