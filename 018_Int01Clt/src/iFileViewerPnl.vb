''' <summary>
''' View panel holding an IDocumentViewer that can also show an empty page with optional text.
''' </summary>
Public Interface IFileViewerPnl
    Inherits IViewPanel

    Sub ShowEmptyPage(Optional ByVal emptyPageText As String = Nothing)
    ReadOnly Property FileViewer() As MELVANIA.Controls.IDocumentViewer

End Interface
