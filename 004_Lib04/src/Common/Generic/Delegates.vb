' Declares bracket-named Sub and Function delegate types for zero, one and two parameters. In each
' Function variant the result type is the first type parameter, ahead of the argument types.
Namespace Common.Generic

	<HideModuleName()>
	Public Module Delegates

#Region "Sub"

		Public Delegate Sub [Sub]()

		Public Delegate Sub [Sub](Of T)(ByVal param As T)

		Public Delegate Sub [Sub](Of T1, T2)(ByVal param1 As T1, ByVal param2 As T2)

#End Region

#Region "Function"

		Public Delegate Function [Function](Of TResult)() As TResult

		Public Delegate Function [Function](Of TResult, T)(ByVal param As T) As TResult

		Public Delegate Function [Function](Of TResult, T1, T2)(ByVal param1 As T1, ByVal param2 As T2) As TResult

#End Region

	End Module

End Namespace
