' Obsolete alias of UriAction: both constructors hand their URI action straight to UriAction, and
' Dispose is empty, so disposing an instance changes nothing.
Imports MELVANIA.Documents.Pdf.Actions

Namespace Pdf.Actions
	<Obsolete("jdo 11.05.2020: Use UriAction instead!")>
	Public Class GoToUriAction
		Inherits UriAction
		Implements IDisposable

		<Obsolete("jdo 11.05.2020: Will be removed.")>
		Public Overloads Sub Dispose() Implements IDisposable.Dispose

		End Sub

		Friend Sub New(action As Aspose.Pdf.Annotations.GoToURIAction)
			MyBase.New(action)
		End Sub

		Public Sub New(destination As String)
			MyBase.New(New Aspose.Pdf.Annotations.GoToURIAction(destination))
		End Sub

	End Class

End Namespace
