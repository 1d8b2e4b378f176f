''' <summary>
''' Creates <see cref="IPoint"/> objects.
''' </summary>
Public Class PointFactory

    ''' <summary>
    ''' Creates a new <see cref="IPoint"/> using the coordinates of the specified <paramref name="point"/>.
    ''' </summary>
    ''' <param name="point">The <see cref="IPoint"/> to get the <see cref="P:MELVANIA.Documents.IPoint.X"/> and <see cref="P:MELVANIA.Documents.IPoint.Y"/> coordinates from.</param>
    ''' <returns>A new <see cref="IPoint"/> object.</returns>
    Public Shared Function CreateDefaultPoint(point As IPoint) As IPoint
        ' Copies any IPoint into a new Point; a Nothing argument is not checked.
        Return New Point(point.Page, point.X, point.Y)
    End Function

End Class
