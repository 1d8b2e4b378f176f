''' <summary>
''' Combines model-document access and editable-list change tracking into one list document. The
''' listing ModelTable comes with its primary-key column index, list and query keys, a description,
''' a start row, a settable virtual row count and the current row count. AdaptListing updates the
''' listing for an old pkey with optional delete or new flags. Selection is exposed as one row and
''' as several rows, each with its own change event. Editing uses IsEditable, EnsureTransaction,
''' ReadListRows and pattern-value copying into a row, and file viewer, XDoc, quick view and query
''' document members link the list to related documents.
''' </summary>
Public Interface IListDocument
    Inherits IModelDocumentProvider,
        IEditableList

    ReadOnly Property PKeyColIndex As Integer
    Function ContainsKey(ByVal pKey As String) As Boolean
    ReadOnly Property ColumnWithFunctionIndex(ByVal func As String) As Integer
    ReadOnly Property ListingTable() As ObroFen.Data.ModelTable
    ReadOnly Property OnSelectionFunction() As String

    ReadOnly Property ListPKey() As String
    ReadOnly Property QeryPKey() As String
    ReadOnly Property QeryDescription() As String

    ReadOnly Property StartRow() As Integer
    Property RowCountVirtual() As Integer
    ReadOnly Property RowCountCurrent() As Integer

    Sub AdaptListing(ByVal oldPKey As String, ByVal tabListing As DataTable, Optional ByVal bDelete As Boolean = False, Optional ByVal bNew As Boolean = False)

    ReadOnly Property HierarchicalList As Boolean

    Sub getXDOCDocument(pkey As String, Optional highlightedtext As String = Nothing)

    Sub GetApdxForSelectedRow()

    Property KeepInMemory() As Boolean


    ReadOnly Property IsEditable() As Boolean
    Function EnsureTransaction() As Boolean

    ReadOnly Property EditableList() As IEditableList
    Sub CopyPatternValues(patternKey As String, copyTo As ObroFen.Data.ModelRowBase)
    Function ReadListRows(ByVal forUpdate As Boolean, ByVal ParamArray pKeys() As String) As Object

    ReadOnly Property AllowNewRow() As Boolean
    ReadOnly Property NewRowPattern() As String
    ReadOnly Property QuickViewPkey(Optional listPKey As String = Nothing) As String
    Function GetQuickViewDocument(Optional listPKey As String = Nothing) As IDataDocument

    Property SelectedRow() As ObroFen.Data.ModelRowBase
    Property SelectedRows() As ObroFen.Data.ModelRowBase()
    Event SelectedRowChanged(ByVal sender As Object, ByVal e As EventArgs)
    Event SelectedRowsChanged()
    Event RowsChanged(ByVal sender As Object, ByVal e As EventArgs)
    Sub HideXDocPanels()

    Property IsLastChanged_ListContinued() As Boolean

    Sub ShowXdocAndHighlightText(ByVal text As String)

    ReadOnly Property ListDefinition(Optional ByVal listPKey As String = Nothing) As ObroFen.Data.ModelRowBase
    ReadOnly Property ListDefinitionMainRow() As ObroFen.Data.ModelRowBase
    Property IsPreloadDocument() As Boolean
    ReadOnly Property IsModalList() As Boolean

    Sub ShowFileViewer(ByVal filedoc As IFileDocument, Optional ByVal forEditList As Boolean = False)
    Function GetQeryDocument() As IQery
    Function GetValueList(InfoContext As String, QMode As String, InfoCondParam As String) As ObroFen.Data.ModelRowContainer

    ReadOnly Property FilterTable() As ObroFen.Data.ModelTable
    Sub AutoFillValuesIfEmpty()
End Interface
