''' <summary>
''' Marked Obsolete in favour of IDocumentViewer. Describes a file viewer that opens a file with
''' passages and highlight text, moves to document start, end, a page or a bookmark, sets a default
''' location, goes back and forward, prints and saves. It exposes page number and count, zoom mode,
''' layout and zoom. LoadFileComplete and RequestClose are its events, and LastException exposes the
''' last error.
''' </summary>
<Obsolete("Stattdessen Shared\Common\BS.Controls.Interfaces\IDocumentViewer(Extensions) verwenden")>
Public Interface IFileViewer
    Function openFile(ByVal fileName As String, ByVal passages As DataTable, ByVal HighlightingText As String) As Boolean

    Sub closeFile()
    Sub refresh()

    Enum enumMoveTargets
        docBegin
        docEnd
        page
        bookmark
    End Enum
    Function moveTo(ByVal moveTarget As enumMoveTargets, Optional ByVal param As Object = Nothing) As Boolean
    Sub setDefaultLocation(ByVal moveTarget As enumMoveTargets, Optional ByVal location As Object = Nothing)

    Sub close()

    ReadOnly Property LastException() As Exception

    Sub print(Optional ByVal UserPrompt As Boolean = True)
    Sub save()

    Property Bookmarks() As System.Xml.XmlDocument
    Property Passages() As DataTable
    Function GetFileName() As String
    Function GetFullPath() As String

    Sub GoBack()
    Sub GoForward()

    Property BarManBridge() As IToolManager

    Event RequestClose(ByVal sender As Object, ByVal e As EventArgs)

    Event LoadFileComplete()

    Property PageNumber() As Integer
    ReadOnly Property PageCount() As Integer
    Property ZoomMode() As PatConstants.enumFileViewer.ZoomMode
    Property DisplayLayout() As PatConstants.enumFileViewer.DisplayLayout
    Property Zoom() As Double
    Property Bookmark() As String

End Interface
