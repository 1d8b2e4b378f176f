' Wraps toolkit go-to actions that jump to a page, keeping the library Page next to the toolkit
' action so callers can read the target without going through the toolkit. GoToAction targets the
' page itself, while XYZAction targets an explicit XYZ destination on it; both report
' ActionType.GoTo.
Imports MELVANIA.Documents.Pdf.Actions

Namespace Pdf.Actions
	Public Class GoToAction
		Inherits ActionBase(Of Aspose.Pdf.Annotations.GoToAction)
		Implements IAsposePdfAction

		Private _Page As Page

		Public Sub New(page As Page)
			Me.New(page, New Aspose.Pdf.Annotations.GoToAction(page.NestedObject))
		End Sub

		Friend Sub New(page As Page, action As Aspose.Pdf.Annotations.PdfAction)
			MyBase.New(action)
			_Page = page
		End Sub

		''' <summary>The wrapped toolkit action, which annotations, widgets and outlines write into the PDF.</summary>
		Private ReadOnly Property AsposeAction As Aspose.Pdf.Annotations.PdfAction Implements IAsposePdfAction.Action
			Get
				Return Action
			End Get
		End Property

		Public Overrides ReadOnly Property ActionType As ActionType
			Get
				Return ActionType.GoTo
			End Get
		End Property

		Public ReadOnly Property Page As Page
			Get
				Return _Page
			End Get
		End Property

	End Class

	Public Class XYZAction
		Inherits GoToAction

		Public Sub New(page As Page)
			' Left, top and zoom are all 0; under the PDF standard a zoom of 0 keeps the viewer's
			' current zoom.
			MyBase.New(page, New Aspose.Pdf.Annotations.GoToAction(New Aspose.Pdf.Annotations.XYZExplicitDestination(page.NestedObject, 0, 0, 0)))
		End Sub

	End Class
End Namespace
