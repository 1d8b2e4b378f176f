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
    ' The colour (a WPF Color) is a property of the annotation classes, not of this interface: no class
    ' that implements a member typed with WPF loads where WPF is absent (Mono).

  End Interface

End Namespace
