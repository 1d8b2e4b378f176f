' Presents an Aspose.Imaging image as a document. The LoadDocument overrides check that the
' library can read the input before loading it, and the LoadOptions class at the end supplies the
' Aspose load options. For saving, VerifySaveOptions turns generic options into the imaging
' SaveOptions types and fills in the image size and source mime type. The Save overrides then pass
' converted Aspose options to the image. A shared helper turns a raw Aspose image into a file
' object, reusing its backing stream when there is one. Close releases the Aspose image before the
' base closes.
Imports MELVANIA.Documents.Saving
Imports MELVANIA.Documents.Loading

Namespace Imaging
    Public NotInheritable Class Image
        Inherits DocumentBase(Of Aspose.Imaging.Image, Aspose.Imaging.LoadOptions, DalteVik.Imaging.LoadOptions)

        Shared Sub New()
            ' Runs once for the type before its first use, so the imaging license is set before
            ' any image is loaded or saved through this class.
            License.SetLicense(License.LicenseType.Imaging)
        End Sub

        Public Sub New()
            ' An image has no attachments, so the collection is set to an empty read-only list
            ' when the object is built.
            Me.SetAttachments(
                New System.Collections.ObjectModel.ReadOnlyCollection(Of MELVANIA.Documents.IAttachment)(
                    DirectCast(Enumerable.Empty(Of MELVANIA.Documents.IAttachment)(), IList(Of MELVANIA.Documents.IAttachment))
                )
            )
        End Sub

        Friend Shared Function GetImageFile(image As Aspose.Imaging.Image) As MELVANIA.IO.IFile
            ' When the image still has a backing data stream, that stream is wrapped with the mime
            ' type derived from the image instead of being encoded again. Otherwise the image is
            ' saved into a new memory stream that carries the mime type.
            If DirectCast(image, Aspose.Imaging.DataStreamSupporter).DataStreamContainer?.Stream IsNot Nothing Then
                Return New MELVANIA.IO.File(DirectCast(image, Aspose.Imaging.DataStreamSupporter).DataStreamContainer.Stream, GetMimeType(image))
            Else
                Dim result As New MELVANIA.IO.MemoryStream(GetMimeType(image))
                Save(image, result)

                Return result
            End If
        End Function

        Private Shared Overloads Sub Save(image As Aspose.Imaging.Image, stream As System.IO.Stream)
            ' TIFF frames are saved with their own frame options, and every other image goes
            ' through the data stream supporter's Save.
            If TypeOf image Is Aspose.Imaging.FileFormats.Tiff.TiffFrame Then
                '-> 2021-02-08: Imagehelper cannot handle this
                image.Save(stream, DirectCast(image, Aspose.Imaging.FileFormats.Tiff.TiffFrame).FrameOptions)
            Else
                DirectCast(image, Aspose.Imaging.DataStreamSupporter).Save(stream)
            End If
        End Sub

        Private Shared Function GetMimeType(image As Aspose.Imaging.Image) As String
            ' Maps the detected library format to a mime type. When the format is none of those
            ' listed, the concrete image class is checked, and anything still unknown becomes
            ' application/octet-stream. Psd only maps through the format value, since the class
            ' checks have no PSD case.
            Select Case image.FileFormat
                Case Aspose.Imaging.FileFormat.Bmp : Return "image/bmp"
                Case Aspose.Imaging.FileFormat.Gif : Return "image/gif"
                Case Aspose.Imaging.FileFormat.Jpeg : Return "image/jpeg"
                Case Aspose.Imaging.FileFormat.Png : Return "image/png"
                Case Aspose.Imaging.FileFormat.Tiff : Return "image/tiff"
                Case Aspose.Imaging.FileFormat.Wmf : Return "image/x-wmf"
                Case Aspose.Imaging.FileFormat.Psd : Return "image/psd"
                Case Aspose.Imaging.FileFormat.Odg : Return "application/vnd.oasis.opendocument.graphics"
                Case Else
                    '-> 2022-06-10 make the code a bit more obvious here
                    If TypeOf image Is Aspose.Imaging.FileFormats.Bmp.BmpImage Then Return "image/bmp"
                    If TypeOf image Is Aspose.Imaging.FileFormats.Jpeg.JpegImage Then Return "image/jpeg"
                    If TypeOf image Is Aspose.Imaging.FileFormats.Png.PngImage Then Return "image/png"
                    If TypeOf image Is Aspose.Imaging.FileFormats.Tiff.TiffImage Then Return "image/tiff"
                    If TypeOf image Is Aspose.Imaging.FileFormats.Wmf.WmfImage Then Return "image/x-wmf"
                    If TypeOf image Is Aspose.Imaging.FileFormats.Gif.GifImage Then Return "image/gif"
                    If TypeOf image Is Aspose.Imaging.FileFormats.OpenDocument.OdgImage Then Return "application/vnd.oasis.opendocument.graphics"

                    Return "application/octet-stream"
            End Select
        End Function

        Public Overrides Sub Close()
            ' The Aspose image is disposed first and only then does the base close. The
            ' null-conditional call skips disposal when Document is Nothing.
            DirectCast(Me.Document, System.IDisposable)?.Dispose()

            MyBase.Close()
        End Sub

        ''' <summary>
        ''' Creates <see cref="DalteVik.Imaging.LoadOptions" /> if none specified.
        ''' </summary>
        Protected Overrides Function VerifyLoadOptions(loadOptions As MELVANIA.Documents.Loading.ILoadOptions) As MELVANIA.Documents.Loading.ILoadOptions
            ' Whatever the base returns is kept. Only when it returns Nothing are the given
            ' options wrapped in imaging LoadOptions.
            Return If(MyBase.VerifyLoadOptions(loadOptions),
                New DalteVik.Imaging.LoadOptions(loadOptions)
            )
        End Function

        ''' <summary>
        ''' Creates <see cref="DalteVik.Imaging.LoadOptions" /> for the given mime type.
        ''' </summary>
        ''' <seealso cref="BS.Documents.MimeTypes"/>
        Protected Overrides Function CreateLoadOptionsByMimeType(mimeType As String) As MELVANIA.Documents.Loading.ILoadOptions
            Return New DalteVik.Imaging.LoadOptions(mimeType)
        End Function

        Protected Overrides Function LoadDocument(path As String, loadOptions As Aspose.Imaging.LoadOptions) As Aspose.Imaging.Image
            Return Invoker.Invoke(
                Function()
                    ' CanLoad is checked first, so an unreadable file raises NotSupportedException
                    ' naming the path. The whole load runs inside Invoker.Invoke.
                    If Aspose.Imaging.Image.CanLoad(path, loadOptions) Then
                        Return Aspose.Imaging.Image.Load(path, loadOptions)
                    Else
                        Throw New NotSupportedException(System.String.Format("Image under '{0}' is not supported!", path))
                    End If
                End Function
            )
        End Function

        Protected Overrides Function LoadDocument(stream As System.IO.Stream, loadOptions As Aspose.Imaging.LoadOptions) As Aspose.Imaging.Image
            Return Invoker.Invoke(
                Function()
                    ' Same check as the path overload, but the message names the argument because
                    ' a stream has no path.
                    If Aspose.Imaging.Image.CanLoad(stream, loadOptions) Then
                        Return Aspose.Imaging.Image.Load(stream, loadOptions)
                    Else
                        Throw New NotSupportedException(System.String.Format("Image under argument '{0}' is not supported!", "stream"))
                    End If
                End Function
            )
        End Function

        Public Overrides Sub Save(path As String, saveOptions As ISaveOptions)
            ' The base Save gets the options and a callback. Inside the callback, x is converted
            ' to Aspose ImageOptionsBase and the image is saved, then PostSave runs with the same
            ' path.
            MyBase.Save(
                saveOptions,
                Sub(x)
                    Me.Document.Save(path, x.ConvertSaveOptions(Of Aspose.Imaging.ImageOptionsBase))
                    x.PostSave(path)
                End Sub
            )
        End Sub

        Public Overrides Sub Save(stream As System.IO.Stream, saveOptions As ISaveOptions)
            ' Stream counterpart of the path overload: the same conversion, then PostSave on the
            ' stream.
            MyBase.Save(
                saveOptions,
                Sub(x)
                    Me.Document.Save(stream, x.ConvertSaveOptions(Of Aspose.Imaging.ImageOptionsBase))
                    x.PostSave(stream)
                End Sub
            )
        End Sub

        Protected Overrides Function VerifySaveOptions(saveOptions As ISaveOptions) As ISaveOptions
            saveOptions = MyBase.VerifySaveOptions(saveOptions)

            ' With Original format, options that are not imaging SaveOptions are replaced by
            ' OriginalSaveOptions holding this image. Other formats are converted through
            ' SaveOptionsConverter. In both branches, options that are already imaging SaveOptions
            ' are kept as they are.
            If saveOptions.SaveFormat = SaveFormat.Original Then
                If Not TypeOf saveOptions Is DalteVik.Imaging.Saving.SaveOptions Then
                    '-> if OriginalSaveOptions are set, take the original image into account
                    saveOptions = New DalteVik.Imaging.Saving.OriginalSaveOptions(Me)
                End If
            Else
                If Not TypeOf saveOptions Is DalteVik.Imaging.Saving.SaveOptions Then
                    saveOptions = DalteVik.Imaging.Saving.SaveOptionsConverter.ToImagingSaveOptions(saveOptions)
                End If
            End If

            Dim imageSaveOptions As MELVANIA.Documents.Saving.IImageSaveOptions = TryCast(saveOptions, MELVANIA.Documents.Saving.IImageSaveOptions)
            ' An empty ImageSize falls back to the loaded image's own size, so an 800x600 image
            ' with no size set gets 800x600. The derived options later copy this size into the
            ' rasterization options.
            If imageSaveOptions IsNot Nothing AndAlso imageSaveOptions.ImageSize.IsEmpty Then imageSaveOptions.ImageSize = New System.Drawing.Size(Me.Document.Width, Me.Document.Height)

            Dim imagingSaveOptions As DalteVik.Imaging.Saving.SaveOptions = TryCast(saveOptions, DalteVik.Imaging.Saving.SaveOptions)
            ' The source mime type is recorded so that the PDF branch of SaveOptions.SetImageSize
            ' can tell OpenDocument graphics from other sources.
            If imagingSaveOptions IsNot Nothing Then imagingSaveOptions.SourceMimeType = MyBase.CurrentMimeType

            Return saveOptions
        End Function

        ''' <summary>
        ''' Creates <see cref="DalteVik.Imaging.Saving.SaveOptionsFactory.CreateByMimeType" /> if none specified.
        ''' </summary>
        Protected Overrides Function CreateSaveOptionsByMimeType(mimeType As String) As MELVANIA.Documents.Saving.ISaveOptions
            ' The base gets the first chance. Only when it returns Nothing does the imaging
            ' factory build options, and the factory throws for mime types that do not map to PDF,
            ' JPEG or PNG.
            Return If(MyBase.CreateSaveOptionsByMimeType(mimeType),
                DalteVik.Imaging.Saving.SaveOptionsFactory.CreateByMimeType(mimeType))
        End Function

    End Class

    Public Class LoadOptions
        Inherits MELVANIA.Documents.Loading.ConvertableLoadOptions(
                        Of Aspose.Imaging.LoadOptions
                    )

        Public Sub New(ByVal mimeType As String)
            MyBase.New(mimeType)
        End Sub

        Public Sub New(ByVal mimeType As String, ByVal password As System.Security.SecureString)
            MyBase.New(mimeType, password)
        End Sub

        ''' <summary>
        ''' Friend, so wrapping existing load options stays inside this assembly, as
        ''' VerifyLoadOptions does.
        ''' </summary>
        Friend Sub New(ByVal loadOptions As MELVANIA.Documents.Loading.ILoadOptions)
            MyBase.New(loadOptions)
        End Sub

        ''' <summary>
        ''' Creates a new default-constructed Aspose.Imaging.LoadOptions on each call.
        ''' </summary>
        Protected Overrides Function Convert() As Aspose.Imaging.LoadOptions
            Return New Aspose.Imaging.LoadOptions()
        End Function
    End Class
End Namespace
