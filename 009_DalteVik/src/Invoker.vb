#Region "Imports"

Imports System.Runtime.CompilerServices
Imports DalteVik.Exceptions
Imports DalteVik.Mails
Imports MELVANIA.Documents
Imports MELVANIA.Documents.Serialization
Imports MELVANIA.Core
Imports MELVANIA.IO.Interfaces

Imports MELVANIA.Diagnostics.Logging
#End Region

#If Not TARGET_AMD64 Then

''' <summary>
''' Lets SystemException and ApplicationException propagate unchanged, and wraps every other
''' exception in AsposeException.
''' </summary>
Friend Class Invoker

	Friend Shared Sub Invoke(action As Action)
		' Catch clauses are tested top to bottom, so the two rethrow clauses must stay ahead of
		' the general Exception clause, or every exception would be wrapped.
		Try
			action.Invoke()
		Catch ex As SystemException
			' A bare Throw rethrows the caught exception with its original stack trace.
			Throw
		Catch ex As ApplicationException
			Throw
		Catch ex As Exception
			' Only exceptions that derive from neither SystemException nor ApplicationException
			' reach this clause, and the caught exception is passed to the AsposeException
			' constructor.
			Throw New AsposeException(ex)
		End Try
	End Sub


	Friend Shared Sub Invoke(Of T)(action As Action(Of T), arg As T)
		Try
			' If action is Nothing, the NullReferenceException raised here is a SystemException,
			' so it escapes unwrapped.
			action.Invoke(arg)
		Catch ex As SystemException
			Throw
		Catch ex As ApplicationException
			Throw
		Catch ex As Exception
			Throw New AsposeException(ex)
		End Try
	End Sub

	''' <summary>
	''' The action is skipped when nestedObject is Nothing.
	''' </summary>
	Friend Shared Sub InvokeIfNotNothing(Of T)(nestedObject As T, action As Action(Of T))
		Try
			' For a non-nullable value type T this test is always true, so the action always runs.
			If nestedObject IsNot Nothing Then
				action.Invoke(nestedObject)
			End If
		Catch ex As SystemException
			Throw
		Catch ex As ApplicationException
			Throw
		Catch ex As Exception
			Throw New AsposeException(ex)
		End Try
	End Sub

	Friend Shared Function Invoke(Of TResult)(func As Func(Of TResult)) As TResult
		Try
			' The result is returned from inside the Try, so exceptions from func get the same
			' filtering.
			Return func.Invoke()
		Catch ex As SystemException
			Throw
		Catch ex As ApplicationException
			Throw
		Catch ex As Exception
			Throw New AsposeException(ex)
		End Try
	End Function

	Friend Shared Function Invoke(Of TArg, TResult)(func As Func(Of TArg, TResult), arg As TArg) As TResult
		Try
			Return func.Invoke(arg)
		Catch ex As SystemException
			Throw
		Catch ex As ApplicationException
			Throw
		Catch ex As Exception
			Throw New AsposeException(ex)
		End Try
	End Function

	''' <summary>
	''' When nestedObject is Nothing, the function reaches its end and returns the default value of
	''' TResult.
	''' </summary>
	Friend Shared Function InvokeIfNotNothing(Of TNestedObject, TResult)(nestedObject As TNestedObject, func As Func(Of TNestedObject, TResult)) As TResult
		Try
			' A nestedObject of Nothing skips the call entirely, so func may itself be Nothing
			' then without raising any exception.
			If nestedObject IsNot Nothing Then
				Return func.Invoke(nestedObject)
			End If
		Catch ex As SystemException
			Throw
		Catch ex As ApplicationException
			Throw
		Catch ex As Exception
			Throw New AsposeException(ex)
		End Try
	End Function
End Class
#End If
