' String-keyed property bag for a document that also raises change notifications. It exposes typed
' status flags such as import marking, read-only mode, tree visibility and synchronization, plus
' an error slot and the initial description. The factory creates new instances.
Imports MELVANIA.Data.Mining

Namespace P6.DOVE
  Public Interface IExtendedDocumentPropertyCollection
    Inherits IDictionary(Of String, Object)
    Inherits Global.System.ComponentModel.INotifyPropertyChanged

#Region "Properties"
    Property [Error] As Exception
    Property InitialDescription As String
    Property IsCheckboxEnabled As Boolean
    Property IsDeterminingCompleted As Boolean
    Property IsDoveHashDetectionEnabled As Boolean
    Property IsMarkedForImport As Boolean
    Property IsReadOnlyMode As Boolean
    Property IsSynchronized As Boolean
    Property IsVisibleInTreeList As Boolean
#End Region

  End Interface

  Public Interface IExtendedDocumentPropertyCollectionFactory
    Function Create() As IExtendedDocumentPropertyCollection
  End Interface
End Namespace
