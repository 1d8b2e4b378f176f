Namespace Words.Saving
	Public Enum PdfCompliance
		''' <summary>
		''' Pdf15 is 0, the value of an unset Compliance property.
		''' </summary>
		Pdf15 = 0
		PdfA1a = 1
		PdfA1b = 2
	End Enum
End Namespace
