' Immutable value pairing an integer request id with a model row. The second form also carries
' caller-supplied state of any type.
Namespace Data.KNNN

    Public Structure KNNNRequest(Of TRow As ModelRow)

        Public Sub New(requestId As Integer, row As TRow)

            Me.RequestId = requestId
            Me.Row = row

        End Sub

        Public ReadOnly Property RequestId As Integer
        Public ReadOnly Property Row As TRow


    End Structure

    Public Structure KNNNRequest(Of TRow As ModelRow, TState)

        Public Sub New(requestId As Integer, row As TRow, state As TState)

            Me.RequestId = requestId
            Me.Row = row
            Me.State = state

        End Sub

        Public ReadOnly Property RequestId As Integer
        Public ReadOnly Property Row As TRow
        Public ReadOnly Property State As TState

    End Structure

End Namespace
