Namespace Pdf
    Partial Public Class Generator

        ''' <summary>The PDF the images are added to.</summary>
        Private Document As Pdf.Document

    End Class
End Namespace
