Imports ObroFen.Data.Storage

Namespace Interfaces
  ''' <summary>
  ''' The value buffer of a column: one slot per row storage index, with per-language buffers where
  ''' the column supports them.
  ''' </summary>
  Friend Interface IModelColumnStorage
    Inherits IBuffer

    Function AppendMULCapability(column As Data.ModelColumn) As StorageManager.Storage
    Function CancelMULCapability() As StorageManager.Storage
    Function SetMULStorage(mulId As String, storage As StorageManager.Storage) As Boolean

  End Interface
End Namespace
