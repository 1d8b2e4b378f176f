Namespace Data.ComponentModel.Generic

    Partial Public Class BroadcastPropertyChangedEventArgs(Of TProperty)

        ''' <summary>
        ''' The row the broadcast is delivered for (set per row as it goes out).
        ''' </summary>
        Public Property Row As ModelRowBase

    End Class

End Namespace
