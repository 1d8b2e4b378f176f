' Base for OCR helpers that own a lazily created OmniPage engine wrapper and a document collection
' limited to the engine's supported file types. The WithEvents handler forwards the engine's
' ProcessEnded event to OmniPageProcessEnded in derived classes. Those classes can export
' recognized text next to each source file and summarize the collection's statuses with
' ReturnHandler. Disposing clears both objects and drops the references, so the properties would
' create fresh ones afterwards.
Imports NET = System.IO

Namespace OmniPageHlp
Public MustInherit Class BaseClass 'Helper class

    Implements IDisposable

    Private disposedValue As Boolean

    Protected _documents As Collection.Document = Nothing
    ''' <summary>
    ''' WithEvents ties the engine's ProcessEnded event to the handler below; setting this to
    ''' Nothing during disposal also detaches that handler.
    ''' </summary>
    Private WithEvents _omniPage As OmniPage = Nothing

#Region "Events"

    Protected MustOverride Sub [OmniPageProcessEnded]()

#End Region

#Region "Methods"

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
                If (_documents IsNot Nothing) Then _documents.Clear()
                If (_omniPage IsNot Nothing) Then
                    _omniPage.Clear()
                End If
            End If

            _documents = Nothing
            _omniPage = Nothing
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

#Region "Public Properties"

    Public ReadOnly Property Documents() As Collection.Document
        Get
            If (_documents Is Nothing) Then
                ' The collection is built from the engine's supported types, so reading Documents
                ' also creates the OmniPage object.
                _documents = New Collection.Document(OmniPage.SupportedFilesRecognitionPdfConvertion)
            End If
            Return _documents
        End Get
    End Property

    Public ReadOnly Property OmniPage() As OmniPage
        Get
            If (_omniPage Is Nothing) Then
                _omniPage = New OmniPage
            End If
            Return _omniPage
        End Get
    End Property

#End Region

#Region "Friend Methods"

    ''' <summary>
    ''' clears omnipage object and calculates most occured file status
    ''' </summary>
    ''' <param name="iDocuments">Documents omnipagehlp.collection</param>
    Protected Friend Function ReturnHandler(Optional ByVal iDocuments As Collection.Document = Nothing) As Status.Attribute
        Me.OmniPage.Clear()

        If (iDocuments Is Nothing) Then
            iDocuments = Me.Documents
        End If

        Dim list = iDocuments.Items
        ' Counting distinct statuses: an empty collection counts as Ok, a single shared status is
        ' returned as is, and any mix, such as Ok plus NotSupported, becomes Incomplete.
        Dim distinctStatusCount As Integer = list.Select(Function(item) item.FileStatus).Distinct.Count
        Dim fs As Status.Attribute
        Select Case distinctStatusCount
            Case 0
                fs = Status.Attribute.Ok
            Case 1
                fs = iDocuments.Items.First.FileStatus
            Case Else
                fs = Status.Attribute.Incomplete
        End Select

        Return fs
    End Function

    ''' <summary>
    ''' checks souce and target extension returns target path
    ''' </summary>
    ''' <param name="item">Documentitem omnipagehlp.collection</param>
    Friend Function ExportTextTarget(ByVal item As MELVANIA.Documents.OmniPageHlp.Collection.DocumentItem) As String
        Dim targetPath As String = String.Empty
        ' Keeps the source directory and base name but swaps the extension for that of the
        ' engine's export text format, so scans\a.tif maps to scans\a plus that extension.
        targetPath = Global.System.IO.Path.Combine(item.FileInfo.Directory.FullName, Global.System.IO.Path.GetFileNameWithoutExtension(item.FileInfo.Name)) & CType(OmniPage.OPCore.Process.ExportTextFormat, Omnipage17.ExportTextFormat).Extension
        Return targetPath
    End Function

    Friend Function [Export](ByVal item As MELVANIA.Documents.OmniPageHlp.Collection.DocumentItem) As Boolean
        Dim success As Boolean = True
        Dim tmpfn As String = MELVANIA.IO.Path.GetTempFilePath(".PDF")

        ' Exports to a temporary file first; a nonzero result code counts as failure and skips the
        ' copy to the target.
        Dim exportResult As Integer = OmniPage.OPCore.Process.ExportDocument(tmpfn)

        If (exportResult <> 0) Then
            success = False
        End If

        If success AndAlso (Not MELVANIA.Documents.Utils.IO.File.Copy(tmpfn, ExportTextTarget(item), True)) Then
            success = False
        End If

        ' The temporary file is deleted whether or not the export succeeded, using the retry count
        ' and delay passed to TryInvoke.
        MELVANIA.Core.Invoker.TryInvoke(Sub() Global.System.IO.File.Delete(tmpfn), 5, TimeSpan.FromMilliseconds(500))

        Return success
    End Function

#End Region

#Region "EventHandler"

    Private Sub _omniPage_ProcessEnded() Handles _omniPage.ProcessEnded
        OmniPageProcessEnded()
    End Sub

#End Region

End Class
End Namespace
