' Runs OmniPage OCR on PDF files one at a time, then puts back the input file's attachments, XMP
' metadata, title and author. The public Recognize overloads check that OmniPage is installed,
' valid and idle. Each item still at status None goes to the per-item Recognize, which loads,
' recognizes and exports it under a writer lock, then restores. Every outcome passes through
' RecognitionCompletedHandler, and RecognitionCompleted follows each public call.
Imports System.Threading
Imports MELVANIA.Documents.OmniPageHlp
Imports MELVANIA.Documents.OmniPageHlp.Collection
Imports MELVANIA.Documents.OmniPageHlp.Status
Imports DalteVik.Pdf
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Documents.Pdf
Imports System.Linq
Imports MELVANIA.Collections.ExistsExtensions
Imports MELVANIA.Documents.Pdf.Xmp
Imports MELVANIA.Documents.Pdf.IDocumentMetadataExtensions
Imports MELVANIA.Documents.Pdf.Xmp.IXmpNameExtensions

Namespace OmniPageHlp.OCR
Partial Public Class PDF
    Inherits BaseClass

#Region "Private properties"
    ''' <summary>
    ''' Each thread has its own copy. It is set only while the per-item Recognize runs, and only
    ''' code on that thread sees it.
    ''' </summary>
    <ThreadStatic()>
    Private Shared _currentItem As DocumentItem = Nothing
    Private Const CNST_EXPORT_TEXT_FORMAT_IMAGE_ON_TEXT As String = "Converters.Text.PDFImageOnText"
#End Region

#Region "Public events"
    Public Event RecognitionCompleted()
    Public Event ItemRecognitionCompleted(ByVal item As DocumentItem)

    Public Sub New()
        _syncLockRecognize = New ReaderWriterLock()
    End Sub
#End Region

