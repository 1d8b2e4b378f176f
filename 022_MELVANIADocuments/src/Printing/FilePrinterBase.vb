' Base for printers that produce a file by printing, where subclasses store, write and restore
' printer settings and do the actual print. PostPrint checks that the output exists, may reopen it
' to set metadata and PDF stationery, then moves working files back to the original paths. A
' working source that differs from the original is deleted, and a differing working target is
' copied over the original target before being deleted. Every failure in PostPrint reaches the
' caller as a PrintingException.
Imports System.IO
Imports System.Threading
Imports MELVANIA.Core
Imports MELVANIA.Documents.Convert.Status
Imports MELVANIA.Documents.Stationeries
Imports MELVANIA.Documents.Stationeries.IStationeryHandlerExtensions
Imports MELVANIA.Documents.Saving

Namespace Printing
Public MustInherit Class FilePrinterBase
    Implements IFilePrinter

    Public MustOverride Sub StoreSettings() Implements IFilePrinter.StoreSettings
    Public MustOverride Sub WriteSettings(printerFile As IPrinterFile) Implements IFilePrinter.WriteSettings
    Public MustOverride Sub RestoreSettings(printerFile As IPrinterFile) Implements IFilePrinter.RestoreSettings
    Protected MustOverride Sub Print(printerFile As IPrinterFile) Implements IFilePrinter.Print

    Public Overridable Function CreatePrinterFile(sourcePath As String, targetPath As String, saveOptions As Saving.ISaveOptions) As IPrinterFile Implements IFilePrinter.CreatePrinterFile
        Return New PrinterFile(sourcePath, targetPath, saveOptions)
    End Function

    Public Overridable Sub PrePrint(printerFile As IPrinterFile) Implements IFilePrinter.PrePrint
        ' Nothing to do here
    End Sub

    Public Overridable Sub PostPrint(printerFile As IPrinterFile) Implements IFilePrinter.PostPrint
        Try
            ' A missing output file is reported with the Failed status.
            If Not File.Exists(printerFile.WorkingTargetPath) Then
                Throw New PrintingException(MELVANIA.Documents.Convert.Status.Attribute.Failed)
            End If

            ' Required if a PDF creator writes the final PDF file with a delay
            Thread.Sleep(50)

            ApplySaveOptions(printerFile)

            FinishPrint(printerFile)
        Catch ex2 As PrintingException
            Throw
        Catch ex As Exception
            Throw New PrintingException(ex)
        End Try
    End Sub

    Private Sub FinishPrint(printerFile As IPrinterFile)
        ' Comparison ignores case, so paths differing only in case count as the same file and the
        ' original is never deleted.
        If Not String.Equals(printerFile.WorkingSourcePath, printerFile.OriginalSourcePath, StringComparison.OrdinalIgnoreCase) Then
            Invoker.TryInvoke(Sub() File.Delete(printerFile.WorkingSourcePath), 5, TimeSpan.FromMilliseconds(500))
        End If

        If Not String.Equals(printerFile.WorkingTargetPath, printerFile.OriginalTargetPath, StringComparison.OrdinalIgnoreCase) Then
            Try
                ' The original target is overwritten, and the working target is deleted only after
                ' the copy succeeds, so a failed copy leaves the printed output at the working
                ' path.
                File.Copy(printerFile.WorkingTargetPath, printerFile.OriginalTargetPath, True)
                Invoker.TryInvoke(Sub() File.Delete(printerFile.WorkingTargetPath), 5, TimeSpan.FromMilliseconds(500))
            Catch ex As Exception
                Throw New PrintingException(ex)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the output was loaded, changed and saved back to the working target
    ''' path.
    ''' </summary>
    Private Function ApplySaveOptions(printerFile As IPrinterFile) As Boolean
        Dim saveOptions = printerFile.SaveOptions

        Dim stationeryProvider = TryCast(saveOptions, IStationeryProvider)
        ' Stationery is Nothing when the save options do not provide one.
        Dim stationery = stationeryProvider?.Stationery

        Dim metadataRequired = IsApplyMetadataRequired(saveOptions)
        Dim stationeryRequired = IsApplyStationeryRequired(saveOptions, stationery)

        If Not metadataRequired AndAlso Not stationeryRequired Then
            Return False
        End If

        ' The document is loaded with the MIME type derived from the save format and saved over
        ' the same working path, so FinishPrint later copies the updated file.
        Using doc As IDocument = Document.LoadDocument(printerFile.WorkingTargetPath, SaveFormatConverter.ConvertToMimeType(saveOptions.SaveFormat))
            If metadataRequired Then
                ApplyMetadata(doc, saveOptions)
            End If

            If stationeryRequired Then
                ApplyStationery(doc, stationery)
            End If

            doc.Save(printerFile.WorkingTargetPath)

            Return True
        End Using
    End Function

    Private Function IsApplyMetadataRequired(saveOptions As ISaveOptions) As Boolean
        Dim metadata = saveOptions.Metadata

        ' Any one of Title, Author or Date being set triggers the update, and a Nothing Metadata
        ' gives False through the null-conditional checks.
        Return metadata?.Title IsNot Nothing OrElse metadata?.Author IsNot Nothing OrElse metadata?.Date IsNot Nothing
    End Function

    Private Sub ApplyMetadata(document As IDocument, saveOptions As ISaveOptions)
        Dim metadata = saveOptions.Metadata
        ' Only fields that are set are overwritten; the rest keep whatever the printer wrote.
        If metadata.Title IsNot Nothing Then
            document.DocumentProperties.Title = metadata.Title
        End If
        If metadata.Author IsNot Nothing Then
            document.DocumentProperties.Author = metadata.Author
        End If
        If metadata.Date IsNot Nothing Then
            document.DocumentProperties.Date = metadata.Date
        End If
    End Sub

    Private Function IsApplyStationeryRequired(saveOptions As ISaveOptions, stationery As IStationery) As Boolean
        ' Only PDF output receives stationery, and AndAlso skips the IsEmpty check for every other
        ' format.
        Return saveOptions.SaveFormat = SaveFormat.Pdf AndAlso Not stationery.IsEmpty()
    End Function

    Public Overridable Sub ApplyStationery(document As IDocument, stationery As IStationery)
        Try
            ' Documents that are not DalteVik.Pdf.Document are left without stationery, and no
            ' error is raised.
            Dim [Pdf] = TryCast(document, DalteVik.Pdf.Document)
            Dim stationeryHandler = [Pdf]?.StationeryHandler
            stationeryHandler?.ApplyStationery(stationery)
        Catch ex As Exception
            ' Any failure while applying stationery is reported with the ErrorCantCreateStationery
            ' status.
            Throw New PrintingException(MELVANIA.Documents.Convert.Status.Attribute.ErrorCantCreateStationery, ex)
        End Try
    End Sub
End Class
End Namespace
