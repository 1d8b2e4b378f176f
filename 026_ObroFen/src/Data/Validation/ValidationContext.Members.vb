Namespace Data.Validation

    ''' <summary>
    ''' Told of the result of a lookup (KNNN) request: the row it was made for, the values read
    ''' (Nothing where none), the result slot (-1 where none) and the state given with the request.
    ''' </summary>
    Public Delegate Sub OnKNNNReceivedHandler(context As ValidationContext, row As ModelRow, result As Object(), resultIndex As Integer, state As Object)

    ''' <summary>
    ''' A lookup request of a validation. Register holds the result slot in its low 31 bits
    ''' (Integer.MaxValue for none) and, in the sign bit, whether the handler runs also without a result.
    ''' </summary>
    Friend Structure KNNNRequest
        Public ReadOnly Row As ModelRow
        Public ReadOnly Register As Integer
        Public ReadOnly OnKNNNReceivedHandlerId As Integer
        Public ReadOnly State As Object

        Public Sub New(row As ModelRow, knnnRequestId As Integer, onKNNNReceivedHandlerId As Integer, invokeRequired As Boolean, state As Object)
            Me.Row = row
            Me.Register = If(invokeRequired, knnnRequestId Or Integer.MinValue, knnnRequestId And Integer.MaxValue)
            Me.OnKNNNReceivedHandlerId = onKNNNReceivedHandlerId
            Me.State = state
        End Sub
    End Structure

    Partial Public NotInheritable Class ValidationContext

        ''' <summary>
        ''' Values the server owns (non-editable) are not checked again.
        ''' </summary>
        Private Enum DataConstraints
            Immutable = PatConstants.enumConstraints.noEdit
        End Enum

        ''' <summary>
        ''' Where the document's rules put their messages.
        ''' </summary>
        Public ReadOnly ValidationResults As List(Of ValidationResultStruct)
        Private ReadOnly _requests As New List(Of Request)
        Private _knnnRequests As ObroFen.Collections.Generic.ArrayBufferStruct(Of KNNNRequest)
        Private Shared _onKNNNRequestReceivedHandler As ObroFen.Collections.Generic.ArrayBufferStruct(Of OnKNNNReceivedHandler)

    End Class

End Namespace
