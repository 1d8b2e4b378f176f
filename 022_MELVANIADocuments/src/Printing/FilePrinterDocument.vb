' Wraps a single file as a document that can only be saved as PDF, by sending it to a virtual PDF
' printer. Loading from a path wraps that path, and loading from a stream first copies it into a
' temporary file, so printing always has a file path to work from. Save(path) checks the format
' and the converter, resolves and validates the printer, and holds the per-converter
' VirtualPrinterQueue. While holding it, it makes that printer the system default, hands the file
' to the IFilePrinter from FilePrinterFactory, and then restores the previous default. Stream
' saves go through a temporary PDF file, and Close disposes the loaded file; PreLoad calls Close
' before each new load.
Imports MELVANIA.Core
Imports MELVANIA.Documents.Loading
Imports MELVANIA.Documents.Printing.Loading
Imports MELVANIA.IO

Namespace Printing

    Public Class FilePrinterDocument
        Inherits Documents.DocumentBase(Of IFile, ILoadOptions, IConvertableLoadOptions(Of ILoadOptions))


#Region "Constructors"

        Public Sub New()
            ' Starts with an empty attachment set, so the base class never holds a null attachment
            ' list for this document type.
            SetAttachments(Enumerable.Empty(Of IAttachment)())
        End Sub

