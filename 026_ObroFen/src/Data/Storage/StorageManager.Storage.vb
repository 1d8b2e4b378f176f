' Base for every column storage, holding the default MUL behaviour. Appending or cancelling MUL
' capability returns the same storage, and SetMULStorage reports False. Only subclasses that
' override these members keep separate storages per mulId.
Namespace Data.Storage
	Partial Friend Class StorageManager
		Partial Friend MustInherit Class Storage
			Implements Interfaces.IBuffer, Interfaces.IModelColumnStorage

			Protected Sub New()
			End Sub

			Protected Sub New(mulSupported As Boolean)
				Me.MULSupported = mulSupported
			End Sub

			Public Overridable Function AppendMULCapability(column As ModelColumn) As Storage Implements Interfaces.IModelColumnStorage.AppendMULCapability
				Return Me
			End Function

			Public Overridable Function CancelMULCapability() As Storage Implements Interfaces.IModelColumnStorage.CancelMULCapability
				Return Me
			End Function

			Public Overridable Function SetMULStorage(mulId As String, storage As Storage) As Boolean Implements Interfaces.IModelColumnStorage.SetMULStorage
				Return False
			End Function

		End Class
	End Class
End Namespace
