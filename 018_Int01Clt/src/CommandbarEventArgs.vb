''' <summary>
''' Plain holder for a command name, a tag object and a subitem string.
''' </summary>
Public Class CommandbarEventArgs
    Public command As String
    Public tag As Object
    Public subitem As String
End Class
