''' <summary>
''' Document kinds the library tells apart, with Unknown as the zero default.
''' </summary>
Public Enum DocumentType
	Unknown = 0
	Word = 1
	PDF = 2
End Enum
