Imports System
Imports System.IO

Imports MELVANIA.Core.Base
Imports MELVANIA.Documents
Namespace Pdf

    ''' <summary>
    ''' Adds nothing to the base class except ICloneable.
    ''' </summary>
    <Obsolete("2022-09-14 jdo: Use BS.Documents.IAttachment when iterating though BS.Documents.Pdf.IDocument.Attachments " &
        "or DalteVik.Pdf.Document.Attachments. Use BS.Documents.Attachment for creating a new instance of an " &
        "BS.Documents.IAttachment-Object!")>
    Public Class Attachment
        Inherits MELVANIA.Documents.Attachment
        Implements ICloneable

        Public Sub New(ByVal source As Stream, ByVal name As String)
            MyBase.New(source, name)

        End Sub

        Public Sub New(ByVal source As Stream, ByVal name As String, ByVal mimeType As String)
            ' The base constructor takes the mime type before the name, the reverse of this
            ' signature.
            MyBase.New(source, mimeType, name)
        End Sub

        <Obsolete("2022-08-08 jdo: Use Copy() (BS.ICopyable(Of T)) instead!")>
        Public Function Clone() As Object Implements ICloneable.Clone
            ' Clone and Copy yield the same kind of copy.
            Return MyBase.Copy()
        End Function

    End Class

End Namespace
