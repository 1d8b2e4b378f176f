' Enumeration-style type whose only instances are three shared fields, built once in the shared
' constructor.
Imports System.Threading

Namespace Pdf.Actions
    Public NotInheritable Class ActionType
        Inherits Enumeration

        Public Shared ReadOnly [GoTo] As ActionType
        Public Shared ReadOnly Uri As ActionType
        Public Shared ReadOnly JavaScript As ActionType

        Shared Sub New()
            ' Starting at -1, each Interlocked.Increment yields the next id, so GoTo, Uri and
            ' JavaScript get 0, 1 and 2 in statement order; moving a line renumbers them.
            Dim i As Integer = -1

            [GoTo] = New ActionType(Interlocked.Increment(i), NameOf([GoTo]))
            Uri = New ActionType(Interlocked.Increment(i), NameOf(Uri))
            JavaScript = New ActionType(Interlocked.Increment(i), NameOf(JavaScript))
        End Sub

        Private Sub New(ByVal id As Integer, ByVal name As String)
            MyBase.New(id, name)
        End Sub
    End Class
End Namespace
