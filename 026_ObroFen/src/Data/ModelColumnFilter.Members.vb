Namespace Data

    Partial Public Class ModelColumnFilter

        ''' <summary>
        ''' The column the filter assigns or compares.
        ''' </summary>
        Public ReadOnly Property Column As ModelColumn

        Private ReadOnly _toStringResult As String

    End Class

End Namespace