#Region "Public methodes"
    Private Sub SetExportTextFormat()
        ' Names are compared case-insensitively. If the active format already matches, nothing is
        ' scanned, and if no listed format matches, the current one stays.
        If Not Me.OmniPage Is Nothing AndAlso Not Me.OmniPage.OPCore.Process Is Nothing AndAlso Not Me.OmniPage.OPCore.Process.ExportTextFormat.UniqueName.ToLower = CNST_EXPORT_TEXT_FORMAT_IMAGE_ON_TEXT.ToLower Then
            Dim oExportTextFormat As Omnipage17.ExportTextFormat = Nothing
            With Me.OmniPage.OPCore.Process

                For i As Integer = 0 To .ExportTextFormats.Count - 1
                    oExportTextFormat = DirectCast(.ExportTextFormats(i), Omnipage17.ExportTextFormat)
                    If oExportTextFormat.UniqueName.ToLower = CNST_EXPORT_TEXT_FORMAT_IMAGE_ON_TEXT.ToLower Then
                        oExportTextFormat.Set()
                        Exit For
                    End If
                Next

            End With
        End If

    End Sub

    ''' <summary>
    ''' Busy returns at once without touching any status, while not-installed and invalid mark the
    ''' whole collection. Because these checks sit inside Try, RecognitionCompleted is raised on
    ''' every path, even the busy return.
    ''' </summary>
    Public Overloads Function Recognize(Optional ByVal all As Boolean = False) As MELVANIA.Documents.OmniPageHlp.Status.Attribute
        Try
            If Me.OmniPage.IsBusy Then
                Return Status.Attribute.OmniPageBusy
            End If


            If Not OmniPage.Installed Then
                Documents.Modify(Status.Attribute.OmniPageNotInstalled)
                Return ReturnHandler(Nothing)
            End If


            If Not Me.OmniPage.Valid Then
                Documents.Modify(Status.Attribute.OmniPageInvalid)
                Return ReturnHandler(Nothing)
            End If

            For Each item In Documents.Items
                If item.FileStatus = Status.Attribute.None Then
                    item.Modify(Recognize(item, all))
                End If
            Next

        Catch ex As Exception
            Logger.Log(ex.ToString(), LogLevel.Error, Nothing)
            Documents.Modify(Status.Attribute.Failed)
        Finally
            RaiseEvent RecognitionCompleted()
        End Try
        Return ReturnHandler(Nothing)
    End Function

    Public Overloads Function Recognize(ByVal fp As String, Optional ByVal all As Boolean = False) As MELVANIA.Documents.OmniPageHlp.Status.Attribute
        Return Recognize(New List(Of String) From {fp}, all)
    End Function

    ''' <summary>
    ''' Only the first item is recognized, and one whose status after Append is not None is reported
    ''' with that status. Any exception, such as First on an empty collection, marks the document
    ''' OmniPageInvalid.
    ''' </summary>
    Private Overloads Function Recognize(fp As List(Of String), Optional ByVal all As Boolean = False) As MELVANIA.Documents.OmniPageHlp.Status.Attribute
        Dim oDocument As New MELVANIA.Documents.OmniPageHlp.Collection.Document(OmniPage.SupportedFilesRecognitionPdfConvertion)
        Try
            oDocument.Append(fp)

            If Not OmniPage.Installed Then
                oDocument.Modify(Status.Attribute.OmniPageNotInstalled)
                Return ReturnHandler(oDocument)
            End If


            If Not Me.OmniPage.Valid Then
                oDocument.Modify(Status.Attribute.OmniPageInvalid)
                Return ReturnHandler(oDocument)
            End If

            If Me.OmniPage.IsBusy Then
                oDocument.Modify(Status.Attribute.OmniPageBusy)
                Return ReturnHandler(oDocument)
            Else
                If oDocument.Items.First.FileStatus.Equals(Status.Attribute.None) Then
                    Return Recognize(oDocument.Items.First, all)
                Else
                    Return RecognitionCompletedHandler(oDocument.Items.First, oDocument.Items.First.FileStatus)
                End If
            End If

        Catch ex As Exception
            oDocument.Modify(Status.Attribute.OmniPageInvalid)
            Return ReturnHandler(oDocument)
        Finally
            RaiseEvent RecognitionCompleted()
        End Try
    End Function

