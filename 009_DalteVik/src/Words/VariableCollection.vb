' Exposes a Word document's variables as a collection and passes every add, lookup, removal, count
' and enumeration straight to Document.Variables. It holds a reference to the document but does
' not own it, and Dispose only drops that reference.
Imports Aspose.Words
Imports System.Collections

Namespace Words
	Public Class VariableCollection
		Implements IEnumerable
		Implements IDisposable

		''' <summary>
		''' Dispose clears this field, so any member called afterwards fails with a
		''' NullReferenceException.
		''' </summary>
		Friend Document As Aspose.Words.Document

		Private disposedValue As Boolean						' So ermitteln Sie überflüssige Aufrufe
		Protected Overridable Sub Dispose(disposing As Boolean)
			If Not Me.disposedValue Then
				If disposing Then
					Me.Document = Nothing
				End If
			End If
			' This is set even on repeat calls, which already find it True, so calling Dispose
			' twice does nothing more.
			Me.disposedValue = True
		End Sub

		' IDisposable
		Public Sub Dispose() Implements IDisposable.Dispose
			' Ändern Sie diesen Code nicht. Fügen Sie oben in Dispose (disposing as Boolean) Bereinigungscode ein.
			Me.Dispose(True)
			GC.SuppressFinalize(Me)
		End Sub

		''' <summary>
		''' The document is passed ByRef but only read, so the caller's variable never changes.
		''' </summary>
		Friend Sub New(ByRef doc As Aspose.Words.Document)
			Me.Document = doc
		End Sub

		Public Sub Add(name As String, value As String)
			Me.Document.Variables.Add(name, value)
		End Sub

		Public Sub Clear()
			Me.Document.Variables.Clear()
		End Sub

		Public Function Contains(name As String) As Boolean
			Return Me.Document.Variables.Contains(name)
		End Function

		Public Sub Remove(name As String)
			Me.Document.Variables.Remove(name)
		End Sub

		Public Sub RemoveAt(index As Int32)
			Me.Document.Variables.RemoveAt(index)
		End Sub

		Public ReadOnly Property Count() As Int32
			Get
				Return Me.Document.Variables.Count
			End Get
		End Property

		Default Public Property Item(name As String) As String
			Get
				Return Me.Document.Variables(name)
			End Get

			Set(value As String)
				Me.Document.Variables(name) = value
			End Set
		End Property

		Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Me.Document.Variables.GetEnumerator()
		End Function
	End Class
End Namespace
