' Names project item kinds such as Compile, Page and ApplicationDefinition.
Namespace CompilerService
	Public Module Enums
		Public Enum enumProjectItemType
			ApplicationDefinition
			Compile
			Page
			XamlAppDef
			Window
		End Enum
	End Module
End Namespace
