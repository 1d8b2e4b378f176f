' Adds a name and a value type to the base extension wrapper. A typed reference to the same Aspose
' field object that the base class holds is kept alongside it. Every constructor leads to the one
' taking an Aspose field, so any other input is first turned into a new Aspose field.
Imports Aspose.Pdf
Imports MELVANIA.Documents.Pdf.Xmp.PdfA
Namespace Pdf.Xmp.PdfA
    <DebuggerDisplay("Name={Name}, Value={Value}")>
    Public Class ExtensionField
        Inherits Extension
        Implements IExtensionField
        Friend ReadOnly AsposeExtensionField As XmpPdfAExtensionField
        Friend Sub New(extensionField As XmpPdfAExtensionField)
            MyBase.New(extensionField)
            Me.AsposeExtensionField = extensionField
        End Sub
        Friend Sub New(extensionField As IExtensionField)
            ' Copies the interface's name, value, value type name and description into a fresh
            ' Aspose field, so this wrapper gets its own Aspose object rather than the source's.
            Me.New(New XmpPdfAExtensionField(CType(extensionField, MELVANIA.Documents.Pdf.Xmp.IXmpName).Name, CType(extensionField, IExtension).Value, extensionField.ValueType.Name, CType(extensionField, IExtension).Description))
        End Sub
        Public Sub New(name As String, value As String, valueType As String, description As String)
            Me.New(New XmpPdfAExtensionField(name, value, valueType, description))
        End Sub
        Public Sub New(name As String, value As String, valueType As ValueType, description As String)
            ' Only the value type's name reaches Aspose; the typed overload is otherwise identical
            ' to the string one.
            Me.New(New XmpPdfAExtensionField(name, value, valueType.Name, description))
        End Sub
        Public ReadOnly Property Name As String Implements IExtensionField.Name
            Get
                Return Me.AsposeExtensionField.Name
            End Get
        End Property
        Public ReadOnly Property ValueType As ValueType Implements IExtensionField.ValueType
            Get
                ' The Aspose field keeps the type only as its name, so the ValueType is looked up
                ' by that name on each read rather than stored.
                Return MELVANIA.Enumeration.GetByName(Of ValueType)(Me.AsposeExtensionField.ValueType)
            End Get
        End Property
    End Class
End Namespace
