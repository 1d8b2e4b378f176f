' A Boolean storage that holds nothing and answers True for every slot. Every read returns True,
' and GetStorage builds an all-True array. Every write and every array operation is ignored, and
' Capacity is 0. The setters that report success accept only True, since that is the only value
' the storage can represent.
Imports System.Runtime.CompilerServices
Imports ObroFen.Utils.Exceptions.ModelPropertySetException

Namespace Data.Storage
	Partial Friend Class StorageManager
		Public Class ThisExpressionStorage
			Inherits Storage(Of Boolean)

#Region "Declarations"


#End Region

#Region "Public members"

			Public Overrides ReadOnly Property Capacity() As Integer
				Get
					Return 0
				End Get
			End Property

			Public Overrides Sub Copy(sourceIndex As Integer, destinationIndex As Integer)

			End Sub

			Public Overrides Function [Get](index As Integer) As Boolean
				Return True
			End Function

			Public Overrides Function [Get](index As Integer, mulId As String) As Boolean
				Return True
			End Function

			''' <summary>
			''' Fills a fresh array of storageSize two slots per step, with a tail for odd sizes:
			''' size 5 sets 0-1 and 2-3 in the loop and 4 afterwards, while size 0 gives an empty
			''' array.
			''' </summary>
			Protected Overrides Function GetStorage(storageSize As Integer) As Boolean()
				Dim result(storageSize - 1) As Boolean
				For i As Integer = 0 To storageSize - 2 Step 2
					result(i) = True
					result(i + 1) = True
				Next
				If (storageSize And 1) = 1 Then result(storageSize - 1) = True
				Return result
			End Function

			Public Overrides Function GetValueAsObject(index As Integer) As Object
				Return True
			End Function

			Public Overrides Function GetValueAsObject(index As Integer, mulId As String) As Object
				Return True
			End Function

			Public Overrides Sub Move(sourceIndex As Integer, destinationIndex As Integer)

			End Sub

			Public Overrides Sub Reset(index As Integer)

			End Sub

			Public Overrides Sub Resize(capacity As Integer, preserveItems As Boolean)

			End Sub

			''' <summary>
			''' Nothing is stored, because every later read returns True regardless of what was
			''' written.
			''' </summary>
			Public Overrides Sub [Set](index As Integer, value As Boolean)

			End Sub

			Public Overrides Sub [Set](index As Integer, mulId As String, value As Boolean)

			End Sub

			Protected Overrides Sub SetStorage(storage As Boolean(), storageSize As Integer)
			End Sub

			Public Overrides Sub SetValueAsObject(index As Integer, value As Object)

			End Sub

			Public Overrides Sub SetValueAsObject(index As Integer, mulId As String, value As Object)

			End Sub

			Public Overrides Sub StreamIn(index As Integer, value As Object)

			End Sub

			Public Overrides Function StreamOut(index As Integer) As Object
				Return True
			End Function

			Public Overrides Function TryGet(index As Integer, ByRef value As Boolean) As Boolean
				value = True
				Return True
			End Function

			Public Overrides Function TryGet(index As Integer, mulId As String, ByRef value As Boolean) As Boolean
				value = True
				Return True
			End Function

			Public Overrides Function TryGetValueAsObject(index As Integer, ByRef value As Object) As Boolean
				value = True
				Return True
			End Function

			Public Overrides Function TryGetValueAsObject(index As Integer, mulId As String, ByRef value As Object) As Boolean
				value = True
				Return True
			End Function

			''' <summary>
			''' Reports success only for True; False is refused because reads would still return
			''' True.
			''' </summary>
			Public Overrides Function TrySet(index As Integer, value As Boolean) As Boolean
				If value Then Return True
				Return False
			End Function

			Public Overrides Function TrySet(index As Integer, mulId As String, value As Boolean) As Boolean
				If value Then Return True
				Return False
			End Function

			''' <summary>
			''' The converted value doubles as the result: True is accepted, while False or an
			''' unconvertible value yields False, and nothing is stored either way.
			''' </summary>
			Public Overrides Function TrySetValueAsObject(index As Integer, value As Object) As Boolean
				Try
					Return CType(value, Boolean)
				Catch
					Return False
				End Try
			End Function

			Public Overrides Function TrySetValueAsObject(index As Integer, mulId As String, value As Object) As Boolean
				Try
					Return CType(value, Boolean)
				Catch
					Return False
				End Try
			End Function

#End Region

		End Class

	End Class

End Namespace
