Namespace Core
    ''' <summary>
    ''' A point of a PDF page taken from the toolkit's point, with the page it lies on.
    ''' </summary>
    Public Class Point
        Inherits MELVANIA.Documents.Point

        Friend Sub New(page As Integer, point As Aspose.Pdf.Point)
            MyBase.New(page, point.X, point.Y)
        End Sub
    End Class
End Namespace
