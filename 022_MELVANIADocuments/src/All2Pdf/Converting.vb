Imports DalteVik.Words
Imports AsposeCheckPreConditionsResult = DalteVik.Words.CheckPreConditionsForConvertResult
Imports MELVANIA.ArgumentValidation
Imports MELVANIA.Core
Imports MELVANIA.Core.Collections
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Documents.Convert.Dialog
Imports MELVANIA.Documents.Convert.Status
Imports MELVANIA.Documents.Converting
Imports MELVANIA.Documents.Mapping.FileTypes
Imports MELVANIA.Documents.Printing
Imports MELVANIA.Documents.Printing.Collection
Imports MELVANIA.Documents.Saving
Imports MELVANIA.Documents.Utils.MicrosoftOffice
Imports MELVANIA.IO

Namespace All2Pdf

    Public Class Converting
        ''' <summary>
        ''' ThreadStatic gives each thread its own collection, so concurrent conversions on
        ''' different threads do not share item lists or statuses.
        ''' </summary>
        <ThreadStatic>
        Private Shared _documents As DocumentCollection = Nothing

#Region " CheckPreConditionsForConvert - new simplified version 14.12.2022 "

        ''' <summary>
        ''' Returns Nothing without calling the check when the path is blank, the file does not
        ''' exist, or its lower-cased extension is not in Supported.Word, so callers must handle a
        ''' Nothing result.
        ''' </summary>
        Private Shared Function CheckPreConditionsForAspose(path As String) As AsposeCheckPreConditionsResult
            If Not [String].IsNullOrWhiteSpace(path) AndAlso System.IO.File.Exists(path) AndAlso Global.MELVANIA.Documents.Convert.Supported.Word.Contains(System.IO.Path.GetExtension(path).ToLowerInvariant()) Then
                Return DalteVik.Words.Document.CheckPreConditionsForConvert(path)
            End If
            Return Nothing
        End Function

        Private Shared Function CheckPreConditionsForAspose(stream As System.IO.Stream) As AsposeCheckPreConditionsResult
            Return DalteVik.Words.Document.CheckPreConditionsForConvert(stream)
        End Function

        ''' <summary>
        ''' ShowDialog returns a nullable Boolean and GetValueOrDefault turns Nothing into False, so
        ''' closing or cancelling the dialog yields Converter.Auto, which callers treat as "no
        ''' converter chosen".
        ''' </summary>
        Private Shared Function ShowConvertProbablyFailsDialog(preConditionResults As IEnumerable(Of AsposeCheckPreConditionsResult)) As Converter
            Dim dlg = New ConvertProbablyFails(preConditionResults.ToList())
            Return If(dlg.ShowDialog().GetValueOrDefault, dlg.SelectedPrinterDriver, Converter.Auto)
        End Function

        Private Shared Function ShowConvertProbablyFailsDialog(preConditionResult As AsposeCheckPreConditionsResult) As Converter
            ' Wraps the single result in a one-element array so the dialog is built the same way
            ' as for a batch.
            Return ShowConvertProbablyFailsDialog(New AsposeCheckPreConditionsResult() {preConditionResult})
        End Function

        ''' <summary>
        ''' Same flow as ConvertMain, plus a precondition check on Word items and a dialog when any
        ''' check fails; the returned status comes from ConvertMainCore or from the catch blocks,
        ''' never from an escaping exception.
        ''' </summary>
        Private Shared Function ConvertMainWithCheckingPreConditions(documentSource As IEnumerable(Of String), documentDestination As IEnumerable(Of String), documentConverter As MELVANIA.Documents.Converting.Converter, saveOptions As ISaveOptions) As Convert.Status.Attribute
            Try
                ' Documents is reused by every call on this thread, so items and statuses from an
                ' earlier conversion must be removed before the new sources are appended.
                Documents.Clear()
                ' When appending the source and destination lists fails, the collection's own
                ' status is returned and nothing is converted or checked.
                If Not Documents.Append(documentSource, documentDestination) Then Return Documents.ReturnHandler()
                ' Auto is resolved first, so a default converter equal to Converter.Aspose also
                ' gets the precondition check below.
                documentConverter = ValidateConverter(documentConverter)
                If documentConverter Is Converter.Aspose Then
                    If My.Settings.ConvertDialogConvertProbablyFailsDoNotShowAgain Then
                        Logger.Log("Setting DoNotShowAgain Dialog ConvertProbablyFails is set to True. Documents are not validated for possible format issues", LogLevel.Info, Nothing)
                    Else
                        ' Nur die mit dem Converter Aspose zu prüfen und auch nicht die mit einem Status
                        Dim asposeDocs = Documents.Items.Where(Function(doc) doc.Status = MELVANIA.Documents.Convert.Status.Attribute.None AndAlso Mapping.FileTypes.Types.GetGenericTypeByFilePath(doc.Source) = GenericType.Word).ToList()
                        ' All Word items still at status None are checked in one batch call on
                        ' their source paths; items that already received a status during Append
                        ' are skipped.
                        Dim preConditionResults = DalteVik.Words.Document _
                            .CheckPreConditionsForConvert(asposeDocs.Select(Function(itm) itm.Source).ToList())
                        ' A single non-OK result is enough to show the dialog once for the whole
                        ' batch, listing all results.
                        If preConditionResults.Values.ToList.Exists(Function(res) res <> AsposeCheckPreConditionsResult.OK) Then
                            Dim selectedConverter = ShowConvertProbablyFailsDialog(preConditionResults.Values)
                            ' Converter values are compared by reference with Is; Auto here means
                            ' the dialog was cancelled.
                            If selectedConverter IsNot Converter.Auto Then
                                documentConverter = selectedConverter
                            Else
                                ' Thrown as PrintingException so the catch below applies the
                                ' Aborted status through Documents.Modify instead of converting
                                ' anything.
                                Throw New Printing.PrintingException(MELVANIA.Documents.Convert.Status.Attribute.Aborted)
                            End If
                        End If
                    End If
                End If
                ' A converter chosen in the dialog replaces the resolved one for every item in the
                ' batch, not only for the items that failed the check.
                Return ConvertMainCore(documentConverter, saveOptions)
            Catch ex As PrintingException
                ' PrintingException carries its own status, which Documents.Modify applies; any
                ' other exception is reported as UnhandledException with its message.
                Return Documents.Modify(ex)
            Catch ex As Exception
                Return Documents.Modify(MELVANIA.Documents.Convert.Status.Attribute.UnhandledException, ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Single-path overloads wrap each path in a one-element array so they share the batch path
        ''' and its status handling.
        ''' </summary>
        Public Shared Function ConvertWithCheckingPreConditions(documentSource As String, documentDestination As String, documentConverter As MELVANIA.Documents.Converting.Converter, saveFormat As SaveFormat) As Convert.Status.Attribute
            ThrowIfNullOrEmpty(documentSource, "documentSource")
            ThrowIfNullOrEmpty(documentDestination, "documentDestination")

            Return ConvertWithCheckingPreConditions({documentSource}, {documentDestination}, documentConverter, saveFormat)
        End Function

        Public Shared Function ConvertWithCheckingPreConditions(documentSource As IEnumerable(Of String), documentDestination As IEnumerable(Of String), documentConverter As MELVANIA.Documents.Converting.Converter, saveFormat As SaveFormat) As Convert.Status.Attribute
            ' IsNullOrEmpty rejects empty sequences as well as Nothing, and both cases raise
            ' ArgumentNullException.
            If documentSource.IsNullOrEmpty Then Throw New ArgumentNullException("documentSource")
            If documentDestination.IsNullOrEmpty Then Throw New ArgumentNullException("documentDestination")

            ' A bare SaveFormat is wrapped in a new SaveOptions so only the ISaveOptions overload
            ' has to handle options.
            Return ConvertWithCheckingPreConditions(documentSource, documentDestination, documentConverter, New SaveOptions(saveFormat))
        End Function

        Public Shared Function ConvertWithCheckingPreConditions(documentSource As IEnumerable(Of String), documentDestination As IEnumerable(Of String), documentConverter As MELVANIA.Documents.Converting.Converter, saveOptions As ISaveOptions) As Convert.Status.Attribute
            If documentSource.IsNullOrEmpty Then Throw New ArgumentNullException("documentSource")
            If documentDestination.IsNullOrEmpty Then Throw New ArgumentNullException("documentDestination")
            If saveOptions Is Nothing Then Throw New ArgumentNullException("saveOptions")

            ' Arguments are validated here before the shared main routine, which itself performs
            ' no argument checks.
            Return ConvertMainWithCheckingPreConditions(documentSource, documentDestination, documentConverter, saveOptions)
        End Function

        Public Shared Function ConvertWithCheckingPreConditions(documentSource As String, documentDestination As String, documentConverter As MELVANIA.Documents.Converting.Converter, saveOptions As ISaveOptions) As Convert.Status.Attribute
            If documentSource.IsNullOrEmpty Then Throw New ArgumentNullException("documentSource")
            If documentDestination.IsNullOrEmpty Then Throw New ArgumentNullException("documentDestination")
            If saveOptions Is Nothing Then Throw New ArgumentNullException("saveOptions")

            ' Reuses the sequence overload, so its null checks run a second time on the
            ' one-element arrays.
            Return ConvertWithCheckingPreConditions({documentSource}, {documentDestination}, documentConverter, saveOptions)
        End Function

#End Region ' CheckPreConditions....

        ''' <summary>
        ''' The shared constructor runs once per AppDomain, so it fills the ThreadStatic field only
        ''' on the thread that triggers it; other threads start with Nothing.
        ''' </summary>
        Shared Sub New()
            _documents = New DocumentCollection
        End Sub

        Public Shared ReadOnly Property Documents As DocumentCollection
            Get
                ' Lazily creates the collection for any thread whose ThreadStatic field was never
                ' initialized, so callers always get a collection for their own thread.
                If _documents Is Nothing Then _documents = New DocumentCollection
                Return _documents
            End Get
        End Property

        ''' <summary>
        ''' Same steps as ConvertMainWithCheckingPreConditions without the precondition check or
        ''' dialog; a missing converter is treated as Auto.
        ''' </summary>
        Private Shared Function ConvertMain(documentSource As IEnumerable(Of String), documentDestination As IEnumerable(Of String), Optional documentConverter As MELVANIA.Documents.Converting.Converter = Nothing, Optional saveOptions As ISaveOptions = Nothing) As Convert.Status.Attribute
            If documentConverter Is Nothing Then documentConverter = Converter.Auto
            Try
                Documents.Clear()
                If Not Documents.Append(documentSource, documentDestination) Then Return Documents.ReturnHandler
                documentConverter = ValidateConverter(documentConverter)
                Return ConvertMainCore(documentConverter, saveOptions)
            Catch ex As PrintingException
                Return Documents.Modify(ex)
            Catch ex As Exception
                Return Documents.Modify(MELVANIA.Documents.Convert.Status.Attribute.UnhandledException, ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Only Auto is replaced, by Printer.DefaultTelteRiaConverter; any explicitly given
        ''' converter is returned unchanged.
        ''' </summary>
        Private Shared Function ValidateConverter(documentConverter As MELVANIA.Documents.Converting.Converter) As Converter
            If documentConverter Is Converter.Auto Then
                Return Printer.DefaultTelteRiaConverter
            Else
                Return documentConverter
            End If
        End Function

        ''' <summary>
        ''' Returns the aggregate status from Documents.ReturnHandler after every pending item has
        ''' been tried; a failure on one item does not stop the others.
        ''' </summary>
        Private Shared Function ConvertMainCore(targetConverter As Converter, Optional saveOptions As ISaveOptions = Nothing) As Convert.Status.Attribute
            Try
                ' ToList takes a snapshot of items still at status None, so statuses set inside
                ' the loop do not change what is enumerated.
                For Each itm In Documents.Items.Where(Function(item) item.Status = MELVANIA.Documents.Convert.Status.Attribute.None).ToList()
                    Try
                        ' Using disposes the printer document even when Load or Save throws,
                        ' before the item's status is set.
                        Using printerDocument = FilePrinterDocumentFactory.CreateDocumentByPath(itm.Source, targetConverter)
                            printerDocument.Load(itm.Source)
                            ' Save options are adapted per item through ValidateSaveOptions, so
                            ' each non-Aspose save may receive a new wrapper around the same
                            ' caller object.
                            printerDocument.Save(itm.Destination, ValidateSaveOptions(saveOptions, targetConverter))
                        End Using
                        ' Ok is set only after Save returned and the printer document was disposed
                        ' without error.
                        itm.Modify(MELVANIA.Documents.Convert.Status.Attribute.Ok)
                    Catch ex As PrintingException
                        ' Both catch branches log under "Converting" and record the exception on
                        ' the item, so the loop moves on to the next item.
                        ex.Log("Converting")
                        itm.Modify(ex)
                    Catch ex As Exception
                        ex.Log("Converting")
                        itm.Modify(ex)
                    End Try
                Next
            Catch ex As PrintingException
                Return Documents.Modify(ex.Status)
            Catch
                Return Documents.Modify(MELVANIA.Documents.Convert.Status.Attribute.UnhandledException)
            Finally
                ' Runs whether the loop succeeded or failed, so WordDocument.Quit and
                ' ExcelDocument.Quit are called once per batch for every converter other than
                ' Converter.Aspose.
                If targetConverter IsNot Converter.Aspose Then
                    WordDocument.Quit()
                    ExcelDocument.Quit()
                End If
            End Try
            Return Documents.ReturnHandler()
        End Function

        ''' <summary>
        ''' For Converter.Aspose the caller's options are used as given; for other converters the
        ''' result must expose the target converter, so objects already implementing
        ''' IConverterSaveOptions or IPdfConverterSaveOptions are passed through and others are
        ''' wrapped.
        ''' </summary>
        Private Shared Function ValidateSaveOptions(saveOptions As ISaveOptions, targetConverter As Converter) As ISaveOptions
            If targetConverter Is Converter.Aspose Then
                Return saveOptions
            End If

            ' Checked first, so an object implementing IConverterSaveOptions is returned as is and
            ' keeps its own converter even when it also implements the PDF or HTML interface.
            Dim converterSaveOptions = TryCast(saveOptions, IConverterSaveOptions)
            If converterSaveOptions IsNot Nothing Then
                Return converterSaveOptions
            End If

            Dim pdfConverterSaveOptions = TryCast(saveOptions, IPdfConverterSaveOptions)
            If pdfConverterSaveOptions IsNot Nothing Then
                Return pdfConverterSaveOptions
            End If

            Dim pdfSaveOptions = TryCast(saveOptions, IPdfSaveOptions)
            If pdfSaveOptions IsNot Nothing Then
                ' The PDF wrapper keeps the IPdfSaveOptions members visible to the printer
                ' document while adding targetConverter.
                Return New PdfSaveOptionsWrapper(pdfSaveOptions, targetConverter)
            End If

            Dim htmlSaveOptions = TryCast(saveOptions, IHtmlSaveOptions)
            If htmlSaveOptions IsNot Nothing Then
                Return New HtmlSaveOptionsWrapper(htmlSaveOptions, targetConverter)
            End If

            ' An object implementing none of the four interfaces gets ConverterSaveOptionsWrapper,
            ' which adds only the converter.
            Return New ConverterSaveOptionsWrapper(saveOptions, targetConverter)
        End Function

        Public Shared Function Convert(documentSource As String, documentDestination As String, documentConverter As MELVANIA.Documents.Converting.Converter, saveFormat As SaveFormat) As Convert.Status.Attribute
            ThrowIfNullOrEmpty(documentSource, "documentSource")
            ThrowIfNullOrEmpty(documentDestination, "documentDestination")

            ' One-element arrays route the single file through the sequence overload and thus
            ' through ConvertMain.
            Return Convert({documentSource}, {documentDestination}, documentConverter, saveFormat)
        End Function

        Public Shared Function Convert(documentSource As IEnumerable(Of String), documentDestination As IEnumerable(Of String), documentConverter As MELVANIA.Documents.Converting.Converter, saveFormat As SaveFormat) As Convert.Status.Attribute
            If documentSource.IsNullOrEmpty Then Throw New ArgumentNullException("documentSource")
            If documentDestination.IsNullOrEmpty Then Throw New ArgumentNullException("documentDestination")

            ' The SaveFormat is wrapped in a new SaveOptions so that every Convert path ends in
            ' the ISaveOptions overload.
            Return Convert(documentSource, documentDestination, documentConverter, New SaveOptions(saveFormat))
        End Function

        Public Shared Function Convert(documentSource As String, documentDestination As String, documentConverter As MELVANIA.Documents.Converting.Converter, saveOptions As ISaveOptions) As Convert.Status.Attribute
            ThrowIfNullOrEmpty(documentSource, "documentSource")
            ThrowIfNullOrEmpty(documentDestination, "documentDestination")
            ThrowIfNull(saveOptions, "saveOptions")

            Return Convert({documentSource}, {documentDestination}, documentConverter, saveOptions)
        End Function

        Public Shared Function Convert(documentSource As IEnumerable(Of String), documentDestination As IEnumerable(Of String), documentConverter As MELVANIA.Documents.Converting.Converter, saveOptions As ISaveOptions) As Convert.Status.Attribute
            If documentSource.IsNullOrEmpty Then Throw New ArgumentNullException("documentSource")
            If documentDestination.IsNullOrEmpty Then Throw New ArgumentNullException("documentDestination")
            ThrowIfNull(saveOptions, "saveOptions")

            ' Unlike the checking variant, this path never shows the dialog and converts with the
            ' resolved converter directly.
            Return ConvertMain(documentSource, documentDestination, documentConverter, saveOptions)
        End Function

        ''' <summary>
        ''' Builds PdfConverterSaveOptions carrying the converter; Using disposes them after the
        ''' conversion, when the resulting file has already been returned.
        ''' </summary>
        Public Shared Function Convert(sourceFile As IFile, converter As MELVANIA.Documents.Converting.Converter) As IFile
            Using converterSaveOptions = New PdfConverterSaveOptions With {.Converter = converter}
                Return Convert(sourceFile, DirectCast(converterSaveOptions, IConverterSaveOptions))
            End Using
        End Function

        Public Shared Function Convert(sourceFile As IFile, converterSaveOptions As IConverterSaveOptions) As IFile
            ' DirectCast requires the options object to implement IConverterProvider and raises
            ' InvalidCastException otherwise; its Converter is then passed alongside the options.
            Return Convert(sourceFile, DirectCast(converterSaveOptions, IConverterProvider).Converter, converterSaveOptions)
        End Function

        ''' <summary>
        ''' Produces a temporary PDF file that the caller receives on success and that is disposed
        ''' here on failure.
        ''' </summary>
        Public Shared Function Convert(sourceFile As IFile, converter As MELVANIA.Documents.Converting.Converter, saveOptions As ISaveOptions) As IFile
            Using convertSource = GetConvertSource(sourceFile)
                Dim targetFile = TemporaryFileFactory.CreateByMimeType("application/pdf")
                ' Only a status whose integer value is 0 counts as success; any other status leads
                ' to the exception below.
                If CInt(Convert(convertSource.Item.Path, targetFile.Path, converter, saveOptions)) = 0 Then
                    Return targetFile
                End If
                ' The unused PDF temp file is released before the failure is reported.
                targetFile.Dispose()
                ' The message comes from the first item of this thread's Documents collection,
                ' which holds just this one file because the path overload converts a single
                ' source.
                Throw New Exception(Documents.Items.First().Message)
            End Using
        End Function

        ''' <summary>
        ''' The converter works on paths, so a file without a path is first written from its stream
        ''' to a temporary file with the same MIME type.
        ''' </summary>
        Private Shared Function GetConvertSource(sourceFile As IFile) As Disposable(Of IFile)
            If String.IsNullOrEmpty(sourceFile.Path) Then
                ' A path-less file must implement both IMimeTypeProvider and IStreamProvider,
                ' otherwise DirectCast raises InvalidCastException.
                Dim tempFile As IFile = TemporaryFileFactory.CreateByMimeType(DirectCast(sourceFile, IMimeTypeProvider).MimeType)
                IO.File.Write(DirectCast(sourceFile, IStreamProvider).Stream, tempFile.Path)
                Return New Disposable(Of IFile)(tempFile)
            Else
                ' A file that already has a path is wrapped with False, unlike the temporary file
                ' in the branch above.
                Return New Disposable(Of IFile)(sourceFile, False)
            End If
        End Function

        ''' <summary>
        ''' Exposes the caller's IPdfSaveOptions unchanged while the base class adds the converter,
        ''' so PDF-specific settings survive the wrapping.
        ''' </summary>
        Private Class PdfSaveOptionsWrapper
            Inherits SaveOptionsWrapperBase(Of IPdfSaveOptions)
            Implements IPdfSaveOptions

            Friend Sub New(saveOptions As IPdfSaveOptions, converter As MELVANIA.Documents.Converting.Converter)
                MyBase.New(saveOptions, converter)
            End Sub

            Public Property EmbedFullFonts As Boolean Implements IPdfSaveOptions.EmbedFullFonts
                Get
                    Return SaveOptions.EmbedFullFonts
                End Get
                Set(value As Boolean)
                    SaveOptions.EmbedFullFonts = value
                End Set
            End Property

            Public Property PdfFormat As Pdf.PdfFormat Implements IPdfSaveOptions.PdfFormat
                Get
                    Return SaveOptions.PdfFormat
                End Get
                Set(value As Pdf.PdfFormat)
                    SaveOptions.PdfFormat = value
                End Set
            End Property

            Public Property Optimize As Boolean Implements IPdfSaveOptions.Optimize
                Get
                    Return SaveOptions.Optimize
                End Get
                Set(value As Boolean)
                    SaveOptions.Optimize = value
                End Set
            End Property

            Public Property Flatten As Boolean Implements IPdfSaveOptions.Flatten
                Get
                    Return SaveOptions.Flatten
                End Get
                Set(value As Boolean)
                    SaveOptions.Flatten = value
                End Set
            End Property

            ''' <summary>
            ''' The wrapped PDF options must also implement IStationeryProvider; otherwise reading
            ''' or setting Stationery raises InvalidCastException.
            ''' </summary>
            Public Property Stationery As Stationeries.IStationery Implements IPdfSaveOptions.Stationery
                Get
                    Return DirectCast(SaveOptions, Stationeries.IStationeryProvider).Stationery
                End Get
                Set(value As Stationeries.IStationery)
                    DirectCast(SaveOptions, Stationeries.IStationeryProvider).Stationery = value
                End Set
            End Property
        End Class

        ''' <summary>
        ''' Forwards the HTML image settings to the caller's IHtmlSaveOptions; the converter comes
        ''' from the base class.
        ''' </summary>
        Private Class HtmlSaveOptionsWrapper
            Inherits SaveOptionsWrapperBase(Of IHtmlSaveOptions)
            Implements IHtmlSaveOptions

            Friend Sub New(saveOptions As IHtmlSaveOptions, converter As MELVANIA.Documents.Converting.Converter)
                MyBase.New(saveOptions, converter)
            End Sub

            Public Property ExportImagesAsBase64 As Boolean Implements IHtmlSaveOptions.ExportImagesAsBase64
                Get
                    Return SaveOptions.ExportImagesAsBase64
                End Get
                Set(value As Boolean)
                    SaveOptions.ExportImagesAsBase64 = value
                End Set
            End Property

            Public Property ImageFolder As String Implements IHtmlSaveOptions.ImageFolder
                Get
                    Return SaveOptions.ImageFolder
                End Get
                Set(value As String)
                    SaveOptions.ImageFolder = value
                End Set
            End Property

        End Class

        ''' <summary>
        ''' Adds nothing beyond the base class, which forwards the plain ISaveOptions members and
        ''' supplies the converter.
        ''' </summary>
        Private Class ConverterSaveOptionsWrapper
            Inherits SaveOptionsWrapperBase(Of ISaveOptions)

            Friend Sub New(saveOptions As ISaveOptions, converter As MELVANIA.Documents.Converting.Converter)
                MyBase.New(saveOptions, converter)
            End Sub
        End Class

        ''' <summary>
        ''' Holds the caller's options object and a converter fixed at construction, and forwards
        ''' every ISaveOptions member to that object; setters write through, so changes on the
        ''' wrapper alter the caller's options.
        ''' </summary>
        Private MustInherit Class SaveOptionsWrapperBase(Of TSaveOptions As ISaveOptions)
            Implements IConverterSaveOptions

            ''' <summary>
            ''' Guards Dispose so the wrapped options are disposed at most once.
            ''' </summary>
            Private disposedValue As Boolean

            Protected SaveOptions As TSaveOptions

            ''' <summary>
            ''' Disposing the wrapper disposes the wrapped options too; after that SaveOptions is
            ''' Nothing, so any forwarded property or method would raise NullReferenceException.
            ''' </summary>
            Protected Overridable Sub Dispose(disposing As Boolean)
                If Not Me.disposedValue Then
                    If disposing Then
                        SaveOptions?.Dispose()
                    End If

                    SaveOptions = Nothing
                End If
                disposedValue = True
            End Sub

            Public Sub Dispose() Implements IDisposable.Dispose
                Dispose(True)
            End Sub

            Protected Sub New(saveOptions As TSaveOptions, converter As MELVANIA.Documents.Converting.Converter)
                Me.SaveOptions = saveOptions
                ' _Converter is the backing field of the read-only auto property Converter below,
                ' set only here.
                _Converter = converter
            End Sub

            Public ReadOnly Property Converter As MELVANIA.Documents.Converting.Converter Implements IConverterProvider.Converter
            ''' <summary>
            ''' SaveFormat has no setter, so the format always comes from the wrapped options.
            ''' </summary>
            Public ReadOnly Property SaveFormat As SaveFormat Implements ISaveFormatProvider.SaveFormat
                Get
                    Return SaveOptions.SaveFormat
                End Get
            End Property

            Public Property Metadata As IDocumentMetadata Implements IDocumentMetadataProvider.Metadata
                Get
                    Return SaveOptions.Metadata
                End Get
                Set(value As IDocumentMetadata)
                    SaveOptions.Metadata = value
                End Set
            End Property

            Public Property PageIndex As Integer Implements ISaveOptions.PageIndex
                Get
                    Return SaveOptions.PageIndex
                End Get
                Set(value As Integer)
                    SaveOptions.PageIndex = value
                End Set
            End Property

            Public Property PageCount As Integer Implements ISaveOptions.PageCount
                Get
                    Return SaveOptions.PageCount
                End Get
                Set(value As Integer)
                    SaveOptions.PageCount = value
                End Set
            End Property

            Public Property Password As System.Security.SecureString Implements ISaveOptions.Password
                Get
                    Return SaveOptions.Password
                End Get
                Set(value As System.Security.SecureString)
                    SaveOptions.Password = value
                End Set
            End Property

            ''' <summary>
            ''' Both PostSave overloads delegate to the wrapped options, so any step they run after
            ''' saving still happens when wrapped.
            ''' </summary>
            Public Sub PostSave(path As String) Implements ISaveOptions.PostSave
                SaveOptions.PostSave(path)
            End Sub

            Public Sub PostSave(stream As System.IO.Stream) Implements ISaveOptions.PostSave
                SaveOptions.PostSave(stream)
            End Sub

            ''' <summary>
            ''' The wrapped object decides how its options are converted; the wrapper returns its
            ''' result unchanged.
            ''' </summary>
            Public Function ConvertSaveOptions() As Object Implements ISaveOptions.ConvertSaveOptions
                Return SaveOptions.ConvertSaveOptions()
            End Function
        End Class

    End Class

End Namespace
