' Text-extraction options and factory base,
' culture-detection contracts.
Imports System.Threading

Namespace Handlers

    Public Class TextExtractionOptions
        Implements ITextExtractionOptions

        Public Sub New(range As IRange)
            Me.Range = range
        End Sub

        Public ReadOnly Property Range As IRange Implements ITextExtractionOptions.Range

    End Class

    ''' <summary>
    ''' Base of the factories that pick a text extractor for a file; the asynchronous form runs
    ''' Create on the thread pool.
    ''' </summary>
    Public MustInherit Class TextExtractionHandlerFactoryBase
        Implements ITextExtractionHandlerFactory

        Public MustOverride Function Create(file As MELVANIA.IO.IFile) As ITextExtractionHandler Implements ITextExtractionHandlerFactory.Create

        Public Overridable Function CreateAsync(file As MELVANIA.IO.IFile, cancellationToken As CancellationToken) As Task(Of ITextExtractionHandler) Implements ITextExtractionHandlerFactory.CreateAsync
            Return Task.Run(Function() Create(file), cancellationToken)
        End Function

    End Class

End Namespace

Namespace Handlers.CultureDetection

    Public Interface ICultureDetectionOptions

        Property DefaultDateFormat As String

    End Interface

    Public Interface ICultureDetectionInfo

        ReadOnly Property Name As String

        ReadOnly Property DateFormat As String

    End Interface

End Namespace

Namespace Handlers.IPageExtractorExtensions

    Public Module IPageExtractorExtensions

        ''' <summary>
        ''' One page (1-based) of the document as a file of the MIME type.
        ''' </summary>
        <System.Runtime.CompilerServices.Extension>
        Public Function ExtractPage(pageExtractionHandler As IPageExtractionHandler, pageNumber As Integer, mimeType As String) As MELVANIA.IO.IFile
            Return pageExtractionHandler.ExtractPages({pageNumber}, mimeType)
        End Function

    End Module

End Namespace
