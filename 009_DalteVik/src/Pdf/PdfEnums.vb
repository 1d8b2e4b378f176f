' Alignment choices for PDF layout, plus a deprecated list of PDF formats.
Namespace Pdf
	Public Enum HorizontalAlignment
		None
		Left
		Center
		Right
		Justify
		FullJustify
	End Enum

	Public Enum VerticalAlignment
		None
		Top
		Center
		Bottom
	End Enum

	<Obsolete("14.01.2020 jdo: Use BS.Documents.Pdf.PdfFormat (from BS.Documents.Core.dll) instead!")>
	Public Enum PdfFormat
		''' <summary>
		''' Default is -1, so it stays apart from the concrete formats numbered 0 to 15.
		''' </summary>
		[Default] = -1
		PDF_A_1A = 0
		PDF_A_1B = 1
		PDF_A_2A = 2
		PDF_A_2B = 3
		PDF_A_2U = 4
		PDF_A_3A = 5
		PDF_A_3B = 6
		PDF_A_3U = 7
		PDF_UA_1 = 8
		PDF_X_1A = 9
		PDF_X_3 = 10
		PDF_1_3 = 11
		PDF_1_4 = 12
		PDF_1_5 = 13
		PDF_1_6 = 14
		PDF_1_7 = 15
	End Enum
End Namespace
