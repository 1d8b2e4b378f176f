''' <summary>
''' IApdx adds to a data document its pKey and context, the Guid of the calling document, the raw
''' DataSet and a factory for open commands bound to a view panel; IApdxPnl is a view panel that
''' opens such documents by pKey and context, exposes the selected row and can show an empty page.
''' </summary>
Public Interface IApdx
    Inherits IDataDocument, IModelDocumentProvider

    Function CreateCmdOpenCommand(ByVal panel As IViewPanel) As IcmdOpenCommand
    ReadOnly Property ApdxDocPkey() As String
    ReadOnly Property ApdxDocContext() As String
    ReadOnly Property CallingClsDocumentIdentifer() As Guid
    ReadOnly Property RawData() As DataSet
End Interface

Public Interface IApdxPnl
    Inherits IViewPanel

    Sub OpenDocument(ByVal pkey As String, ByVal context As String, ByVal selectedRow As ObroFen.Data.ModelRowBase)
    ReadOnly Property IsAppendixFromList() As Boolean
    ReadOnly Property SelectedRow() As ObroFen.Data.ModelRowBase
    ReadOnly Property ApdxDocument() As IApdx
    Sub ShowEmptyPage(Optional ByVal emptyPageText As String = Nothing)
    Sub OnNeedDocument(ByVal context As String, ByVal pkey As String, ByRef doc As IDocument, Optional ByVal parentDoc As IDocument = Nothing)
End Interface
