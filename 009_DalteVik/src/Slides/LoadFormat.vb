Imports System.ComponentModel

Namespace Slides
	''' <summary>
	''' TypeDescriptor conversions of LoadFormat go through LoadFormatConverter.
	''' </summary>
	<TypeConverter(GetType(LoadFormatConverter))>
	Public Enum LoadFormat
		''' <summary>
		''' Auto is zero, the default for an unset LoadFormat.
		''' </summary>
		Auto
		Ppt
		Pps
		Pptx
		Ppsx
		Odp
	End Enum
End Namespace
