''' <summary>
''' Converts <see cref="IPoint"/> objects to other data types.
''' </summary>
Public Class PointConverter

    ''' <summary>
    ''' Converts the specified <paramref name="value"/> coordinates to a <see cref="System.Windows.Point">Point</see>.
    ''' </summary>
    ''' <param name="value">The <see cref="IPoint"/> value to be converted.</param>
    ''' <returns>A <see cref="System.Windows.Point">Point</see> containing the <paramref name="value"/>'s coordinates.</returns>
    Public Shared Function ConvertToPoint(value As IPoint) As System.Windows.Point
        ' The page is dropped, so points on different pages with the same X and Y convert to equal
        ' results.
        Return New System.Windows.Point(value.X, value.Y)
    End Function

End Class
