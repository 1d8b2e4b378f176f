Namespace Pdf

  Public Interface IPage

    ReadOnly Property PageNumber As Integer

    ''' <summary>
    ''' A rectangle plus the four PDF page boxes, each of which can be set.
    ''' </summary>
    Property Rectangle As IRectangle
    Property MediaBox As IRectangle
    Property BleedBox As IRectangle
    Property CropBox As IRectangle
    Property ArtBox As IRectangle

    ReadOnly Property Annotations As ICollection(Of Annotations.IAnnotation)

    ''' <summary>
    ''' Returns the page rectangle with or without the page rotation taken into account, as chosen
    ''' by considerRotation.
    ''' </summary>
    Function GetRectangle(considerRotation As Boolean) As IRectangle

  End Interface

End Namespace
