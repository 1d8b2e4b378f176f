' A fixed set of mail body kinds built on Enumeration. Interlocked.Increment returns the new
' value, so the ids are Plain 0, Html 1 and Rtf 2, and the private constructor stops any other
' instances from being made.
Namespace Mails

    Public Class BodyType
        Inherits Enumeration

        Public Shared ReadOnly Plain As BodyType
        Public Shared ReadOnly Html As BodyType
        Public Shared ReadOnly Rtf As BodyType

        Shared Sub New()
            Dim id = 0
            Plain = New BodyType(id, "Plain")
            Html = New BodyType(System.Threading.Interlocked.Increment(id), "Html")
            Rtf = New BodyType(System.Threading.Interlocked.Increment(id), "Rtf")
        End Sub

        Private Sub New(id As Integer, name As String)
            MyBase.New(id, name)
        End Sub

    End Class

End Namespace
