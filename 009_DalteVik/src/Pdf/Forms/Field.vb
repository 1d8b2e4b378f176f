Imports MELVANIA.Documents.Pdf
Imports MELVANIA.Documents.Pdf.Forms

Namespace Pdf.Forms

    ''' <summary>
    ''' A field of an AcroForm: the widget annotation that carries the field's name and value.
    ''' </summary>
    Public Class Field
        Inherits Annotations.WidgetAnnotation(Of Aspose.Pdf.Forms.Field)
        Implements IField

        Friend Sub New(field As Aspose.Pdf.Forms.Field, page As IPage)
            MyBase.New(field, page)
        End Sub

        ''' <summary>The toolkit field this wrapper reads and writes.</summary>
        Friend ReadOnly Property FieldAdapter As Aspose.Pdf.Forms.Field
            Get
                Return GenericAdapter
            End Get
        End Property

        Public ReadOnly Property FullName As String Implements IField.FullName
            Get
                Return FieldAdapter.FullName
            End Get
        End Property

        Public Property PartialName As String Implements IField.PartialName
            Get
                Return FieldAdapter.PartialName
            End Get
            Set(value As String)
                FieldAdapter.PartialName = value
            End Set
        End Property

        Public Property Value As String
            Get
                Return FieldAdapter.Value
            End Get
            Set(value As String)
                FieldAdapter.Value = value
            End Set
        End Property

    End Class

    ''' <summary>Wraps the toolkit fields of a form.</summary>
    Friend NotInheritable Class FieldFactory

        Private Sub New()
        End Sub

        Friend Shared Function Create(field As Aspose.Pdf.Forms.Field, page As IPage) As Field
            Return New Field(MELVANIA.ArgumentValidation.ThrowIfNull(field, NameOf(field)), page)
        End Function

    End Class

    ''' <summary>No field of the form has the given full name.</summary>
    Public Class FieldNotFoundException
        Inherits ArgumentException

        Public Sub New(fieldName As String)
            MyBase.New($"The form has no field named '{fieldName}'.", NameOf(fieldName))
            Me.FieldName = fieldName
        End Sub

        Public ReadOnly Property FieldName As String
    End Class

    ''' <summary>The named field is not of the type the call needs.</summary>
    Public Class InvalidFieldTypeException
        Inherits InvalidOperationException

        Public Sub New(fieldName As String, actualType As Type, expectedType As Type)
            MyBase.New($"The field '{fieldName}' is a {actualType?.Name}, not a {expectedType?.Name}.")
            Me.FieldName = fieldName
            Me.ActualType = actualType
            Me.ExpectedType = expectedType
        End Sub

        Public ReadOnly Property FieldName As String
        Public ReadOnly Property ActualType As Type
        Public ReadOnly Property ExpectedType As Type
    End Class

End Namespace
