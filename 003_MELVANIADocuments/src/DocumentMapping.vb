''' <summary>
''' Holds the <see cref="DocumentCreator"/> and the associated mime types.
''' </summary>
Public Class DocumentMapping
    Implements IDocumentMapping

    ''' <summary>
    ''' Protected so that subclasses can call the creator directly.
    ''' </summary>
    Protected ReadOnly DocumentCreator As DocumentCreator
    Private _SupportedMimeTypes As IEnumerable(Of String)


    ''' <summary>
    '''   Creates a new instance of <see cref="DocumentMapping"/>.
    ''' </summary>
    ''' <param name="supportedMimeTypes">The <see cref="T:System.String"/> with a single supported mime type.</param>
    ''' <param name="documentCreator">The <see cref="DocumentCreator"/> to create the <see cref="IDocument"/>.</param>
    Public Sub New(supportedMimeTypes As String, documentCreator As DocumentCreator)
        ' A single mime type is wrapped in a one-element array.
        Me.New({supportedMimeTypes}, documentCreator)
    End Sub

    ''' <summary>
    '''   Creates a new instance of <see cref="DocumentMapping"/>.
    ''' </summary>
    ''' <param name="supportedMimeTypes">The <see cref="T:System.Collections.Generic.IEnumerable`1">collection</see> containing the supported mime types.</param>
    ''' <param name="documentCreator">The <see cref="DocumentCreator"/> to create the <see cref="IDocument"/>.</param>
    Public Sub New(supportedMimeTypes As IEnumerable(Of String), documentCreator As DocumentCreator)
        ' The creator is required; the mime types are stored as given, without any check, and are
        ' not copied.
        Me.DocumentCreator = ArgumentValidation.ThrowIfNull(documentCreator, "documentCreator")
        Me._SupportedMimeTypes = supportedMimeTypes
    End Sub


    ''' <summary>
    '''   Gets the supported mime types.
    ''' </summary>
    ''' <value>The collection of supported mime types.</value>
    ''' <returns>The collection of supported mime types.</returns>
    Public ReadOnly Property SupportedMimeTypes As IEnumerable(Of String) Implements IDocumentMapping.SupportedMimeTypes
        Get
            ' Returns the stored sequence itself, so changes to the source collection show
            ' through.
            Return _SupportedMimeTypes
        End Get
    End Property

    ''' <summary>
    '''   Creates a new <see cref="IDocument"/> instance.
    ''' </summary>
    ''' <returns>The created <see cref="IDocument"/>.</returns>
    Public Function CreateDocument() As IDocument Implements IDocumentMapping.CreateDocument
        ' Each call invokes the creator again and returns whatever it produces.
        Return DocumentCreator.Invoke()
    End Function

End Class
