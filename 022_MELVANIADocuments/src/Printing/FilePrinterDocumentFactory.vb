' Turns a MIME type, a file path or an IFile into an IDocument for the file-printer pipeline. Each
' entry point reduces its input to a MIME type and hands it to FilePrinterDocumentMappingFactory.
' That factory chooses a mapping, from either save options or a Converter, and the mapping creates
' the document. The plain Create methods return Nothing when no mapping exists. The Boolean
' overloads with a ByRef document return False and leave that argument unchanged.
Imports MELVANIA.Documents.Loading
Imports MELVANIA.Documents.Mapping.FileTypes
Imports MELVANIA.IO.Interfaces
Imports MELVANIA.Documents.Saving
Imports MELVANIA.Documents.Printing.Mapping.Document
Imports MELVANIA.Documents.Converting

Namespace Printing
    ''' <summary>
    ''' Provides methods for creating implementations of <see cref="T:MELVANIA.Documents.IDocument"/>
    ''' from <see cref="T:MELVANIA.Documents.Document"/>
    ''' </summary>
    Public NotInheritable Class FilePrinterDocumentFactory
        ''' <summary>
        ''' The private constructor prevents instances, so the class is used only through its Shared
        ''' members.
        ''' </summary>
        Private Sub New()
        End Sub
#Region "Create"
        Public Shared Function CreateDocumentByMimeType(ByVal mimeType As String, ByVal saveOptions As ISaveOptions) As IDocument
            Dim document As IDocument = Nothing
            Dim documentMapping As IDocumentMapping = Nothing
            ' The mapping is chosen from the MIME type and save options. When no mapping is found,
            ' document stays Nothing and is returned as is.
            If FilePrinterDocumentMappingFactory.TryCreateDocumentMappingByMimeType(mimeType, saveOptions, documentMapping) Then
                document = documentMapping.CreateDocument
            End If
            Return document
        End Function

        Public Shared Function CreateDocumentByPath(ByVal path As String, ByVal saveOptions As ISaveOptions) As IDocument
            ' The path is mapped to a MIME type by its file name, so the file itself is not opened
            ' here.
            Return FilePrinterDocumentFactory.CreateDocumentByMimeType(Types.GetMimeTypeByFileName(path, False), saveOptions)
        End Function

        Public Shared Function CreateDocument(ByVal file As MELVANIA.IO.IFile, ByVal saveOptions As ISaveOptions) As IDocument
            Return FilePrinterDocumentFactory.CreateDocumentByMimeType(file.MimeType, saveOptions)
        End Function

        ''' <summary>
        ''' Same flow as the save-options overload, except that the mapping is chosen by Converter.
        ''' </summary>
        Public Shared Function CreateDocumentByMimeType(ByVal mimeType As String, ByVal converter As Converter) As IDocument
            Dim document As IDocument = Nothing
            Dim documentMapping As IDocumentMapping = Nothing
            If FilePrinterDocumentMappingFactory.TryCreateDocumentMappingByMimeType(mimeType, converter, documentMapping) Then
                document = documentMapping.CreateDocument
            End If
            Return document
        End Function

        Public Shared Function CreateDocumentByPath(ByVal path As String, ByVal converter As Converter) As IDocument
            Return FilePrinterDocumentFactory.CreateDocumentByMimeType(Types.GetMimeTypeByFileName(path, False), converter)
        End Function

        Public Shared Function CreateDocument(ByVal file As MELVANIA.IO.IFile, ByVal converter As Converter) As IDocument
            Return FilePrinterDocumentFactory.CreateDocumentByMimeType(file.MimeType, converter)
        End Function
#End Region
#Region "TryCreate"

        ''' <summary>
        ''' Wraps CreateDocumentByMimeType in the Try pattern. A Nothing result becomes False.
        ''' </summary>
        Public Shared Function TryCreateDocumentByMimeType(ByVal mimeType As String, ByVal saveOptions As ISaveOptions, ByRef document As IDocument) As Boolean
            Dim _document As IDocument = CreateDocumentByMimeType(mimeType, saveOptions)
            If _document IsNot Nothing Then
                ' The ByRef argument is assigned only on success, so a caller's existing value
                ' survives a failed attempt.
                document = _document
                Return True
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' Despite its name, this overload follows the Try pattern: the extra ByRef parameter sets
        ''' it apart from the plain CreateDocumentByPath.
        ''' </summary>
        Public Shared Function CreateDocumentByPath(ByVal path As String, ByVal saveOptions As ISaveOptions, ByRef document As IDocument) As Boolean
            Return FilePrinterDocumentFactory.TryCreateDocumentByMimeType(Types.GetMimeTypeByFileName(path, False), saveOptions, document)
        End Function

        Public Shared Function CreateDocument(ByVal file As MELVANIA.IO.IFile, ByVal saveOptions As ISaveOptions, ByRef document As IDocument) As Boolean
            Return FilePrinterDocumentFactory.TryCreateDocumentByMimeType(file.MimeType, saveOptions, document)
        End Function

        ''' <summary>
        ''' Converter counterpart of the save-options Try method. It has the same rule that document
        ''' is written only on success.
        ''' </summary>
        Public Shared Function TryCreateDocumentByMimeType(ByVal mimeType As String, ByVal converter As Converter, ByRef document As IDocument) As Boolean
            Dim _document As IDocument = FilePrinterDocumentFactory.CreateDocumentByMimeType(mimeType, converter)
            If _document IsNot Nothing Then
                document = _document
                Return True
            Else
                Return False
            End If
        End Function

        Public Shared Function CreateDocumentByPath(ByVal path As String, ByVal converter As Converter, ByRef document As IDocument) As Boolean
            Return FilePrinterDocumentFactory.TryCreateDocumentByMimeType(Types.GetMimeTypeByFileName(path, False), converter, document)
        End Function

        ''' <summary>
        ''' Try-pattern overload for an IFile. It uses the file's own MimeType instead of deriving
        ''' one from a path.
        ''' </summary>
        Public Shared Function CreateDocument(ByVal file As MELVANIA.IO.IFile, ByVal converter As Converter, ByRef document As IDocument) As Boolean
            Return FilePrinterDocumentFactory.TryCreateDocumentByMimeType(file.MimeType, converter, document)
        End Function
#End Region

    End Class
End Namespace
