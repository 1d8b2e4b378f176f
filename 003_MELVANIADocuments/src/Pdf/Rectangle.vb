Imports System
Imports System.Diagnostics

Namespace Pdf

    ''' <summary>
    ''' Shows the four coordinates in constructor order: lower-left X and Y, then upper-right X and
    ''' Y.
    ''' </summary>
    <DebuggerDisplay("{LowerLeftX} {LowerLeftY} {UpperRightX} {UpperRightY}")>
    Public Class Rectangle
        Implements IRectangle

#Region "Interface -------------------------------------------------------------------------------"

#Region "auto properties"

        ''' <inheritdoc/>
        Public Overridable Property LowerLeftX As Double Implements IRectangle.LowerLeftX

        ''' <inheritdoc/>
        Public Overridable Property LowerLeftY As Double Implements IRectangle.LowerLeftY

        ''' <inheritdoc/>
        Public Overridable Property UpperRightX As Double Implements IRectangle.UpperRightX

        ''' <inheritdoc/>
        Public Overridable Property UpperRightY As Double Implements IRectangle.UpperRightY

#End Region

#End Region 'Interface

#Region "Implementation --------------------------------------------------------------------------"

#Region "constructors"

        ''' <summary>
        ''' Initializes a new instance of this class.
        ''' </summary>
        Protected Sub New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of this class.
        ''' </summary>
        ''' <param name="lowerLeftX">The X coordinate of the point that is the lower left corner of the rectangle.</param>
        ''' <param name="lowerLeftY">The Y coordinate of the point that is the lower left corner of the rectangle.</param>
        ''' <param name="upperRightX">The X coordinate of the point that is the upper right corner of the rectangle.</param>
        ''' <param name="upperRightY">The Y coordinate of the point that is the upper right corner of the rectangle.</param>
        Public Sub New(lowerLeftX As Double, lowerLeftY As Double, upperRightX As Double, upperRightY As Double)
            ' The coordinates must be assigned before the shared helpers below run, because those
            ' helpers read them back from Me.
            Me.LowerLeftX = lowerLeftX
            Me.LowerLeftY = lowerLeftY
            Me.UpperRightX = upperRightX
            Me.UpperRightY = upperRightY

            ' Width, Height and IsPoint are computed once, here. Setting a coordinate later
            ' through its overridable setter leaves them unchanged. The protected constructor
            ' leaves them at 0, 0 and False.
            _Width = GetWidth(Me)
            _Height = GetHeight(Me)
            _IsPoint = GetIsPoint(Me)

        End Sub

#End Region

#Region "properties"

        Private _Width As Double 'backing field
        ''' <summary>
        ''' Gets the width.
        ''' </summary>
        Public ReadOnly Property Width As Double Implements IRectangle.Width
            Get
                Return _Width
            End Get
        End Property

        Private _Height As Double 'backing field
        ''' <summary>
        ''' Gets the height.
        ''' </summary>
        Public ReadOnly Property Height As Double Implements IRectangle.Height
            Get
                Return _Height
            End Get
        End Property

        Private _IsPoint As Boolean 'backing field
        ''' <summary>
        ''' Gets a value indicating whether this instance is a point.
        ''' </summary>
        Public ReadOnly Property IsPoint As Boolean Implements IRectangle.IsPoint
            Get
                Return _IsPoint
            End Get
        End Property

        ''' <summary>
        ''' Gets a value indicating whether this instance has no area.
        ''' </summary>
        Public ReadOnly Property IsEmpty As Boolean Implements IRectangle.IsEmpty
            Get
                Return Width = 0 OrElse Height = 0
            End Get
        End Property

#End Region 'properties

#Region "methods"

        ''' <summary>
        ''' Gets the width of the specified rectangle.
        ''' </summary>
        Public Shared Function GetWidth(rectangle As IRectangle) As Double

            ' The absolute difference makes the corner order irrelevant. For example, X values 100
            ' and 40 give a width of 60 either way round.
            Return Global.System.Math.Abs(rectangle.LowerLeftX - rectangle.UpperRightX)

        End Function

        ''' <summary>
        ''' Gets the height of the specified rectangle.
        ''' </summary>
        Public Shared Function GetHeight(rectangle As IRectangle) As Double

            ' Absolute difference, as for the width. For example, Y values 10 and 50 give a height
            ' of 40.
            Return Global.System.Math.Abs(rectangle.LowerLeftY - rectangle.UpperRightY)

        End Function

        ''' <summary>
        ''' Gets a value indicating whether the specified rectangle is a point.
        ''' </summary>
        Public Shared Function GetIsPoint(rectangle As IRectangle) As Boolean

            ' Uses exact Double equality with no tolerance. A rectangle with zero width but
            ' non-zero height is a line, not a point.
            Return _
                rectangle.LowerLeftX = rectangle.UpperRightX AndAlso
                rectangle.LowerLeftY = rectangle.UpperRightY

        End Function

#End Region

#End Region 'Implementation

    End Class

End Namespace
