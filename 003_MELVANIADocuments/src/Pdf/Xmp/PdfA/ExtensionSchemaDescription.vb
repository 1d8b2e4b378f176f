Namespace Pdf.Xmp.PdfA
''' <summary>
''' Members are private, so they are readable only through IExtensionSchemaDescription.
''' </summary>
<DebuggerDisplay("Prefix={Prefix}, Namespace={Namespace}")>
Public Class ExtensionSchemaDescription
    Implements IExtensionSchemaDescription

    ''' <summary>
    ''' Description stays Nothing with this constructor.
    ''' </summary>
    Public Sub New(prefix As String, [namespace] As String)

        Me._Prefix = prefix
        Me._Namespace = [namespace]

    End Sub

    Public Sub New(prefix As String, [namespace] As String, description As String)

        ' This constructor reuses the two-argument constructor to set Prefix and Namespace, then
        ' adds only the description.
        Me.New(prefix, [namespace])
        Me._Description = description

    End Sub

    ''' <summary>
    ''' The properties have only getters, so no member of the class writes these backing fields
    ''' after construction.
    ''' </summary>
    Private _Prefix As String
    ''' <summary>
    ''' DebuggerDisplay still shows Prefix and Namespace, because debugger expressions can evaluate
    ''' private members.
    ''' </summary>
    Private ReadOnly Property Prefix As String Implements IExtensionSchemaDescription.Prefix
        Get
            Return Me._Prefix
        End Get
    End Property

    Private _Namespace As String
    ''' <summary>
    ''' Namespace needs brackets because it is a Visual Basic keyword, as does the constructor
    ''' parameter.
    ''' </summary>
    Private ReadOnly Property [Namespace] As String Implements IExtensionSchemaDescription.Namespace
        Get
            Return Me._Namespace
        End Get
    End Property

    Private _Description As String
    Private ReadOnly Property Description As String Implements IExtensionSchemaDescription.Description
        Get
            Return Me._Description
        End Get
    End Property

End Class
End Namespace
