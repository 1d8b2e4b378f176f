Namespace Florence.Models
    ''' <summary>
    ''' A comment on a Question.
    ''' </summary>
    <Serializable>
    Public Class Comment
    End Class
End Namespace
