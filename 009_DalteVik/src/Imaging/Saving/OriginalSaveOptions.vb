' Marks a save in the image's original format and keeps the Image it was made for. It cannot be
' turned into Aspose options, because ConvertSaveOptions always throws NotSupportedException.
Namespace Imaging.Saving
    Public Class OriginalSaveOptions
        Inherits SaveOptions

        Public Sub New(ByVal image As Image)
            MyBase.New(MELVANIA.Documents.Saving.SaveFormat.Original)

            _Image = image
        End Sub

        Private _Image As Image
        Public ReadOnly Property Image() As Image
            Get
                Return _Image
            End Get
        End Property

        Protected Overrides Function ConvertSaveOptions() As Object
            Throw New System.NotSupportedException()
        End Function
    End Class
End Namespace
