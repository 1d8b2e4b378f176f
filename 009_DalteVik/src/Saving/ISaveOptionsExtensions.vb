Imports System.Runtime.CompilerServices

''' <summary>
''' The toolkit options that save options give, typed for the toolkit call.
''' </summary>
Friend Module ISaveOptionsExtensions

	<Extension>
	Friend Function ConvertSaveOptions(Of T)(saveOptions As MELVANIA.Documents.Saving.ISaveOptions) As T
		Return CType(saveOptions.ConvertSaveOptions(), T)
	End Function

End Module
