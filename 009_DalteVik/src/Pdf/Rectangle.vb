' Exposes an Aspose.Pdf.Rectangle through the MELVANIA IRectangle interface. Each property reads
' or writes the wrapped rectangle held in NestedObject, so Width, Height, IsEmpty and IsPoint are
' always computed by Aspose from the current corners. Create and RectangleConverter go the other
' way, building a new Aspose rectangle from the four corners of any IRectangle.
Namespace Pdf

    <System.Diagnostics.DebuggerDisplay("{LLX},{LLY},{URX},{URY}")>
    Public Class Rectangle
        Inherits BaseWrapper(Of Aspose.Pdf.Rectangle)
        Implements MELVANIA.Documents.Pdf.IRectangle

        Friend Sub New(ByVal rectangle As Aspose.Pdf.Rectangle)
            MyBase.New(rectangle)
        End Sub

        ''' <summary>
        ''' Puts the lower-left corner at the origin: New Rectangle(200, 100) spans (0, 0) to (200,
        ''' 100).
        ''' </summary>
        Public Sub New(ByVal width As Double, ByVal height As Double)
            Me.New(0, 0, width, height)
        End Sub

        Public Sub New(ByVal llx As Double, ByVal lly As Double, ByVal urx As Double, ByVal ury As Double)
            Me.New(New Aspose.Pdf.Rectangle(llx, lly, urx, ury))
        End Sub

        ''' <summary>
        ''' Returns a new Aspose rectangle, so later changes to the source IRectangle do not reach
        ''' it; RectangleConverter.Convert builds the same result.
        ''' </summary>
        Friend Shared Function Create(ByVal rectangle As MELVANIA.Documents.Pdf.IRectangle) As Aspose.Pdf.Rectangle
            Return New Aspose.Pdf.Rectangle(rectangle.LowerLeftX, rectangle.LowerLeftY, rectangle.UpperRightX, rectangle.UpperRightY)
        End Function


        ''' <summary>
        ''' Setters change the wrapped Aspose rectangle in place, and Width and Height follow from
        ''' the new corners.
        ''' </summary>
        Property LowerLeftX As Double Implements MELVANIA.Documents.Pdf.IRectangle.LowerLeftX
            Get
                Return NestedObject.LLX
            End Get
            Set(value As Double)
                NestedObject.LLX = value
            End Set
        End Property

        Property LowerLeftY As Double Implements MELVANIA.Documents.Pdf.IRectangle.LowerLeftY
            Get
                Return NestedObject.LLY
            End Get
            Set(value As Double)
                NestedObject.LLY = value
            End Set
        End Property

        Property UpperRightX As Double Implements MELVANIA.Documents.Pdf.IRectangle.UpperRightX
            Get
                Return NestedObject.URX
            End Get
            Set(value As Double)
                NestedObject.URX = value
            End Set
        End Property

        Property UpperRightY As Double Implements MELVANIA.Documents.Pdf.IRectangle.UpperRightY
            Get
                Return NestedObject.URY
            End Get
            Set(value As Double)
                NestedObject.URY = value
            End Set
        End Property

        ''' <summary>
        ''' Read-only because it is derived from the corners; change a corner to resize.
        ''' </summary>
        ReadOnly Property Width As Double Implements MELVANIA.Documents.Pdf.IRectangle.Width
            Get
                Return NestedObject.Width
            End Get
        End Property

        ReadOnly Property Height As Double Implements MELVANIA.Documents.Pdf.IRectangle.Height
            Get
                Return NestedObject.Height
            End Get
        End Property

        ReadOnly Property IsEmpty As Boolean Implements MELVANIA.Documents.Pdf.IRectangle.IsEmpty
            Get
                Return NestedObject.IsEmpty
            End Get
        End Property

        ReadOnly Property IsPoint As Boolean Implements MELVANIA.Documents.Pdf.IRectangle.IsPoint
            Get
                Return NestedObject.IsPoint
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Instance form of Create, copying the same four corners.
    ''' </summary>
    Friend NotInheritable Class RectangleConverter
        Friend Function Convert(ByVal rectangle As MELVANIA.Documents.Pdf.IRectangle) As Aspose.Pdf.Rectangle
            Return New Aspose.Pdf.Rectangle(rectangle.LowerLeftX, rectangle.LowerLeftY, rectangle.UpperRightX, rectangle.UpperRightY)
        End Function
    End Class

End Namespace
