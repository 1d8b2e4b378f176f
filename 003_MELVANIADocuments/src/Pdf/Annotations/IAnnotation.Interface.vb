Imports System.Windows.Media

Namespace Pdf.Annotations

  Public Interface IAnnotation

    Property AnnotationType As AnnotationType
    Property Name As String
    Property Content As String
    Property Contents As String

#Region "Page"

    ReadOnly Property Page As IPage

#End Region

    Property Rectangle As IRectangle
    Property Modified As DateTimeOffset?
    Property Color As Color

  End Interface

End Namespace
