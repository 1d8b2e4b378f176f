Imports MELVANIA.Documents.Pdf.Actions

Namespace Pdf.Actions
	''' <summary>
	''' Wraps a toolkit action in the action class of its kind; no action gives Nothing.
	''' </summary>
	Friend NotInheritable Class ActionFactory

		Private Sub New()
		End Sub

		Friend Shared Function Create(action As Aspose.Pdf.Annotations.PdfAction) As IAction
			Select Case True
				Case action Is Nothing
					Return Nothing
				Case TypeOf action Is Aspose.Pdf.Annotations.GoToURIAction
					Return New UriAction(DirectCast(action, Aspose.Pdf.Annotations.GoToURIAction))
				Case TypeOf action Is Aspose.Pdf.Annotations.JavascriptAction
					Return New JavaScriptAction(DirectCast(action, Aspose.Pdf.Annotations.JavascriptAction))
				Case Else
					Return New Action(action)
			End Select
		End Function

	End Class

	''' <summary>An action that runs a script.</summary>
	Public Class JavaScriptAction
		Inherits ActionBase(Of Aspose.Pdf.Annotations.JavascriptAction)
		Implements IJavaScriptAction, IAsposePdfAction

		Friend Sub New(action As Aspose.Pdf.Annotations.JavascriptAction)
			MyBase.New(action)
		End Sub

		''' <summary>The wrapped toolkit action, which annotations, widgets and outlines write into the PDF.</summary>
		Private ReadOnly Property AsposeAction As Aspose.Pdf.Annotations.PdfAction Implements IAsposePdfAction.Action
			Get
				Return Action
			End Get
		End Property

		Public Overrides ReadOnly Property ActionType As ActionType
			Get
				Return ActionType.JavaScript
			End Get
		End Property

		Public Property JavaScript As String Implements IJavaScriptAction.JavaScript
			Get
				Return Action.Script
			End Get
			Set(value As String)
				Action.Script = value
			End Set
		End Property
	End Class

	''' <summary>A script of the document (run when the document opens), stored under its name.</summary>
	Public Class DocumentJavaScriptAction
		Inherits JavaScriptAction
		Implements IDocumentJavaScriptAction

		Public Sub New(name As String, javaScript As String)
			MyBase.New(New Aspose.Pdf.Annotations.JavascriptAction(javaScript))
			_Name = name
		End Sub

		Private ReadOnly _Name As String

		Public ReadOnly Property Name As String Implements IDocumentJavaScriptAction.Name
			Get
				Return _Name
			End Get
		End Property
	End Class
End Namespace
