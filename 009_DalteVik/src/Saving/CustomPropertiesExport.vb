' Ways custom document properties may be exported: not at all, standard, or metadata.
Namespace Saving
	Public Enum CustomPropertiesExport
		None = 0
		Standard = 1
		Metadata = 2
	End Enum
End Namespace
