Namespace Pdf.Annotations
	''' <summary>
	''' Closed set of note icons, reachable only through the shared fields.
	''' </summary>
	Public Class IconName
		Inherits Enumeration

#Region "Constructors"

		Private Sub New(id As Integer, name As String)
			MyBase.New(id, name)
		End Sub
#End Region

#Region "Static Fields and Types"
		Public Shared ReadOnly Note As IconName
		Public Shared ReadOnly Comment As IconName
		Public Shared ReadOnly Key As IconName
		Public Shared ReadOnly Help As IconName
		Public Shared ReadOnly NewParagraph As IconName
		Public Shared ReadOnly Paragraph As IconName
		Public Shared ReadOnly Insert As IconName
		Public Shared ReadOnly Check As IconName
		Public Shared ReadOnly Cross As IconName
		Public Shared ReadOnly Circle As IconName
		Public Shared ReadOnly Star As IconName

		Shared Sub New()
			' This counter starts at 0, not -1 as in the other enumerations. Increment returns the
			' new value, so Note gets id 1 and Star gets 11. No icon has id 0.
			Dim i As Integer = 0
			Note = New IconName(System.Threading.Interlocked.Increment(i), "Note")
			Comment = New IconName(System.Threading.Interlocked.Increment(i), "Comment")
			Key = New IconName(System.Threading.Interlocked.Increment(i), "Key")
			Help = New IconName(System.Threading.Interlocked.Increment(i), "Help")
			NewParagraph = New IconName(System.Threading.Interlocked.Increment(i), "NewParagraph")
			Paragraph = New IconName(System.Threading.Interlocked.Increment(i), "Paragraph")
			Insert = New IconName(System.Threading.Interlocked.Increment(i), "Insert")
			Check = New IconName(System.Threading.Interlocked.Increment(i), "Check")
			Cross = New IconName(System.Threading.Interlocked.Increment(i), "Cross")
			Circle = New IconName(System.Threading.Interlocked.Increment(i), "Circle")
			Star = New IconName(System.Threading.Interlocked.Increment(i), "Star")
		End Sub

#End Region

	End Class
End Namespace
