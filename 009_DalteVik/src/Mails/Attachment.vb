' Wraps an Aspose.Email attachment behind the IAttachment interface, exposing its name, mime type
' and content stream and saving it to a path or a stream. Every constructor ends in the Friend
' constructor, which stores the Aspose object in AttachmentObject; all properties read that field.
' If that constructor is handed Nothing the field stays Nothing, and then Name returns an empty
' string and Stream returns Nothing. Name and MimeType each choose among several header fields in
' a fixed priority. Dispose releases the wrapped object once.
Imports System.IO
Imports System.Text

Namespace Mails
    Public Class Attachment : Implements IDisposable, MELVANIA.Documents.IAttachment
        ''' <summary>
        ''' To detect redundant calls
        ''' </summary>
        Private disposedValue As Boolean

        ''' <summary>
        ''' ATTENTION! Not 'Not Found' in Aspose Documentation about Disposing of Attachments! [20170504]
        ''' </summary>
        Friend AttachmentObject As Aspose.Email.Attachment

#Region "Constructors / Desstructors"
        ''' <summary>
        ''' On an explicit Dispose call the wrapped Aspose attachment is disposed. In every case the
        ''' reference is dropped, and later calls do nothing because disposedValue is then True.
        ''' </summary>
        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing AndAlso Me.AttachmentObject IsNot Nothing Then
                    Me.AttachmentObject.Dispose()
                End If
                Me.AttachmentObject = Nothing
            End If
            Me.disposedValue = True
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            Me.Dispose(True)
            System.GC.SuppressFinalize(Me)
        End Sub

        Sub New(content As System.IO.Stream, name As String)
            Me.New(New Aspose.Email.Attachment(content, name))
        End Sub
        Sub New(filePath As String)
            Me.New(New Aspose.Email.Attachment(filePath))
        End Sub
        Sub New(filePath As String, name As String)
            ' The Aspose object is built from the file first and its Name is then overwritten, so
            ' the given name replaces the one taken from the path.
            Me.New(New Aspose.Email.Attachment(filePath) With {.Name = name})
        End Sub
        Sub New(content As System.IO.Stream, name As String, mimeType As String)
            Me.New(New Aspose.Email.Attachment(content, name, mimeType))
        End Sub
        ''' <summary>
        ''' Builds a fresh Aspose attachment from any IAttachment's stream, name and mime type,
        ''' which lets AttachmentCollection accept other implementations.
        ''' </summary>
        Public Sub New(attachment As MELVANIA.Documents.IAttachment)
            Me.New(attachment.Stream, attachment.Name, attachment.MimeType)
        End Sub

        ''' <summary>
        ''' Passing Nothing leaves AttachmentObject unset. Every member below checks for that except
        ''' Save.
        ''' </summary>
        Friend Sub New(attachment As Aspose.Email.Attachment)
            If attachment IsNot Nothing Then
                Me.AttachmentObject = attachment
            End If
        End Sub
#End Region

        Public Overrides Function ToString() As String
            Return Me.Name
        End Function

        Public ReadOnly Property Name As String Implements MELVANIA.Documents.IAttachment.Name
            Get
                ' The Content-Disposition file name wins over the attachment's own Name, and blank
                ' or whitespace values are skipped. When both are missing the result stays
                ' Nothing, and NameWorkaround turns that into an empty string.
                Dim result As String = Nothing
                If Me.AttachmentObject IsNot Nothing Then
                    If Me.AttachmentObject.ContentDisposition IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(Me.AttachmentObject.ContentDisposition.FileName) Then ' Priority One
                        result = Me.AttachmentObject.ContentDisposition.FileName
                    End If

                    If String.IsNullOrEmpty(result) AndAlso Not String.IsNullOrWhiteSpace(Me.AttachmentObject.Name) Then ' Priority Two
                        result = Me.AttachmentObject.Name
                    End If
                End If

                Return Me.NameWorkaround(result)
            End Get
        End Property
        Public ReadOnly Property MimeType As String Implements MELVANIA.Documents.IAttachment.MimeType
            Get
                Dim result As String = Nothing
                If Me.AttachmentObject IsNot Nothing AndAlso Me.AttachmentObject.ContentType IsNot Nothing Then
                    ' The value comes from the Content-Type media type and stays Nothing if either
                    ' object is missing.
                    result = Me.AttachmentObject.ContentType.MediaType
                End If
                ' When the mapping table treats the header value as a default, a type is guessed
                ' from GetContentFileName. A blank or Nothing guess keeps the header value.
                If MELVANIA.Documents.Mapping.FileTypes.MimeTypes.IsDefault(result) Then
                    Dim guessedMimeType As String = MELVANIA.Documents.Mapping.FileTypes.Types.GetMimeTypeByFileName(Me.GetContentFileName, False)
                    If Not String.IsNullOrWhiteSpace(guessedMimeType) Then result = guessedMimeType
                End If
                Return result
            End Get
        End Property
        Public ReadOnly Property Stream As IO.Stream Implements MELVANIA.Documents.IAttachment.Stream
            Get
                If Me.AttachmentObject IsNot Nothing Then
                    Return Me.AttachmentObject.ContentStream
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Chooses the file name for mime guessing in a different order than Name: the Content-Type
        ''' name parameter first, then the Content-Disposition file name, and only then Name, which
        ''' may itself be an empty string.
        ''' </summary>
        Private Function GetContentFileName() As String
            If Me.AttachmentObject IsNot Nothing Then
                If Me.AttachmentObject.ContentType IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(Me.AttachmentObject.ContentType.Name) Then
                    Return Me.AttachmentObject.ContentType.Name
                ElseIf Me.AttachmentObject.ContentDisposition IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(Me.AttachmentObject.ContentDisposition.FileName) Then
                    Return Me.AttachmentObject.ContentDisposition.FileName
                End If
            End If
            Return Me.Name
        End Function

        Public Sub Save(path As String)
            ' System and application exceptions propagate unchanged; every other exception type is
            ' wrapped in AsposeException.
            Try
                Me.AttachmentObject.Save(path)
            Catch ex As System.SystemException
                Throw
            Catch ex As System.ApplicationException
                Throw
            Catch ex As Exception
                Throw New Exceptions.AsposeException(ex)
            End Try
        End Sub
        Public Sub Save(stream As System.IO.Stream)
            Try
                Me.AttachmentObject.Save(stream)
            Catch ex As System.SystemException
                Throw
            Catch ex As System.ApplicationException
                Throw
            Catch ex As Exception
                Throw New Exceptions.AsposeException(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Merges a base letter followed by the separate ¨ sign into the single umlaut, so
        ''' "Bu¨ro.pdf" becomes "Büro.pdf". Only a, o and u are handled, in both cases. A Nothing
        ''' input gives an empty StringBuilder and therefore an empty string.
        ''' </summary>
        Private Function NameWorkaround(input As String) As String
            Dim sc As New System.Text.StringBuilder(input)
            sc.Replace("a¨", "ä")
            sc.Replace("o¨", "ö")
            sc.Replace("u¨", "ü")
            sc.Replace("A¨", "Ä")
            sc.Replace("O¨", "Ö")
            sc.Replace("U¨", "Ü")
            Return sc.ToString
        End Function
    End Class
End Namespace
