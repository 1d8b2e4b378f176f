' Base for the image save options. It restricts formats to Original, PDF, JPEG and PNG, and holds
' the target ImageSize and the source mime type that Image.VerifySaveOptions fills in. It builds
' Aspose vector rasterization options whose page width and height come from ImageSize. The derived
' JPEG, PNG and PDF classes create their Aspose options and call SetImageSize with their format.
' The image-based overload picks the options from the source image class instead.
Imports MELVANIA.Documents.Saving

Namespace Imaging.Saving
    Public Class SaveOptions
        Inherits DalteVik.SaveOptions
        Implements MELVANIA.Documents.Saving.IImageSaveOptions

        Friend Sub New(saveFormat As SaveFormat)
            MyBase.New(saveFormat)
        End Sub

        ''' <summary>
        ''' Validation uses the shared helper against SupportedSaveFormats, so a new format has to
        ''' be added to that array and to the factory.
        ''' </summary>
        Protected Overrides Sub VerifySaveFormat(saveFormat As SaveFormat)
            MELVANIA.Documents.Saving.SaveOptions.VerifySaveFormat(saveFormat, SupportedSaveFormats)
        End Sub

        Protected Overrides Function ConvertSaveOptions() As Object
            ' When called directly, this hands the work to a new format-specific instance from the
            ' factory. For Original, the factory throws SaveFormatNotSupportedException.
            Return DalteVik.Imaging.Saving.SaveOptionsFactory.Create(MyBase.SaveFormat).ConvertSaveOptions()
        End Function

        ''' <summary>
        ''' One shared array, handed out by reference through SupportedSaveFormats. Original is
        ''' listed here, although the factory cannot create options for it.
        ''' </summary>
        Private Shared _SupportedSaveFormats As MELVANIA.Documents.Saving.SaveFormat() = {MELVANIA.Documents.Saving.SaveFormat.Original, MELVANIA.Documents.Saving.SaveFormat.Pdf, MELVANIA.Documents.Saving.SaveFormat.Jpeg, MELVANIA.Documents.Saving.SaveFormat.Png}
        Public Shared ReadOnly Property SupportedSaveFormats() As MELVANIA.Documents.Saving.SaveFormat()
            Get
                Return _SupportedSaveFormats
            End Get
        End Property

        Friend Property SourceMimeType As String

        Friend Property ImageSize As System.Drawing.Size Implements MELVANIA.Documents.Saving.IImageSaveOptions.ImageSize

        ''' <summary>
        ''' Chooses rasterization options from the concrete source image class (CMX, CDR, ODG or
        ''' WMF). For any other image, the Aspose options are left unchanged.
        ''' </summary>
        Friend Overloads Sub SetImageSize(ByVal image As Aspose.Imaging.Image, ByVal saveOptions As Aspose.Imaging.ImageOptionsBase)
            Dim rasterizationOptions As Aspose.Imaging.ImageOptions.VectorRasterizationOptions = Nothing

            If TypeOf image Is Aspose.Imaging.FileFormats.Cmx.CmxImage Then
                rasterizationOptions = New Aspose.Imaging.ImageOptions.CmxRasterizationOptions()
            ElseIf TypeOf image Is Aspose.Imaging.FileFormats.Cdr.CdrImage Then
                rasterizationOptions = New Aspose.Imaging.ImageOptions.CdrRasterizationOptions()
            ElseIf TypeOf image Is Aspose.Imaging.FileFormats.OpenDocument.OdgImage Then
                rasterizationOptions = New Aspose.Imaging.ImageOptions.OdgRasterizationOptions()
            ElseIf TypeOf image Is Aspose.Imaging.FileFormats.Wmf.WmfImage Then
                rasterizationOptions = New Aspose.Imaging.ImageOptions.WmfRasterizationOptions()
            End If

            ' Only CMX, CDR, ODG and WMF sources reach this point.
            If rasterizationOptions IsNot Nothing Then SetImageSaveOptions(rasterizationOptions, saveOptions)
        End Sub

        Friend Overloads Sub SetImageSize(ByVal saveFormat As MELVANIA.Documents.Saving.SaveFormat, ByVal saveOptions As Aspose.Imaging.ImageOptionsBase)
            Dim rasterizationOptions As Aspose.Imaging.ImageOptions.VectorRasterizationOptions = Nothing

            ' Chooses rasterization options from the target format: JPEG gets SVG options, PDF
            ' gets ODG or SVG options depending on the source, PNG gets CMX options, and any other
            ' format gets EMF options. So this overload always attaches some options.
            Select Case saveFormat
                Case MELVANIA.Documents.Saving.SaveFormat.Jpeg
                    rasterizationOptions = New Aspose.Imaging.ImageOptions.SvgRasterizationOptions()
                Case MELVANIA.Documents.Saving.SaveFormat.Pdf
                    If IsOpenDocumentGraphics(SourceMimeType) Then
                        '-> since the PdfImpl saves OpenDocumentGraphics by DalteVik.
                        '   So we, the consumers, will rasterization options for PdfSaveOptions __only if OpenDocumentGraphics__.
                        '   Otherwise we'll produce a pdf with default image size of 600px.
                        rasterizationOptions = New Aspose.Imaging.ImageOptions.OdgRasterizationOptions()
                    Else
                        rasterizationOptions = New Aspose.Imaging.ImageOptions.SvgRasterizationOptions()
                    End If
                Case MELVANIA.Documents.Saving.SaveFormat.Png
                    rasterizationOptions = New Aspose.Imaging.ImageOptions.CmxRasterizationOptions()
                Case Else
                    rasterizationOptions = New Aspose.Imaging.ImageOptions.EmfRasterizationOptions()
            End Select

            SetImageSaveOptions(rasterizationOptions, saveOptions)
        End Sub

        Private Function IsOpenDocumentGraphics(mimeType As String) As Boolean
            ' Compares SourceMimeType with the ODG and ODG-template mime types, ordinally and with
            ' case. A Nothing SourceMimeType gives False, so the PDF branch then uses SVG options.
            Return String.Equals(SourceMimeType, "application/vnd.oasis.opendocument.graphics") _
                OrElse
                String.Equals(SourceMimeType, "application/vnd.oasis.opendocument.graphics-template")
        End Function

        Private Sub SetImageSaveOptions(ByVal rasterizationOptions As Aspose.Imaging.ImageOptions.VectorRasterizationOptions, ByVal saveOptions As Aspose.Imaging.ImageOptionsBase)
            ' Copies ImageSize into the page size, so a 1024x768 size gives PageWidth 1024 and
            ' PageHeight 768. An ImageSize left empty would give 0 for both, and
            ' Image.VerifySaveOptions replaces an empty size with the image's own dimensions.
            rasterizationOptions.PageHeight = Me.ImageSize.Height
            rasterizationOptions.PageWidth = Me.ImageSize.Width
            saveOptions.VectorRasterizationOptions = rasterizationOptions

        End Sub
    End Class
End Namespace
