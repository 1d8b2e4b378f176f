' Builds a MELVANIA point from a page number and an Aspose point's coordinates.
Namespace Pdf

    Public Class Point
        Inherits MELVANIA.Documents.Point

        Public Sub New(page As Integer, point As Aspose.Pdf.Point)
            MyBase.New(page, point.X, point.Y)
        End Sub

    End Class

End Namespace
