Imports ObroFen.Common
Imports P = PatConstants

Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.POEG

#Region " UZView "

Partial Public Class UZView

	'======================= UZ_VALUE ==========================

	Protected _UZ_VALUEColumn As ModelColumn(Of String, String)

	'======================= UZ_VALUEFIC ==========================

	Protected _UZ_VALUEFICColumn As ModelColumn(Of String, String)

	'======================= UZ_VALUEQMODE ==========================

	Protected _UZ_VALUEQMODEColumn As ModelColumn(Of String, String)

	'======================= UZ_VALUEINFOCONDPARAM ==========================

	Protected _UZ_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

	'======================= UZ_VALUEDB ==========================

	Protected _UZ_VALUEDBColumn As ModelColumn(Of String, String)

End Class

#End Region

#Region " UZTable "

#End Region

End Namespace
