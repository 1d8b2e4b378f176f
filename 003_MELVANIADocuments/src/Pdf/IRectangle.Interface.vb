Namespace Pdf

  Public Interface IRectangle

    ''' <summary>
    ''' Corners are given as lower-left and upper-right coordinates and can be set; Width, Height,
    ''' IsEmpty and IsPoint are read-only.
    ''' </summary>
    Property LowerLeftX As Double
    Property LowerLeftY As Double
    Property UpperRightX As Double
    Property UpperRightY As Double

    ReadOnly Property Width As Double
    ReadOnly Property Height As Double
    ReadOnly Property IsEmpty As Boolean
    ReadOnly Property IsPoint As Boolean

  End Interface

End Namespace
