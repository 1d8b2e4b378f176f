Imports System.Threading

Namespace IPC
	''' <summary>
	''' Creates a wait handle based on File locks.
	''' Test whether we successfully claimed ownership by using the IsOwnedByInstance property. Another way to check is attempt to wait with Wait, if in timeout returns false - the handle is used by another process;
	''' </summary>
	''' <remarks>Warning: The object is disposable!, So you should not forget releasing the object by actually calling Dispose function!</remarks>
	Public Class FileWaitHandle
		Implements IDisposable

		Const defaultWaitInterval As Integer = 500

		Private disposedValue As Boolean

		Private _name As String
		Private _waitIntervalTime As Integer
		''' <summary>
		''' <para>Holds the stream of the file that is used as a lock of the file that stated and checked on the creation of this instance</para>
		''' </summary>
		Protected StreamHandler As System.IO.FileStream
		''' <summary>
		''' The lock file is released only on an explicit Dispose; disposedValue makes any later
		''' call do nothing.
		''' </summary>
		Protected Overridable Sub Dispose(disposing As Boolean)
			If Not disposedValue Then
				If disposing Then
					Release()
				End If
				StreamHandler = Nothing
				_name = String.Empty
				_waitIntervalTime = 0
			End If
			disposedValue = True
		End Sub

		Public Sub Dispose() Implements IDisposable.Dispose
			Dispose(disposing:=True)
		End Sub
#Region "CTOR"

		Public Sub New(ByVal name As String)
			Me.New(name, defaultWaitInterval)
		End Sub

		Public Sub New(ByVal name As String, ByVal waitIntervalTime As Integer)
			If String.IsNullOrWhiteSpace(name) Then
				Throw New ArgumentNullException(NameOf(name))
			End If
			' An interval of 0 is allowed and makes the loop retry without pausing.
			If waitIntervalTime < 0 Then
				Throw New ArgumentOutOfRangeException(NameOf(waitIntervalTime), "waitIntervalTime must be 0 or greater.")
			End If
			_name = name
			_waitIntervalTime = waitIntervalTime

		End Sub
