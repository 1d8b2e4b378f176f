Namespace Pdf

  Public Interface IRectangle

    Property LowerLeftX As Double
    Property LowerLeftY As Double
    Property UpperRightX As Double
    Property UpperRightY As Double

  End Interface

End Namespace
