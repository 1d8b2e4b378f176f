''' <summary>
''' Form-related property kinds, from field size and pattern to submission settings.
''' </summary>
Public Enum FormPropertyType
	[Default]
	FormFieldWidth
	FormFieldHeight
	FormFieldGroup
	FormFieldRegPattern
	FormSubmitTo
	FormSubmitCC
	FormSubmitSubject
	FormSubmitBody
End Enum
