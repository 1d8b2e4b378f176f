Namespace Pdf.Forms
    ''' <summary>
    ''' Units for form field sizes given in centimetres.
    ''' </summary>
    Friend Module Units
        ''' <summary>PDF user space has 72 points per inch, 2.54 cm per inch.</summary>
        Friend Const CNST_POINTS_PER_CENTIMETER_72 As Double = 72 / 2.54
    End Module
End Namespace
