''' <summary>
''' Describes a list that tracks row edits: changes are read whole or narrowed to given primary keys
''' or rows, then accepted or rejected. Rows are found by primary key or row identifier, and
''' asynchronous writing is a flag with its own change event.
''' </summary>
Public Interface IEditableList

    Sub AcceptChanges()

    Property AllowAsynchronousWriteData As Boolean
    Event AllowAsynchronousWriteDataChanged As EventHandler
    ReadOnly Property AllowExpandEmptyDetails As Boolean
    Property AllowNew As Boolean
    ReadOnly Property ContainsChanges As Boolean
    Function GetChanges() As DataTable
    Function GetChanges(ByVal pkeys() As String) As DataTable
    Function GetChanges(ByVal rows() As ObroFen.Data.ModelRowBase) As DataTable

    Sub RejectChanges()
    ReadOnly Property RowIdentifier(ByVal row As ObroFen.Data.ModelRowBase) As String
    Function SelectRow(ByVal pKeyOrRowIdentifier As String) As ObroFen.Data.ModelRowBase

    ReadOnly Property SyncObject As Object

End Interface
