' MELVANIA.Controls.IDocumentViewer: the document viewer contract that IFileViewerPnl.FileViewer
' returns (no member of it is called here).
Namespace Global.MELVANIA.Controls

    ''' <summary>A control that shows a document file (successor of Int01Clt.IFileViewer).</summary>
    Public Interface IDocumentViewer
    End Interface

End Namespace