#End Region
		''' <summary>
		''' Gets the name of the FileWaitHandle.
		''' </summary>
		Public ReadOnly Property Name() As String
			Get
				Return _name
			End Get
		End Property

		''' <summary>
		''' The interval time in milliseconds on checking whether we win the event or not
		''' </summary>
		''' <returns></returns>
		Public ReadOnly Property WaitIntervalTime() As Integer
			Get
				Return _waitIntervalTime
			End Get
		End Property

		''' <summary>
		''' Waits until the WaitHandle get a signal and return true; 
		''' </summary>
		''' <returns></returns>
		Public Function Wait() As Boolean
			' -1 is Timeout.Infinite, so this blocks until the lock file is claimed.
			Return Wait(-1)
		End Function


		''' <summary>
		''' Waits until the handle get a signal within a given timeout period and return true;
		''' </summary>
		''' <param name="timeout">The number of milliseconds to wait, or Timeout.Infinite (-1) to wait indefinitely.</param>
		Public Overridable Function Wait(ByVal timeout As Integer) As Boolean
			'validates the given parameters
			If timeout < -1 Then Throw New ArgumentOutOfRangeException(NameOf(timeout), "timeout must be -1 for System.Threading.Timeout.Infinite or greater.")
			Dim success As Boolean
			If _isOwned AndAlso _ownerThreadId = System.Threading.Thread.CurrentThread.ManagedThreadId Then 'we already own this instance, so there is no point to test that again...
				success = True
			Else
				' Tries to remove an existing lock file at this path before polling starts.
				File.TryDelete(GetPath, True)
				Dim waitTime As Integer = 0
				Dim watch = System.Diagnostics.Stopwatch.StartNew()
				'else loop until the lock was released from the holding owner or until the timeout expires
				Do
					' On success the new stream is stored in StreamHandler through ByRef, and the
					' lock lasts as long as that stream stays open.
					success = TryGetFileLock(StreamHandler)
					If success Then
						_isOwned = True
						_isOwnedByInstance = True
					Else
						System.Threading.Thread.Sleep(WaitIntervalTime)
						' waitTime counts only the sleeps (or the elapsed time when the interval is 0); for
						' example, timeout 1200 with interval 500 gives three attempts and 1500 ms of sleeping.
						waitTime += WaitIntervalTime
						If WaitIntervalTime = 0 Then waitTime = CInt(System.Math.Min(watch.ElapsedMilliseconds, Integer.MaxValue))
					End If
				Loop While Not success AndAlso (timeout = -1 OrElse waitTime < timeout)
			End If
			Return success
		End Function

		''' <summary>
		''' The flag belongs to this instance and counts as owned only on the thread that acquired it.
		''' </summary>
		Private _isOwned As Boolean
		Private _ownerThreadId As Integer

		Private _isOwnedByInstance As Boolean
		Public ReadOnly Property IsOwnedByInstance As Boolean
			Get
				Return _isOwnedByInstance
			End Get
		End Property

		''' <summary>
		''' Only the instance that created the lock file closes and deletes it. The stream is closed
		''' first because the open file is not shared for delete. Finally clears both flags even if
		''' the delete throws.
		''' </summary>
		Private Sub Release()
			If _isOwned AndAlso _isOwnedByInstance Then
				Try
					If StreamHandler IsNot Nothing Then
						StreamHandler.Close()
						System.IO.File.Delete(StreamHandler.Name)
						StreamHandler.Dispose()
						StreamHandler = Nothing
					End If
				Finally
					_isOwned = False
					_isOwnedByInstance = False
				End Try
			End If
		End Sub

		Private Function GetPath() As String
			Return System.IO.Path.Combine(GetFolderPath(), Name)
		End Function

		Private Function GetFolderPath() As String
			' Every process using the same name contends for the same file in this shared folder.
			Return System.IO.Path.Combine(Path.GetCommonApplicationDataPath(), NameOf(FileWaitHandle))
		End Function

		''' <summary>
		''' The folder is created on demand, just before a lock is attempted.
		''' </summary>
		Private Function ValidatePath() As String
			Dim folder = GetFolderPath()
			If Not System.IO.Directory.Exists(folder) Then
				System.IO.Directory.CreateDirectory(folder)
			End If
			Return System.IO.Path.Combine(GetFolderPath(), Name)
		End Function

		''' <summary>
		''' If another process creates the file between the Exists check and CreateNew, the
		''' IOException is logged and the function returns the default False.
		''' </summary>
		Private Function TryGetFileLock(ByRef stream As System.IO.FileStream) As Boolean
			Try
				Dim lockFileName = ValidatePath()
				If System.IO.File.Exists(lockFileName) Then
					Return False
				Else
					stream = New System.IO.FileStream(lockFileName, System.IO.FileMode.CreateNew, System.IO.FileAccess.ReadWrite)
					_ownerThreadId = System.Threading.Thread.CurrentThread.ManagedThreadId
					Return True
				End If
			Catch ex As Exception
				Diagnostics.Logging.Logger.Log(ex)
			End Try

		End Function
	End Class

	<System.Diagnostics.DebuggerDisplay("Result:{Result}")>
	Public Class LockResult
		Public Shared ReadOnly Succeed As New LockResult(True)
		Public Shared ReadOnly Failed As New LockResult()
		Private Sub New()

		End Sub
		Private Sub New(ByVal result As Boolean)
			Me.Result = result
		End Sub
		''' <summary>
		''' A result built from an error always has Result False.
		''' </summary>
		Friend Sub New(ByVal [error] As Exception)
			Me.New()
			Me.Error = [error]
		End Sub
		''' <summary>
		''' Gets a value that defines whether the Lock has been locked
		''' </summary>
		''' <returns></returns>
		Public Property Result As Boolean
		''' <summary>
		''' Gets the error exception
		''' </summary>
		''' <returns></returns>
		Public Property [Error] As Exception

		Public Shared Narrowing Operator CType(ByVal value As Boolean) As LockResult
			Return New LockResult(value)
		End Operator
		Public Shared Widening Operator CType(ByVal value As LockResult) As Boolean
			' A Nothing LockResult converts to False.
			Return If(value?.Result, False)
		End Operator
	End Class
End Namespace
