''' <summary>
''' A PathException whose message comes from a resource string and which records no path.
''' </summary>
Public Class EmptyPathException
    Inherits PathException

    Public Sub New()
        MyBase.New(My.Resources.Resources.strEmptyPathException)
    End Sub

End Class
