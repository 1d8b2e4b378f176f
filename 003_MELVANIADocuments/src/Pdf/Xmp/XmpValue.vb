' Immutable XMP name/value pair whose name carries an optional prefix joined by a colon, as in
' "pdf:Producer"; GetPrefix splits such a name again.
Imports System.Diagnostics

Namespace Pdf.Xmp
    <DebuggerDisplay("Name={Name}, Value={Value}")>
    Public Class XmpValue
        Implements IXmpValue

        Public Const NameSeparator As String = ":"
        Private _Name As String
        Private _Value As Object

        Public Sub New(ByVal prefix As String, ByVal name As String, ByVal value As Object)
            ' An empty or Nothing prefix leaves the name bare, while prefix "pdf" and name
            ' "Producer" give "pdf:Producer". Unlike the two-argument form, this constructor does
            ' not check name.
            _Name = If(String.IsNullOrEmpty(prefix), name, prefix & NameSeparator & name)
            _Value = value
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            _Name = ArgumentValidation.ThrowIfNull(name, NameOf(name))
            _Value = value
        End Sub

        Public ReadOnly Property Name As String Implements IXmpValue.Name
            Get
                Return _Name
            End Get
        End Property

        Public ReadOnly Property Value As Object Implements IXmpValue.Value
            Get
                Return _Value
            End Get
        End Property

        Public Shared Function GetPrefix(name As String) As String
            Dim index = name.IndexOf(NameSeparator)

            ' A name with no colon, or with a colon at position 0 as in ":x", yields Nothing;
            ' "pdf:Producer" yields "pdf".
            If index = -1 OrElse index = 0 Then
                Return Nothing
            Else
                Return name.Substring(0, index)
            End If
        End Function
    End Class
End Namespace
