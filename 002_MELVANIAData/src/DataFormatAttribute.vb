''' <summary>
''' Specifies the formatting that should be applied to the data when it is displayed.
''' </summary>
<AttributeUsage(AttributeTargets.Property, AllowMultiple:=False)>
Public Class DataFormatAttribute
	Inherits Attribute

	''' <summary>
	''' Only one format per property is allowed (AllowMultiple False). The string is stored as given
	''' and is returned unchanged by FormatString.
	''' </summary>
	Private _FormatString As String

	''' <summary>
	''' Specifies the formatting to apply to the cell contents.
	''' </summary>
	''' <param name="formatString">
	''' A string that represents the formatting to apply to the cell contents.
	''' </param>
	Public Sub New(formatString As String)
		_FormatString = formatString
	End Sub

	''' <summary>
	''' Gets the formatting to apply to the cell contents.
	''' </summary>
	Public ReadOnly Property FormatString As String
		Get
			Return _FormatString
		End Get
	End Property
End Class