#End Region


    Private _syncLockRecognize As ReaderWriterLock

    Private Overloads Function Recognize(ByVal item As DocumentItem, ByVal all As Boolean) As MELVANIA.Documents.OmniPageHlp.Status.Attribute
        ' Serializes recognition on this instance. A wait longer than one hour throws here, before
        ' Try, so the caller's Catch handles it.
        _syncLockRecognize.AcquireWriterLock(New TimeSpan(1, 0, 0))
        Dim pdfDocument As DalteVik.Pdf.Document = Nothing
        Try
            Dim initStatus As Status.Attribute = OmniPage.Init("")
            Select Case initStatus
                Case Status.Attribute.OmniPageNotInstalled, Status.Attribute.OmniPageInvalid
                    Return RecognitionCompletedHandler(item, initStatus)
            End Select
            ' Marking the item busy lets OmniPageProcessEnded spot an item the process left
            ' unfinished.
            item.Modify(Status.Attribute.OmniPageBusy)
            _currentItem = item
            SetExportTextFormat()

            ' Opened before loading and export so its attachments and metadata can later be copied
            ' into the exported file at the same path.
            pdfDocument = New DalteVik.Pdf.Document(item.FileInfo.FullName)

            ' LoadImages and Recognize signal success with 0; any other value ends with the
            ' matching failure status.
            If Not OmniPage.OPCore.Process.LoadImages(item.FileInfo.FullName) = 0 Then Return RecognitionCompletedHandler(item, Status.Attribute.FailedOpenFile)
            Dim eRecMode As Omnipage17.RECMODE = Omnipage17.RECMODE.RM_PROCESSALL
            If Not all Then
                eRecMode = Omnipage17.RECMODE.RM_PROCESSNOTREC
            End If
            If Not OmniPage.OPCore.Process.Recognize(eRecMode) = 0 Then Return RecognitionCompletedHandler(item, Status.Attribute.FailedRecognition)

            If Not Export(item) Then Return RecognitionCompletedHandler(item, Status.Attribute.FailedExportFile)


            RestoreMissingElements(item.FileInfo.FullName, pdfDocument)
        Catch ex As Exception
            Return RecognitionCompletedHandler(item, Status.Attribute.Failed)
        Finally
            ' This runs after the handler call of any Return inside Try, so
            ' ItemRecognitionCompleted is raised while the lock is still held and _currentItem is
            ' still set.
            If pdfDocument IsNot Nothing Then pdfDocument.Dispose()
            _syncLockRecognize.ReleaseWriterLock()
            _currentItem = Nothing
        End Try
        Return RecognitionCompletedHandler(item, Status.Attribute.Ok)
    End Function


    ''' <summary>
    ''' Attachments already in the final document are skipped and the rest are copied. A metadata
    ''' entry is skipped when the final document has the same key (ordinal) whose prefix resolves to
    ''' the same namespace. For example, key k in namespace A in both is skipped, but k in A in the
    ''' backup and in B in the final is added. Title and Author are always overwritten, then the
    ''' file is saved.
    ''' </summary>
    Private Shared Sub RestoreMissingElements(ByVal path As String, ByVal backupPdfDocument As DalteVik.Pdf.Document)

        Using finalPdfDocument As New DalteVik.Pdf.Document(path)

            For Each attachment As DalteVik.Pdf.Attachment In backupPdfDocument.Attachments
                If finalPdfDocument.Attachments.Contains(attachment) Then Continue For
                finalPdfDocument.Attachments.Add(attachment.Copy())
            Next

            For Each item As KeyValuePair(Of String, IXmpValue) In backupPdfDocument.PdfMetadata

                With item
                    If finalPdfDocument.PdfMetadata.Exists(Function(i) String.Equals(i.Key, .Key, StringComparison.Ordinal) AndAlso String.Equals( _
                            finalPdfDocument.PdfMetadata.GetNamespace(i.Value.GetPrefix()), _
                            backupPdfDocument.PdfMetadata.GetNamespace(.Value.GetPrefix()), StringComparison.Ordinal) _
                        ) Then Continue For
                    finalPdfDocument.PdfMetadata.Add(item)
                End With


            Next

            finalPdfDocument.Metadata.Title = backupPdfDocument.Metadata.Title
            finalPdfDocument.Metadata.Author = backupPdfDocument.Metadata.Author
            finalPdfDocument.Save()
        End Using


    End Sub

    ''' <summary>
    ''' A None status leaves the item's status as it is but still raises the event. A Nothing item
    ''' raises nothing, and the given status is always returned.
    ''' </summary>
    Private Function RecognitionCompletedHandler(ByVal item As DocumentItem, Optional ByVal resultStatus As Status.Attribute = Status.Attribute.None) As MELVANIA.Documents.OmniPageHlp.Status.Attribute
        If item IsNot Nothing Then
            If Not resultStatus = Status.Attribute.None Then item.Modify(resultStatus)
            RaiseEvent ItemRecognitionCompleted(item)
        End If
        Return resultStatus
    End Function

    Protected Overrides Sub OmniPageProcessEnded()
        ' An item still marked OmniPageBusy here was never finished by Recognize, so it is logged
        ' and marked Failed.
        If _currentItem IsNot Nothing AndAlso _currentItem.FileStatus = Status.Attribute.OmniPageBusy Then
            Logger.Log(My.Resources.Failed, LogLevel.Error, Nothing)
            RecognitionCompletedHandler(_currentItem, Status.Attribute.Failed)
        End If
    End Sub

End Class

End Namespace
