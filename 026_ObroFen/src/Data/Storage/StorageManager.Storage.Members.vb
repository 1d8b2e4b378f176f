Namespace Data.Storage
	Partial Friend Class StorageManager
		' The buffer members each storage kind gives.
		Partial Friend MustInherit Class Storage

			''' <summary>
			''' True where the storage keeps per-language buffers.
			''' </summary>
			Public ReadOnly Property MULSupported As Boolean

			Public MustOverride ReadOnly Property Capacity As Integer Implements Interfaces.IBuffer.Capacity
			Public MustOverride Sub Copy(sourceIndex As Integer, destinationIndex As Integer) Implements Interfaces.IBuffer.Copy
			Public MustOverride Sub Move(sourceIndex As Integer, destinationIndex As Integer) Implements Interfaces.IBuffer.Move
			Public MustOverride Function GetValueAsObject(index As Integer) As Object Implements Interfaces.IBuffer.GetValueAsObject
			Public MustOverride Function GetValueAsObject(index As Integer, mulId As String) As Object Implements Interfaces.IBuffer.GetValueAsObject
			Public MustOverride Function TryGetValueAsObject(index As Integer, ByRef value As Object) As Boolean Implements Interfaces.IBuffer.TryGetValueAsObject
			Public MustOverride Function TryGetValueAsObject(index As Integer, mulId As String, ByRef value As Object) As Boolean Implements Interfaces.IBuffer.TryGetValueAsObject
			Public MustOverride Sub SetValueAsObject(index As Integer, value As Object) Implements Interfaces.IBuffer.SetValueAsObject
			Public MustOverride Sub SetValueAsObject(index As Integer, mulId As String, value As Object) Implements Interfaces.IBuffer.SetValueAsObject
			Public MustOverride Sub StreamIn(index As Integer, value As Object) Implements Interfaces.IBuffer.StreamIn
			Public MustOverride Function StreamOut(index As Integer) As Object Implements Interfaces.IBuffer.StreamOut
			Public MustOverride Function TrySetValueAsObject(index As Integer, value As Object) As Boolean Implements Interfaces.IBuffer.TrySetValueAsObject
			Public MustOverride Function TrySetValueAsObject(index As Integer, mulId As String, value As Object) As Boolean Implements Interfaces.IBuffer.TrySetValueAsObject
			Public MustOverride Sub Reset(index As Integer) Implements Interfaces.IBuffer.Reset
			Public MustOverride Sub Resize(capacity As Integer, preserveItems As Boolean) Implements Interfaces.IBuffer.Resize

		End Class

		' A typed storage gives either the GetValue family (IBuffer) or the shorter [Get] family;
		' each family reads through the other where a storage gives only one.
		Partial Friend MustInherit Class Storage(Of TProperty)

			Public Overridable Function GetValue(index As Integer) As TProperty Implements Interfaces.Generic.IBuffer(Of TProperty).GetValue
				Return [Get](index)
			End Function

			Public Overridable Function GetValue(index As Integer, mulId As String) As TProperty Implements Interfaces.Generic.IBuffer(Of TProperty).GetValue
				Return [Get](index, mulId)
			End Function

			Public Overridable Sub SetValue(index As Integer, value As TProperty) Implements Interfaces.Generic.IBuffer(Of TProperty).SetValue
				[Set](index, value)
			End Sub

			Public Overridable Sub SetValue(index As Integer, mulId As String, value As TProperty) Implements Interfaces.Generic.IBuffer(Of TProperty).SetValue
				[Set](index, mulId, value)
			End Sub

			Public Overridable Function TryGetValue(index As Integer, ByRef value As TProperty) As Boolean Implements Interfaces.Generic.IBuffer(Of TProperty).TryGetValue
				Return TryGet(index, value)
			End Function

			Public Overridable Function TryGetValue(index As Integer, mulId As String, ByRef value As TProperty) As Boolean Implements Interfaces.Generic.IBuffer(Of TProperty).TryGetValue
				Return TryGet(index, mulId, value)
			End Function

			Public Overridable Function TrySetValue(index As Integer, value As TProperty) As Boolean Implements Interfaces.Generic.IBuffer(Of TProperty).TrySetValue
				Return TrySet(index, value)
			End Function

			Public Overridable Function TrySetValue(index As Integer, mulId As String, value As TProperty) As Boolean Implements Interfaces.Generic.IBuffer(Of TProperty).TrySetValue
				Return TrySet(index, mulId, value)
			End Function

			Public Overridable Function [Get](index As Integer) As TProperty
				Return GetValue(index)
			End Function

			Public Overridable Function [Get](index As Integer, mulId As String) As TProperty
				Return GetValue(index, mulId)
			End Function

			Public Overridable Sub [Set](index As Integer, value As TProperty)
				SetValue(index, value)
			End Sub

			Public Overridable Sub [Set](index As Integer, mulId As String, value As TProperty)
				SetValue(index, mulId, value)
			End Sub

			Public Overridable Function TryGet(index As Integer, ByRef value As TProperty) As Boolean
				Return TryGetValue(index, value)
			End Function

			Public Overridable Function TryGet(index As Integer, mulId As String, ByRef value As TProperty) As Boolean
				Return TryGetValue(index, mulId, value)
			End Function

			Public Overridable Function TrySet(index As Integer, value As TProperty) As Boolean
				Return TrySetValue(index, value)
			End Function

			Public Overridable Function TrySet(index As Integer, mulId As String, value As TProperty) As Boolean
				Return TrySetValue(index, mulId, value)
			End Function

		End Class
	End Class
End Namespace
