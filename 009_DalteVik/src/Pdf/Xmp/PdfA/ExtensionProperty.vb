' Extends the field wrapper with a category and converts between this library's category and
' Aspose's when writing and reading. Each constructor builds or receives an Aspose property object
' and passes it up the constructor chain. There the same object is stored as the property, field
' and base object reference. Because of this, a change made through any of the three views is
' visible in the others.
Imports Aspose.Pdf
Imports MELVANIA.Documents.Pdf.Xmp.PdfA
Namespace Pdf.Xmp.PdfA
    <DebuggerDisplay("Name={Name}, Value={Value}")>
    Public Class ExtensionProperty
        Inherits ExtensionField
        Implements IExtensionProperty
        Friend ReadOnly AsposeExtensionProperty As XmpPdfAExtensionProperty
        Friend Sub New(extensionProperty As XmpPdfAExtensionProperty)
            MyBase.New(extensionProperty)
            Me.AsposeExtensionProperty = extensionProperty
        End Sub
        Friend Sub New(extensionProperty As IExtensionProperty)
            ' Rebuilds a fresh Aspose property from another IExtensionProperty's name, value,
            ' value type name, converted category and description. The casts pick the interface
            ' members explicitly, since the same member names also exist on the interfaces' other
            ' levels.
            Me.New(New XmpPdfAExtensionProperty(CType(extensionProperty, MELVANIA.Documents.Pdf.Xmp.IXmpName).Name, CType(extensionProperty, IExtension).Value, CType(extensionProperty, IExtensionField).ValueType.Name, ExtensionCategoryExtensions.ToAsposeExtensionCategory(extensionProperty.Category), CType(extensionProperty, IExtension).Description))
        End Sub
        <Obsolete("2022-08-15 jdo: Use Constructor with category type BS.Documents.Pdf.Xmp.PdfA.ExtensionCategory instead!")>
        Public Sub New(name As String, value As String, valueType As String, category As ExtensionCategory, description As String)
            ' Both this obsolete overload and the next one convert the category through
            ' ToAsposeExtensionCategory, so they produce the same kind of Aspose property.
            Me.New(New XmpPdfAExtensionProperty(name, value, valueType, ExtensionCategoryExtensions.ToAsposeExtensionCategory(category), description))
        End Sub
        Public Sub New(name As String, value As String, valueType As String, category As MELVANIA.Documents.Pdf.Xmp.PdfA.ExtensionCategory, description As String)
            Me.New(New XmpPdfAExtensionProperty(name, value, valueType, ExtensionCategoryExtensions.ToAsposeExtensionCategory(category), description))
        End Sub
        Public Sub New(name As String, value As String, valueType As MELVANIA.Documents.Pdf.Xmp.PdfA.ValueType, category As MELVANIA.Documents.Pdf.Xmp.PdfA.ExtensionCategory, description As String)
            Me.New(New XmpPdfAExtensionProperty(name, value, valueType.Name, ExtensionCategoryExtensions.ToAsposeExtensionCategory(category), description))
        End Sub
        Public ReadOnly Property Category As ExtensionCategory
            Get
                ' The public Category uses the obsolete conversion, while the interface's Category
                ' below uses the current one; both read the same Aspose category value.
                Return (Me.AsposeExtensionProperty?.Category.FromAsposeExtensionCategoryObsolete()).Value
            End Get
        End Property
        Private ReadOnly Property IExtensionProperty_Category As MELVANIA.Documents.Pdf.Xmp.PdfA.ExtensionCategory Implements IExtensionProperty.Category
            Get
                Return Me.AsposeExtensionProperty?.Category.FromAsposeExtensionCategory()
            End Get
        End Property
    End Class
End Namespace