#End Region

        Protected Function GetSourcePath() As String
            ' Document is the loaded IFile; for stream loads this is the path of the temporary
            ' copy, not of any caller-side file.
            Return Document.Path
        End Function

        ''' <summary>
        ''' Throws PrintingException carrying the full converter-to-printer map. The installed check
        ''' runs before the online check, so a missing printer reports PrinterNotInstalled rather
        ''' than PrinterOffline. The one converter that bypasses printer checks skips both.
        ''' </summary>
        Private Sub ValidatePrinter(ByVal converter As Converting.Converter, ByVal printerName As String)
            If converter <> Converting.Converter.Aspose Then
                If Not Printing.Printer.IsInstalled(printerName) Then
                    Throw New PrintingException(Convert.Status.Attribute.PrinterNotInstalled, Printing.Printer.SupportedPrinter(converter))
                End If

                If Not Printing.Printer.IsOnline(printerName) Then
                    Throw New PrintingException(Convert.Status.Attribute.PrinterOffline, Printing.Printer.SupportedPrinter(converter))
                End If
            End If
        End Sub

        Protected Overrides Function LoadDocument(ByVal path As String, ByVal loadOptions As Documents.Loading.ILoadOptions) As IFile
            ' Wraps the given path together with the MIME type from the load options; the printer
            ' later reads the file from this path.
            Return New IO.File(path, loadOptions.MimeType)
        End Function

        Protected Overrides Function LoadDocument(ByVal stream As System.IO.Stream, ByVal loadOptions As Documents.Loading.ILoadOptions) As IFile
            ' The temporary file takes the MIME type from the load options and becomes the
            ' document's owned file. Close disposes it.
            Dim file As IFile = New TemporaryFileStream(loadOptions.MimeType)

            'copy the stream
            IO.Stream.Copy(stream, file.Stream)

            Return file
        End Function

        Protected Overrides Sub PreLoad(ByVal loadOptions As Documents.Loading.ILoadOptions)
            ' Calling Close here disposes any previously loaded file before the new one is
            ' assigned, so reloading the same instance does not keep the old file or temporary
            ' copy alive.
            MyBase.PreLoad(loadOptions)

            'Dispose the document if its already loaded
            Close()
        End Sub

        Protected Overrides Overloads Function VerifyLoadOptions(ByVal loadOptions As Documents.Loading.ILoadOptions) As Documents.Loading.ILoadOptions
            ' Every load option set is re-wrapped as FilePrinterDocumentLoadOptions before
            ' loading.
            Return New FilePrinterDocumentLoadOptions(loadOptions)
        End Function

        Public Overrides Sub Save(ByVal path As String, ByVal saveOptions As Saving.ISaveOptions)
            ' The format is checked before anything else, so no printer or queue is touched for a
            ' non-PDF request. The inner exception records the SaveFormat type's full name in its
            ' data.
            If saveOptions.SaveFormat <> Saving.SaveFormat.Pdf Then
                Dim ex As New Saving.SaveFormatNotSupportedException(saveOptions.SaveFormat)
                ex.AddOrUpdateData(String.Format("{0}-{1}", NameOf(Saving.SaveFormat), NameOf(Type.FullName)), GetType(Saving.SaveFormat).FullName)

                Throw New PrintingException(Convert.Status.Attribute.UnhandledException, ex)
            End If

            ' When the options name no converter, a default one is used; the rest of the method
            ' depends on this resolved value.
            Dim converter As Converting.Converter = saveOptions.GetConverterOrDefault()

            ' This converter has no printer path, so it is rejected here with the document's
            ' runtime type name attached as exception data.
            If converter = Converting.Converter.Aspose Then
                Dim ex As New PrintingException(String.Format(My.Resources.strFilePrinterDocumentConverterNotSupportedMessage, converter.ToString()))
                ex.AddOrUpdateData(String.Format("{0}-{1}", NameOf(FilePrinterDocument), NameOf(Type.FullName)), MyBase.GetType().FullName)
                Throw ex
            End If

            ' GetPrinterName returns the installed printer's exact spelling when a
            ' case-insensitive match exists, which is what SetDefaultPrinter receives below.
            Dim printerName As String = Printer.GetPrinterName(converter)
            'check if printer is installed and online
            ValidatePrinter(converter, printerName)

            ' Serializes use of the virtual printer per converter. If the wait fails, a
            ' PrintingException is raised and no PDF is written.
            Using virtualPrinter = New VirtualPrinterQueue(converter)
                If virtualPrinter.WaitOne() Then

                    Dim defaultPrinter As String = Printer.GetDefaultPrinter()
                    ' The comparison ignores case. The default is switched only when it differs,
                    ' so the Finally block restores it only when this call actually changed it.
                    Dim hasChangedDefaultPrinter As Boolean = Not String.Equals(defaultPrinter, printerName, StringComparison.OrdinalIgnoreCase)
                    If hasChangedDefaultPrinter AndAlso Not Printer.SetDefaultPrinter(printerName) Then
                        Throw New PrintingException(Convert.Status.Attribute.ErrorCantChangeStandardPrinter)
                    End If

                    ' Finally restores the previous default even when printing throws. The Boolean
                    ' result of the restore is not checked.
                    Try
                        'Print file
                        FilePrinterFactory.Create(converter).PrintFile(Document.Path, path, saveOptions, converter)

                    Finally
                        If hasChangedDefaultPrinter Then
                            'reset default printer
                            Printer.SetDefaultPrinter(defaultPrinter)
                        End If
                    End Try

                Else
                    Throw New PrintingException(Convert.Status.Attribute.UnhandledException)
                End If
            End Using


        End Sub

        Public Overrides Sub Save(ByVal stream As System.IO.Stream)
            ' Uses fresh PDF save options and disposes them once the stream has been written.
            Using saveOptions As Saving.ISaveOptions = New Saving.SaveOptions(Documents.Saving.SaveFormat.Pdf)
                Save(stream, saveOptions)
            End Using
        End Sub

        Public Overrides Sub Save(ByVal stream As System.IO.Stream, ByVal saveOptions As Saving.ISaveOptions)
            ' The printer path can only write to a file, so output goes to a temporary PDF file
            ' first and is then copied into the caller's stream. The temporary file is disposed
            ' afterwards.
            Using file As IFile = TemporaryFileFactory.CreateByMimeType("application/pdf")
                Save(file.Path, saveOptions)
                IO.Stream.Copy(file.Stream, stream)
            End Using
        End Sub

        Protected Overrides Function VerifySaveOptions(ByVal saveOptions As Saving.ISaveOptions) As Saving.ISaveOptions
            ' The base checks run first; anything that survives them but is not PDF is rejected
            ' with PDF named as the supported format.
            Dim verifiedSaveOptions As Saving.ISaveOptions = MyBase.VerifySaveOptions(saveOptions)

            'only pdf is supported
            If verifiedSaveOptions.SaveFormat <> Saving.SaveFormat.Pdf Then
                Throw New MELVANIA.Documents.Saving.SaveFormatNotSupportedException(verifiedSaveOptions.SaveFormat, Saving.SaveFormat.Pdf)
            End If

            Return verifiedSaveOptions
        End Function

        Protected Overrides Function CreateSaveOptionsByMimeType(ByVal mimeType As String) As Saving.ISaveOptions
            'set default if no mimetype is set
            If String.IsNullOrEmpty(mimeType) OrElse Mapping.FileTypes.MimeTypes.IsPortableDocumentFormat(mimeType) Then
                Return New Saving.SaveOptions(Documents.Saving.SaveFormat.Pdf)
            Else
                Try
                    Return New Saving.SaveOptions(Saving.SaveFormatConverter.ConvertFromMimeType(mimeType))
                Catch ex As NotSupportedException
                    Throw New Saving.SaveFormatNotSupportedException(mimeType, ex, Saving.SaveFormat.Pdf)
                End Try
            End If

        End Function

        Public Overrides Sub Close()
            ' The null-conditional call lets Close run before anything is loaded, which happens on
            ' the first PreLoad.
            Document?.Dispose()

            MyBase.Close()
        End Sub
    End Class

End Namespace
