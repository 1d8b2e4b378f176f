' Adds a Category, fixed at construction, to an ExtensionField; all other data passes straight to
' ExtensionField.
Namespace Pdf.Xmp.PdfA
Public Class ExtensionProperty
    Inherits ExtensionField
    Implements IExtensionProperty

    Public Sub New(name As String, value As String, valueType As ValueType, category As ExtensionCategory, description As String)

        MyBase.New(name, value, valueType, description)

        Me._Category = category

    End Sub

    Private _Category As ExtensionCategory
    ReadOnly Property Category As ExtensionCategory Implements IExtensionProperty.Category
        Get
            Return Me._Category
        End Get
    End Property

End Class
End Namespace
