' Runs caller-supplied work, synchronously or asynchronously, under an optional MemoryFailPoint
' reservation sized in whole megabytes from a byte count given at construction, and retries the
' work once after freeing memory if an InsufficientMemoryException occurs. The constructor turns
' the byte count into SizeInMegaByte, which each attempt reads through CreateMemoryValidator. Each
' public Run or RunAsync overload wraps its arguments into a parameterless delegate and passes it
' to a single retry method. That method calls the private attempt method with memoryReleased
' False, then, after HandleException logs and releases memory, calls it again with True.
' CheckAllocationAfterMemoryRelease decides whether the second attempt makes a reservation again.
Imports System.Runtime
Imports System.Runtime.CompilerServices
Imports System.Threading

Imports MELVANIA.Core
Imports MELVANIA.Diagnostics.Logging

Public Class MemoryAllocationValidator
	''' <summary>
	''' Being private, this constructor means callers must always supply a size.
	''' </summary>
	Private Sub New()
	End Sub


	''' <summary>
	''' With this constructor, the retry after releasing memory reserves memory again.
	''' </summary>
	Public Sub New(sizeInBytes As Long)
		Me.New(sizeInBytes, True)
	End Sub

	Public Sub New(sizeInBytes As Long, checkAllocationAfterMemoryRelease As Boolean)
		' Sizes below 85000 bytes, including zero and negative values, leave _SizeInMegaByte at 0,
		' so CreateMemoryValidator returns Nothing and no reservation is made.
		If (IsMemoryCheckRequired(sizeInBytes)) Then
			_SizeInMegaByte = GetValidationSize(sizeInBytes)
		End If
		Me.CheckAllocationAfterMemoryRelease = checkAllocationAfterMemoryRelease
	End Sub

	Private ReadOnly _largeObjectHeapThreshold As Integer = 85000

	Public ReadOnly Property SizeInMegaByte() As Integer
		Get
			Return Me._SizeInMegaByte
		End Get
	End Property
	Private _SizeInMegaByte As Integer

	Public Property CheckAllocationAfterMemoryRelease As Boolean
		Get
			Return Me._CheckAllocationAfterMemoryRelease
		End Get
		Set(value As Boolean)
			Me._CheckAllocationAfterMemoryRelease = value
		End Set
	End Property
	Private _CheckAllocationAfterMemoryRelease As Boolean

	''' <summary>
	''' Called once, between the first and second attempt. The "Hint" entry is added before logging
	''' so the log shows that a retry follows. Subclasses can change the release step by overriding
	''' ReleaseMemory.
	''' </summary>
	Private Sub HandleException(ex As InsufficientMemoryException)
		ex.AddOrUpdateData("Hint", "There will be another try of memory allocation after releasing some memory!")
		ex.Log()
		ReleaseMemory()
	End Sub

	''' <summary>
	''' memoryReleased is True only on the retry; if CheckAllocationAfterMemoryRelease is False, the
	''' action then runs with no reservation. A Using on Nothing skips Dispose, so a zero size runs
	''' the action unguarded.
	''' </summary>
	Private Sub Run(ByVal action As Action, ByVal memoryReleased As Boolean)
		If (memoryReleased AndAlso Not CheckAllocationAfterMemoryRelease) Then
			action.Invoke()
		Else
			Using CreateMemoryValidator(Me.SizeInMegaByte)
				action.Invoke()
			End Using
		End If
	End Sub

	''' <summary>
	''' Follows the same rule as the action form. The return sits inside the Using, so the
	''' reservation is released only after func has produced its result.
	''' </summary>
	Private Function Run(Of RT)(ByVal func As Func(Of RT), ByVal memoryReleased As Boolean) As RT
		If (memoryReleased AndAlso Not Me.CheckAllocationAfterMemoryRelease) Then
			Return func.Invoke()
		Else
			Using CreateMemoryValidator(SizeInMegaByte)
				Return func.Invoke()
			End Using
		End If
	End Function

	Private Function CreateMemoryValidator(ByVal sizeInMegaByte As Integer) As IDisposable
		If (sizeInMegaByte <= 0) Then Return Nothing
		' MemoryFailPoint throws InsufficientMemoryException when it cannot reserve the size.
		' The reservation is held until the Using block ends. Mono has no MemoryFailPoint
		' (NotImplementedException): there nothing is reserved.
		Try
			Return New MemoryFailPoint(sizeInMegaByte)
		Catch ex As NotImplementedException
			Return Nothing
		End Try
	End Function

	Protected Overridable Sub ReleaseMemory()
		GarbageCollector.ReleaseMemory(True, True)
	End Sub

	Private Function IsMemoryCheckRequired(ByVal sizeInBytes As Long) As Boolean
		If (sizeInBytes = 0) OrElse (sizeInBytes < Me._largeObjectHeapThreshold) Then
			Return False
		Else
			Return True
		End If
	End Function

	''' <summary>
	''' Rounds up: a quotient of 2 with a nonzero remainder becomes 3, so the reservation never
	''' falls short of the requested bytes.
	''' </summary>
	Private Function GetValidationSize(ByVal sizeInBytes As Long) As Integer
		Dim remainder As Long = Nothing
		Dim sizeInMegaByte As Long = File.GetFileSize(sizeInBytes, FileSizeUnit.MegaByte, remainder)
		If (remainder <> 0) Then
			sizeInMegaByte = sizeInMegaByte + 1
		End If
		' MemoryFailPoint takes an Int32 size, and Convert.ToInt32 would throw OverflowException
		' above Int32.MaxValue, so the value is clamped first.
		If (sizeInMegaByte > Int32.MaxValue) Then Return Int32.MaxValue
		Return Convert.ToInt32(sizeInMegaByte)
	End Function

