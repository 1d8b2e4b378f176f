Namespace Florence.Models
    ''' <summary>
    ''' A person who filled out an InventionReport.
    ''' </summary>
    <Serializable>
    Public Class Editor
    End Class
End Namespace
