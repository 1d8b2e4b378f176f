' Contract for an undoable item identified by a string, with Undo, Redo and a Disposed event.
Namespace Interfaces
	Public Interface IUndoProvider
		Inherits IDisposable

		ReadOnly Property Identifier() As String

		Sub Redo()
		Sub Undo()

		Event Disposed As EventHandler(Of DisposedEventArgs)

		''' <summary>
		''' Carries the identifier of the disposed provider, which is fixed at construction.
		''' </summary>
		Class DisposedEventArgs
			Inherits EventArgs
			Public Sub New(ByVal identifier As String)
				MyBase.New()
				_identifier = identifier
			End Sub
			Public ReadOnly Property Identifier() As String
				Get
					Return _identifier
				End Get
			End Property
			Private _identifier As String
		End Class

	End Interface
End Namespace
