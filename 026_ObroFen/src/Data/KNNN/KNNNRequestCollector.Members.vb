Namespace Data.KNNN

	Partial Public Class KNNNRequestCollectorFactory

		Partial Protected Class KNNNRequestCollector

			Private ReadOnly Property IKNNNRequestCollector_ItemArray(requestId As Int32) As Object() Implements IKNNNRequestCollector.ItemArray
				Get
					Return ItemArray(requestId)
				End Get
			End Property

			Private ReadOnly Property IKNNNRequestCollector_ItemArray(tableId As Int32, refId As String) As Object() Implements IKNNNRequestCollector.ItemArray
				Get
					Return ItemArray(tableId, refId)
				End Get
			End Property

		End Class

	End Class

	''' <summary>
	''' Gives a document type the id of its lookup (KNNN) requests; documents without it get none.
	''' </summary>
	<AttributeUsage(AttributeTargets.Class, Inherited:=True, AllowMultiple:=False)>
	Public Class KNNNRequestAttribute
		Inherits Attribute

		Public ReadOnly Property Id As Integer

		Public Sub New(id As Integer)
			Me.Id = id
		End Sub

	End Class

End Namespace
