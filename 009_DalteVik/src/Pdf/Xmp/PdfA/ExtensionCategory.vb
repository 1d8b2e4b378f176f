' Deprecated marker for whether a PDF/A extension schema is internal or external.
Namespace Pdf.Xmp.PdfA
	<Obsolete("2022-08-15 jdo: Use BS.Documents.Pdf.Xmp.PdfA.ExtensionCategory instead!")>
	Public Enum ExtensionCategory
		Internal = 0
		External = 1
	End Enum
End Namespace
