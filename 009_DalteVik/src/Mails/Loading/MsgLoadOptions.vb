' Holds MSG load settings and converts them into an Aspose.Email MsgLoadOptions carrying the same
' values.
Namespace Mails.Loading
	Friend Class MsgLoadOptions
		Inherits LoadOptions
		
		Sub New()
			' Fixes the base format to MSG, so callers set only the two properties.
			MyBase.New(LoadFormat.MSG)
		End Sub
		
		Public Property PreserveTnefAttachments() As Boolean
		
		Public Property PrefferedTextEncoding() As System.Text.Encoding
		
		Protected Overrides Function Convert() As Aspose.Email.LoadOptions
			Return New Aspose.Email.MsgLoadOptions() With {
				.PreserveTnefAttachments = PreserveTnefAttachments,
				.PrefferedTextEncoding = Me.PrefferedTextEncoding
			}
		End Function
	End Class
End Namespace
