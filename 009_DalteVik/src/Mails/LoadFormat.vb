' Email source formats; None and Unknown share value 0, so EML is 1.
Namespace Mails
	Public Enum LoadFormat
		[None]
		Unknown = [None]
		EML
		EMLX
		MSG
		MHT
	End Enum
End Namespace
