Imports System
Imports System.Collections.Generic
Imports System.Drawing.Imaging
Imports System.IO

Imports MELVANIA.Core.Base

Namespace Pdf
    Partial Public Class Generator
        <TALDENOThreadSafe("JDO")>
        Private Shared _extensionMapping As Dictionary(Of String, ImageFormat)

        ''' <summary>
        ''' Runs once before the first use of Generator. The PDF license is set before any document
        ''' is created.
        ''' </summary>
        Shared Sub New()

            ' Keys are lower case with a leading dot, matching the result of Path.GetExtension
            ' after ToLowerInvariant.
            _extensionMapping = New Dictionary(Of String, ImageFormat)()
            License.SetLicense(License.LicenseType.PDF)

            _extensionMapping.Add(".bmp", ImageFormat.Bmp)
            _extensionMapping.Add(".emf", ImageFormat.Emf)
            _extensionMapping.Add(".exif", ImageFormat.Exif)
            _extensionMapping.Add(".gif", ImageFormat.Gif)
            _extensionMapping.Add(".icon", ImageFormat.Icon)
            _extensionMapping.Add(".jpg", ImageFormat.Jpeg)
            _extensionMapping.Add(".jpeg", ImageFormat.Jpeg)
            _extensionMapping.Add(".png", ImageFormat.Png)
            _extensionMapping.Add(".tiff", ImageFormat.Tiff)
            _extensionMapping.Add(".tif", ImageFormat.Tiff)
            _extensionMapping.Add(".wmf", ImageFormat.Wmf)

        End Sub

        Public Sub New()
            Me.Document = pdf.Document.CreateDocument
        End Sub

        Public Sub AddImage(ByVal imageFile As String, Optional ByVal imageTitle As String = "")
            ' Lowering the case lets "photo.JPG" match ".jpg".
            Dim extension As String = Path.GetExtension(imageFile).ToLowerInvariant()
            ' A name such as "scan" has the extension "", which is rejected here.
            If String.IsNullOrEmpty(extension) Then
                Throw New NotSupportedException("File names without valid extension are note supported")
            End If
            Dim imageType As ImageFormat
            If _extensionMapping.ContainsKey(extension) Then
                imageType = _extensionMapping(extension)
            Else
                Throw New NotSupportedException($"Extension '{extension}' is not supported")
            End If

            ' Unmapped extensions are rejected before the document is touched.
            Me.AddImage(imageFile, imageType, imageTitle)
        End Sub

        Public Sub AddImage(ByVal imageFile As String, ByVal imageType As ImageFormat, Optional ByVal imageTitle As String = "")
            Me.Document.AddImage(imageFile)
        End Sub

        Public Sub AddImage(ByVal imageStream As Stream, ByVal imageType As ImageFormat, Optional ByVal imageTitle As String = "")
            Me.Document.AddImage(imageStream)
        End Sub

        ''' <summary>
        ''' Trim keeps only the first page. With 4 pages, pages 4, 3 and 2 are deleted in that
        ''' order.
        ''' </summary>
        Public Sub Save(ByVal file As String, ByVal trim As Boolean)
            If trim AndAlso Me.Document.Pages.Count > 1 Then
                ' Counting down keeps the one-based indices of the pages still to be deleted
                ' valid.
                For i As Integer = Me.Document.Pages.Count To 2 Step -1

                    Me.Document.GetInternalAsposeDocument().Pages.Delete(i)
                Next
            End If
            Me.Document.Save(file)
        End Sub

        Public Sub Save(ByVal stream As Stream, ByVal trim As Boolean)
            If trim AndAlso Me.Document.Pages.Count > 1 Then
                For i As Integer = Me.Document.Pages.Count To 2 Step -1
                    Me.Document.GetInternalAsposeDocument().Pages.Delete(i)
                Next
            End If
            Me.Document.Save(stream)
        End Sub

        ''' <summary>
        ''' Removes blank pages but never page 1, so the saved document always keeps its first page
        ''' even when that page is blank.
        ''' </summary>
        Public Sub Save(ByVal stream As Stream)
            If Me.Document.Pages.Count > 1 Then

                Dim document As Aspose.Pdf.Document = Me.Document.GetInternalAsposeDocument()

                ' Walking from the last page down means a deletion never shifts pages not yet
                ' checked.
                For i As Integer = Me.Document.Pages.Count To 2 Step -1
                    If pdf.Document.IsBlankPage(document.Pages(i)) Then
                        document.Pages.Delete(i)
                    End If

                Next
            End If
            Me.Document.Save(stream)
        End Sub

    End Class
End Namespace
