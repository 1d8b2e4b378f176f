' Adds an immutable name and value type to Extension, which receives the value and description;
' the short constructor uses an empty description.
Namespace Pdf.Xmp.PdfA
Public Class ExtensionField
    Inherits Extension
    Implements IExtensionField

    Public Sub New(name As String, value As String, valueType As ValueType)

        Me.New(name, value, valueType, String.Empty)

    End Sub

    Public Sub New(name As String, value As String, valueType As ValueType, description As String)

        MyBase.New(value, description)

        ' IMetadataDictionary's Add uses Name as the key and Get looks up "prefix:name", so Name
        ' must carry the prefix to be found.
        Me._Name = name
        Me._ValueType = valueType

    End Sub

    Private _Name As String
    ''' <summary>
    '''     Gets the Name of this field.
    ''' </summary>
    ReadOnly Property Name As String Implements IExtensionField.Name
        Get
            Return Me._Name
        End Get
    End Property

    Private _ValueType As ValueType
    ''' <summary>
    '''     Gets the ValueType of this field.
    ''' </summary>
    ReadOnly Property ValueType As ValueType Implements IExtensionField.ValueType
        Get
            Return Me._ValueType
        End Get
    End Property

End Class
End Namespace
