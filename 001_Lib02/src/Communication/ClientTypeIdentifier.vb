Imports PatConstants

Namespace Communication

    ''' <summary>
    ''' Names the kind of client that logs in (sent with InitService as "clientType" and
    ''' "clientTypeSignature").
    ''' </summary>
    Public Class ClientTypeIdentifier

        Public ReadOnly Type As enumApplicationType
        Public ReadOnly Signature As String

        Public Sub New(type As enumApplicationType, signature As String)
            Me.Type = type
            Me.Signature = signature
        End Sub

    End Class

    ''' <summary>
    ''' The outcome of an asynchronous GenQuery: the reply protocol (Target), which may be Nothing.
    ''' </summary>
    Public Class AsyncOperationResult

        Public ReadOnly Target As Protocol

        Public Sub New(target As Protocol)
            Me.Target = target
        End Sub

        Public ReadOnly Property IsNull As Boolean
            Get
                Return Target Is Nothing
            End Get
        End Property

        Public Shared Widening Operator CType(value As Protocol) As AsyncOperationResult
            Return New AsyncOperationResult(value)
        End Operator

    End Class

End Namespace
