' Keeps the old AWordHelper name working by inheriting Words.WarningCallback unchanged.
Namespace AWordHelper
	<Obsolete("06.09.2021 jdo: Use Words.WarningCallback instead!")>
	Public Class WarningCallback
		Inherits DalteVik.Words.WarningCallback

		Public Sub New()
		End Sub
	End Class
End Namespace
