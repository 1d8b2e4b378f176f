' Obsolete path-loading wrappers that forward their arguments unchanged to the matching Load
' overload.
Imports MELVANIA.Documents.Loading

Namespace Pdf
	Partial Public Class DocumentBase

#Region " Load "

		<Obsolete("31.08.2020 jdo: Use Load(...) instead!")>
		Public Overridable Overloads Sub LoadFile(ByVal path As String, ByVal mimeType As String)
			Load(path, mimeType)
		End Sub

		<Obsolete("31.08.2020 jdo: Use Load(...) instead!")>
		Public Overridable Overloads Sub LoadFile(ByVal path As String, ByVal loadOptions As LoadOptions)
			Load(path, loadOptions)
		End Sub

#End Region

	End Class
End Namespace
