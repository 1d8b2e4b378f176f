' Whether a PDF link is attached to a graphic or to text.
Namespace Pdf
	Public Enum LinkType
		Graphic = 0
		Text = 1
	End Enum
End Namespace
