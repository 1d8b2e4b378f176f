' Wraps an Aspose XImage taken from PDF resources. Property reads go straight to the image, while
' Equals, Save and GetNameInCollection run through Invoker.Invoke. When no image is held, the
' property reads fall back to False, 0 or Nothing.
Imports MELVANIA.Threading

Namespace Pdf

    Public Class ResourceImage
        Implements IEquatable(Of ResourceImage)

        ''' <summary>
        ''' Friend, so code in this assembly can reach the Aspose image directly.
        ''' </summary>
        Friend AsposeImage As Aspose.Pdf.XImage

        Friend Sub New(ByVal image As Aspose.Pdf.XImage)
            AsposeImage = image
        End Sub


        ''' <summary>
        ''' Two wrappers are equal when Aspose reports the same underlying image, not only when they
        ''' are the same wrapper instance.
        ''' </summary>
        Public Overloads Function Equals(ByVal other As ResourceImage) As Boolean Implements IEquatable(Of ResourceImage).Equals
            Return Invoker.Invoke(Function() AsposeImage?.IsTheSameObject(other?.AsposeImage)).Value
        End Function

        Public ReadOnly Property ContainsTransparency As Boolean
            Get
                Return AsposeImage?.ContainsTransparency
            End Get
        End Property

        Public ReadOnly Property Grayscaled As Drawing.Image
            Get
                Return AsposeImage?.Grayscaled
            End Get
        End Property

        Public ReadOnly Property Width As Integer
            Get
                Return AsposeImage?.Width
            End Get
        End Property

        Public ReadOnly Property Height As Integer
            Get
                Return AsposeImage?.Height
            End Get
        End Property

        Public Property Name As String
            Get
                Return AsposeImage?.Name
            End Get
            Set(value As String)
                ' Setting a name without an image is silently ignored.
                If Not AsposeImage Is Nothing Then
                    AsposeImage.Name = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Each overload passes its format and resolution unchanged to the matching Aspose Save.
        ''' </summary>
        Public Sub Save(stream As IO.Stream)
            Invoker.Invoke(Sub() AsposeImage.Save(stream))
        End Sub

        Public Sub Save(stream As IO.Stream, format As Drawing.Imaging.ImageFormat)
            Invoker.Invoke(Sub() AsposeImage.Save(stream, format))
        End Sub

        Public Sub Save(stream As IO.Stream, resolution As Integer)
            Invoker.Invoke(Sub() AsposeImage.Save(stream, resolution))
        End Sub

        Public Sub Save(stream As IO.Stream, format As Drawing.Imaging.ImageFormat, resolution As Integer)
            Invoker.Invoke(Sub() AsposeImage.Save(stream, format, resolution))
        End Sub

        Public Function GetNameInCollection() As String
            Return Invoker.Invoke(Function() AsposeImage?.GetNameInCollection())
        End Function

    End Class

End Namespace