#Region "Run"

	''' <summary>
	''' The catch covers both a failed reservation and an InsufficientMemoryException thrown by the
	''' action itself, so the action can run twice even if it failed partway. The second attempt is
	''' not caught, so a second failure reaches the caller.
	''' </summary>
	Public Sub Run(ByVal action As Action)
		Try
			Run(action, False)
		Catch ex As InsufficientMemoryException
			HandleException(ex)
			Run(action, True)
		End Try
	End Sub

	Public Sub Run(Of T)(ByVal action As Action(Of T), ByVal arg As T)
		' The closure captures the arguments, so the retry runs with the same values.
		Me.Run(Sub() action.Invoke(arg))
	End Sub

	Public Sub Run(Of T1, T2)(ByVal action As Action(Of T1, T2), ByVal arg1 As T1, ByVal arg2 As T2)
		Me.Run(Sub() action.Invoke(arg1, arg2))
	End Sub

	Public Sub Run(Of T1, T2, T3)(ByVal action As Action(Of T1, T2, T3), ByVal arg1 As T1, ByVal arg2 As T2, ByVal arg3 As T3)
		Me.Run(Sub() action.Invoke(arg1, arg2, arg3))
	End Sub

	Public Function Run(Of RT)(ByVal func As Func(Of RT)) As RT
		Try
			Return Me.Run(Of RT)(func, False)
		Catch ex As InsufficientMemoryException
			HandleException(ex)
			Return Me.Run(Of RT)(func, True)
		End Try
	End Function

	Public Function Run(Of T, RT)(ByVal func As Func(Of T, RT), ByVal arg As T) As RT
		Return Me.Run(Of RT)(Function() func.Invoke(arg))
	End Function

	Public Function Run(Of T1, T2, RT)(ByVal func As Func(Of T1, T2, RT), ByVal arg1 As T1, ByVal arg2 As T2) As RT
		Return Me.Run(Of RT)(Function() func.Invoke(arg1, arg2))
	End Function

	Public Function Run(Of T1, T2, T3, RT)(ByVal Func As Func(Of T1, T2, T3, RT), ByVal arg1 As T1, ByVal arg2 As T2, ByVal arg3 As T3) As RT
		Return Me.Run(Of RT)(Function() Func.Invoke(arg1, arg2, arg3))
	End Function

#End Region

#Region "RunAsync"

	''' <summary>
	''' Works like the synchronous attempt, except that the reservation is held across the awaited
	''' task and released when that task completes.
	''' </summary>
	Private Async Function RunAsync(ByVal action As Func(Of Task), ByVal memoryReleased As Boolean) As Task
		If (memoryReleased AndAlso Not Me.CheckAllocationAfterMemoryRelease) Then
			Await action.Invoke()
		Else
			Using CreateMemoryValidator(Me.SizeInMegaByte)
				Await action.Invoke()
			End Using
		End If
	End Function

	Private Async Function RunAsync(Of RT)(ByVal func As Func(Of Task(Of RT)), ByVal memoryReleased As Boolean) As Task(Of RT)
		If (memoryReleased AndAlso Not Me.CheckAllocationAfterMemoryRelease) Then
			Return Await func.Invoke()
		Else
			Using CreateMemoryValidator(Me.SizeInMegaByte)
				Return Await func.Invoke()
			End Using
		End If
	End Function

	''' <summary>
	''' VB cannot Await inside a Catch block, so the catch only sets retry and the second attempt is
	''' awaited after the Try. The token is checked only after a failure: if it is cancelled, the
	''' retry is skipped and the method returns without throwing.
	''' </summary>
	Public Async Function RunAsync(action As Func(Of Task), cancellationToken As CancellationToken) As Task
		Dim retry As Boolean = False
		Try
			Await RunAsync(action, False)
		Catch ex As InsufficientMemoryException
			HandleException(ex)
			If (cancellationToken.IsCancellationRequested) Then
				Return
			End If

			retry = True
		End Try
		If (retry) Then
			Await RunAsync(action, True)
		End If
	End Function

	''' <summary>
	''' The same token goes to the action and to the retry decision.
	''' </summary>
	Public Async Function RunAsync(Of T)(ByVal action As Func(Of T, CancellationToken, Task), ByVal arg As T, ByVal cancellationToken As CancellationToken) As Task
		Await RunAsync(Async Function()
						   Await action.Invoke(arg, cancellationToken)
					   End Function, cancellationToken)
	End Function

	Public Async Function RunAsync(Of T1, T2)(ByVal action As Func(Of T1, T2, CancellationToken, Task), ByVal arg1 As T1, ByVal arg2 As T2, ByVal cancellationToken As CancellationToken) As Task
		Await RunAsync(Async Function()
						   Await action.Invoke(arg1, arg2, cancellationToken)
					   End Function, cancellationToken)
	End Function

	Public Async Function RunAsync(Of T1, T2, T3)(ByVal action As Func(Of T1, T2, T3, CancellationToken, Task), ByVal arg1 As T1, ByVal arg2 As T2, ByVal arg3 As T3, ByVal cancellationToken As CancellationToken) As Task
		Await RunAsync(Async Function()
						   Await action.Invoke(arg1, arg2, arg3, cancellationToken)
					   End Function, cancellationToken)
	End Function

	''' <summary>
	''' If the retry is skipped because of cancellation, the result is Nothing, the default of RT,
	''' which callers cannot tell apart from a real default result.
	''' </summary>
	Public Async Function RunAsync(Of RT)(ByVal func As Func(Of Task(Of RT)), cancellationToken As CancellationToken) As Task(Of RT)
		Dim retry As Boolean = False
		Try
			Return Await RunAsync(Of RT)(func, False)
		Catch ex As InsufficientMemoryException
			HandleException(ex)
			If (cancellationToken.IsCancellationRequested) Then
				Return Nothing
			End If

			retry = True
		End Try
		If (retry) Then
			Return Await RunAsync(Of RT)(func, True)
		End If
		Return Await Task.FromResult(Of RT)(Nothing)
	End Function

	''' <summary>
	''' Passes the token to func and uses it for the retry decision, through the same retry path.
	''' </summary>
	Public Async Function RunAsync(Of RT)(ByVal func As Func(Of CancellationToken, Task(Of RT)), cancellationToken As CancellationToken) As Task(Of RT)
		Return Await RunAsync(Of RT)(Async Function() Await func.Invoke(cancellationToken), cancellationToken)
	End Function

	Public Async Function RunAsync(Of T, RT)(ByVal func As Func(Of T, CancellationToken, Task(Of RT)), ByVal arg As T, cancellationToken As CancellationToken) As Task(Of RT)
		Return Await RunAsync(Of RT)(Async Function() Await func.Invoke(arg, cancellationToken), cancellationToken)
	End Function

	Public Async Function RunAsync(Of T1, T2, RT)(ByVal func As Func(Of T1, T2, CancellationToken, Task(Of RT)), ByVal arg1 As T1, ByVal arg2 As T2, cancellationToken As CancellationToken) As Task(Of RT)
		Return Await RunAsync(Of RT)(Async Function() Await func.Invoke(arg1, arg2, cancellationToken), cancellationToken)
	End Function

	Public Async Function RunAsync(Of T1, T2, T3, RT)(ByVal func As Func(Of T1, T2, T3, CancellationToken, Task(Of RT)), ByVal arg1 As T1, ByVal arg2 As T2, ByVal arg3 As T3, cancellationToken As CancellationToken) As Task(Of RT)
		Return Await RunAsync(Of RT)(Async Function() Await func.Invoke(arg1, arg2, arg3, cancellationToken), cancellationToken)
	End Function

#End Region

End Class
