' Wraps an Aspose.Email linked resource behind ILinkedResource, exposing its content id, media
' type and content stream. IsCreatedByAspose marks wrappers built around an existing Aspose
' object; wrappers built from a stream or a path leave it False. Only the marked wrappers dispose
' the Aspose object on Dispose. After Dispose the getters return empty strings or Nothing, because
' the reference has been dropped.
Namespace Mails
    Public Class LinkedResource : Implements System.IDisposable, MELVANIA.Documents.Mails.ILinkedResource
        ''' <summary>
        ''' To detect redundant calls
        ''' </summary>
        Private disposedValue As Boolean

        ''' <summary>
        ''' ATTENTION! Not 'Not Found' in Aspose Documentation about Disposing of Attachments! (derives from Attachment-Class)! [20170504]
        ''' </summary>
        Friend LinkedResourceObject As Aspose.Email.LinkedResource

        ''' <summary>
        ''' 2022-07-31 msg to Aspose.Email: What`s mean of ambiguous Aspose.Email.LinkedResource-Constructor-Scope?
        ''' https://forum.aspose.com/t/linkedresource-created-from-stream-throws-system-argumentexception/258760
        ''' </summary>
        Private ReadOnly IsCreatedByAspose As Boolean

#Region "Constructors / Desstructors"
        ''' <summary>
        ''' An explicit Dispose disposes the Aspose object only for wrappers built around an
        ''' existing one; resources created from a stream or path are just dereferenced. Repeat
        ''' calls do nothing.
        ''' </summary>
        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing AndAlso Me.IsCreatedByAspose Then
                    Me.LinkedResourceObject.Dispose()
                End If
                Me.LinkedResourceObject = Nothing
            End If
            Me.disposedValue = True
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            Me.Dispose(True)
        End Sub

        Sub New(stream As System.IO.Stream, mediaType As String)
            Me.LinkedResourceObject = New Aspose.Email.LinkedResource(stream, mediaType)
        End Sub
        Sub New(path As String, mediaType As String)
            Me.LinkedResourceObject = New Aspose.Email.LinkedResource(path, mediaType)
        End Sub

        ''' <summary>
        ''' This constructor is used for resources that already belong to an Aspose collection, such
        ''' as those LinkedResourceCollection reads from an alternate view.
        ''' </summary>
        Friend Sub New(linkedResource As Aspose.Email.LinkedResource)
            Me.IsCreatedByAspose = True
            Me.LinkedResourceObject = linkedResource
        End Sub
#End Region

        Public ReadOnly Property ContentId As String Implements MELVANIA.Documents.Mails.ILinkedResource.ContentId
            Get
                If Me.LinkedResourceObject IsNot Nothing Then
                    Return Me.LinkedResourceObject.ContentId
                Else
                    Return String.Empty
                End If
            End Get
        End Property
        Public ReadOnly Property MimeType As String Implements MELVANIA.Documents.Mails.ILinkedResource.MimeType
            Get
                If Me.LinkedResourceObject IsNot Nothing AndAlso Me.LinkedResourceObject.ContentType IsNot Nothing Then
                    Return Me.LinkedResourceObject.ContentType.MediaType
                Else
                    Return String.Empty
                End If
            End Get
        End Property
        Public ReadOnly Property ContentStream As System.IO.MemoryStream
            Get
                If Me.LinkedResourceObject IsNot Nothing Then
                    ' CType throws InvalidCastException if the underlying content stream is not a
                    ' MemoryStream; MapStream returns the same stream uncast.
                    Return CType(Me.LinkedResourceObject.ContentStream, IO.MemoryStream)
                Else
                    Return Nothing
                End If
            End Get
        End Property
        Private ReadOnly Property MapStream As System.IO.Stream Implements MELVANIA.IO.IStreamProvider.Stream
            Get
                ' The null-conditional gives Nothing once the resource has been disposed.
                Return Me.LinkedResourceObject?.ContentStream
            End Get
        End Property

    End Class
End Namespace
