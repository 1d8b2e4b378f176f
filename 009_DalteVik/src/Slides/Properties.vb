' Obsolete metadata class for presentations; it only passes the Aspose presentation to
' DocumentMetadata.
Namespace Slides

#Disable Warning BC40000
	<Obsolete("2022-08-31 jdo: Use DocumentMetadata instead!")>
	Public Class Properties
		Inherits DocumentMetadata
#Enable Warning BC40000
		Friend Sub New(document As Aspose.Slides.Presentation)
			MyBase.New(document)
		End Sub

	End Class

End Namespace
