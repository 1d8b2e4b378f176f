' Shared contract for save options that choose how custom properties are exported.
Namespace Saving
	Public Interface ICustomPropertiesExport
		Property CustomPropertiesExport As CustomPropertiesExport
	End Interface
End Namespace
