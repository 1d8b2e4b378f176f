' Pairs an XmpKey with an untyped value; the interface's Name is the full key string, or Nothing
' when there is no key.
Imports MELVANIA.Documents.Pdf.Xmp
Namespace Pdf.Xmp
    <DebuggerDisplay("Name={Name}, Value={Value}")>
    Public Class XmpValue
        Implements MELVANIA.Documents.Pdf.Xmp.IXmpValue
        Private _Key As XmpKey
        Private _Value As Object
        Friend Sub New(key As XmpKey, value As Object)
            Me._Key = key
            Me._Value = value
        End Sub
        Public ReadOnly Property Key As XmpKey
            Get
                Return Me._Key
            End Get
        End Property
        ''' <summary>
        ''' Implemented privately, so Name is reachable only through IXmpName.
        ''' </summary>
        Private ReadOnly Property Name As String Implements MELVANIA.Documents.Pdf.Xmp.IXmpName.Name
            Get
                Return Me.Key?.Key
            End Get
        End Property
        Public ReadOnly Property Value As Object Implements MELVANIA.Documents.Pdf.Xmp.IXmpValue.Value
            Get
                Return Me._Value
            End Get
        End Property
    End Class
End Namespace
