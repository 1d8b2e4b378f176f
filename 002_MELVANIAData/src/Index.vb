Public NotInheritable Class Index

#Region " Methods "

    ''' <summary>
    ''' Sets the index of the given <paramref name="item">item</paramref> to the given <paramref name="index">index</paramref>.
    ''' </summary>
    ''' <param name="item">The item, to set the index to</param>
    ''' <param name="index">the index value to set</param>
    Public Shared Sub SetIndex(ByVal item As IIndex, ByVal index As Integer)
        ' A Nothing item is ignored, and the Index setter is only called when the value
        ' actually differs.
        If item Is Nothing Then
        ElseIf item.Index = index Then
        Else
            item.Index = index
        End If
    End Sub

#End Region

End Class
