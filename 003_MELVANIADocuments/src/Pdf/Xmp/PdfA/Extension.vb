Namespace Pdf.Xmp.PdfA
''' <summary>
''' Immutable after construction.
''' </summary>
Public Class Extension
    Implements IExtension

    ''' <summary>
    ''' Description stays Nothing with this constructor.
    ''' </summary>
    Public Sub New(value As String)

        Me._Value = value

    End Sub

    Public Sub New(value As String, description As String)

        ' Chaining to the one-argument constructor sets Value first, so a single place assigns it
        ' for both constructors.
        Me.New(value)
        Me._Description = description

    End Sub

    Private _Value As String
    ''' <summary>
    ''' Both properties only read the backing fields, returning whatever the constructor received,
    ''' including Nothing.
    ''' </summary>
    ReadOnly Property Value As String Implements IExtension.Value
        Get
            Return Me._Value
        End Get
    End Property

    Private _Description As String
    ReadOnly Property Description As String Implements IExtension.Description
        Get
            Return Me._Description
        End Get
    End Property

End Class
End Namespace
