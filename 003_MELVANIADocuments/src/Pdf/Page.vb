Imports System.Collections.Generic

Namespace Pdf

    ''' <summary>
    ''' Represents a page.
    ''' </summary>
    Public Class Page
        Implements IPage

#Region "Interface -------------------------------------------------------------------------------"

#Region "auto properties"

        ''' <inheritdoc/>
        Public Overridable ReadOnly Property PageNumber As Integer Implements IPage.PageNumber

        ''' <summary>
        ''' Gets or sets the annotations.
        ''' </summary>
        Public Overridable Property Annotations As ICollection(Of Pdf.Annotations.IAnnotation) Implements IPage.Annotations

        ''' <inheritdoc/>
        Public Overridable Property Rectangle As IRectangle Implements IPage.Rectangle

        ''' <inheritdoc/>
        Public Overridable Property MediaBox As IRectangle Implements IPage.MediaBox

        ''' <inheritdoc/>
        Public Overridable Property BleedBox As IRectangle Implements IPage.BleedBox

        ''' <inheritdoc/>
        Public Overridable Property CropBox As IRectangle Implements IPage.CropBox

        ''' <inheritdoc/>
        Public Overridable Property ArtBox As IRectangle Implements IPage.ArtBox

#End Region

#Region "methods"

        ''' <inheritdoc/>
        Public Overridable Function GetRectangle(considerRotation As Boolean) As IRectangle _
                                    Implements IPage.GetRectangle

            ' Returns the Rectangle property as it stands; it is Nothing when nothing was
            ' assigned. The considerRotation argument is not read.
            Return Rectangle

        End Function

#End Region 'methods

#End Region 'Interface

#Region "Implementation --------------------------------------------------------------------------"

#Region "constructors"

        ''' <summary>
        ''' Initializes a new instance of this class.
        ''' </summary>
        Protected Sub New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of this class.
        ''' </summary>
        ''' <param name="pageNumber">The page number.</param>
        Public Sub New(pageNumber As Integer)
            ' PageNumber is read-only, so it can only be set here. The protected parameterless
            ' constructor leaves it at 0.
            _PageNumber = pageNumber
        End Sub

#End Region

#End Region 'Implementation

    End Class

End Namespace
