Imports System.Runtime.CompilerServices

Namespace Pdf.Forms
	Public Module ISignatureFieldExtensions
		<Extension()>
		Public Function IsSigned(signatureField As ISignatureField) As Boolean
			' A null field counts as unsigned.
			Return signatureField?.Signature IsNot Nothing
		End Function
	End Module
End Namespace
