' Splits an XMP name of the form prefix:name into its full key, prefix and local name. The parts
' come from a full key string, from separate parts, or from an Aspose name entry, and are fixed at
' construction.
Imports MELVANIA.Documents.Pdf.Xmp.IXmpNameExtensions
Imports MELVANIA.StringExtensions.SubstringExtensions
Namespace Pdf.Xmp
    <DebuggerDisplay("Key={Key}")>
    Public Class XmpKey
        Private _Key, _Prefix, _Name As String
        Friend Sub New(key As String)
            ' A null or empty key leaves all three parts Nothing.
            If Not String.IsNullOrEmpty(key) Then
                Me._Key = key
                Dim xmpNameContainer As New MELVANIA.Documents.Pdf.Xmp.XmpValue(key, Nothing)
                Dim keyPrefix As String = Nothing
                ' The name is the remainder after the prefix and its colon: for 'dc:title' with
                ' prefix 'dc', the substring starts at 2 + 1 = 3, giving 'title'. Without a
                ' prefix, the whole key is the name.
                If xmpNameContainer.TryGetPrefix(keyPrefix) Then
                    Me._Prefix = keyPrefix
                    Me._Name = key.SubstringOrDefault(keyPrefix.Length + 1)
                Else
                    Me._Name = key
                End If
            End If
        End Sub
        Friend Sub New(prefix As String, name As String)
            Me._Key = prefix & ":" & name
            Me._Prefix = prefix
            Me._Name = name
        End Sub
        Friend Sub New(xmpValue As KeyValuePair(Of String, Aspose.Pdf.XmpValue))
            Me._Prefix = MELVANIA.Documents.Pdf.Xmp.XmpValue.GetPrefix(xmpValue.Key)
            ' A non-string value leaves Key and Name Nothing; only the prefix, taken from the
            ' pair's key, is set.
            If xmpValue.Value.IsString() Then
                Me._Name = xmpValue.Value?.ToStringValue
                Me._Key = Me.Prefix & ":" & Me.Name
            End If
        End Sub
        Public ReadOnly Property Key As String
            Get
                Return Me._Key
            End Get
        End Property
        Public ReadOnly Property Prefix As String
            Get
                Return Me._Prefix
            End Get
        End Property
        Public ReadOnly Property Name As String
            Get
                Return Me._Name
            End Get
        End Property
    End Class
End Namespace
