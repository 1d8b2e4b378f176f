Namespace Florence.Models
    ''' <summary>
    ''' The answer given to a Question.
    ''' </summary>
    <Serializable>
    Public Class Answer
    End Class
End Namespace
