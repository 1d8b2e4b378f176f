''' <summary>
''' Shows the page and coordinates in the debugger without expanding the object.
''' </summary>
<DebuggerDisplay("Page={Page}, X={X}, Y={Y}")>
Public Class Point
    Implements IPoint

    ''' <summary>
    '''   Creates a new instance of <see cref="Point"/>.
    ''' </summary>
    ''' <param name="page">The document page of the <paramref name="x"/> and <paramref name="y"/>.</param>
    ''' <param name="x">X coordinate of the point in the margin.</param>
    ''' <param name="y">Y coordinate of the point in the margin.</param>
    Public Sub New(page As Integer, x As Double, y As Double)
        ' The values are set only here, so a Point never changes after construction.
        _Page = page
        _X = x
        _Y = y
    End Sub

    Public ReadOnly Property Page As Integer Implements IPoint.Page
    Public ReadOnly Property X As Double Implements IPoint.X
    Public ReadOnly Property Y As Double Implements IPoint.Y

End Class
