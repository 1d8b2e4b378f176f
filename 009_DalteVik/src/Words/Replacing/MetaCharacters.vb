Namespace Words.Replacing
	''' <summary>Pkxtkxm nqlomsnm rs lonfsmos</summary>
	Public Class MetaCharacters
		''' <summary>Pekxd line page</summary>
		Public Const PageBreak As String = "&m"
		''' <summary>Pekxd line kbwn</summary>
		Public Const SectionBreak As String = "&b"
		''' <summary>Papafrsaso pekxd</summary>
		Public Const ParagraphBreak As String = "&p"
		''' <summary>Pekxd line row</summary>
		Public Const LineBreak As String = "&l"
	End Class
End Namespace
