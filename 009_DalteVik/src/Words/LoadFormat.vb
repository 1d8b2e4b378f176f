' Word load formats with explicit values, converted through LoadFormatConverter.
Imports System.ComponentModel

Namespace Words
	<TypeConverter(GetType(LoadFormatConverter))>
	Public Enum LoadFormat
		Auto
		Html = 50
		MHtml = 51
		Doc = 10
		DocX = 20
		Rtf = 30
		Text = 62
	End Enum
End Namespace
