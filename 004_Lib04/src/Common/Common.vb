' Provides the library's exception reporting and its event-argument dispatch. CreateException
' wraps a failure, optionally prefixing where it happened, and DisposeException passes it through
' an EventArgs to a handler. That handler beeps, writes the message chain to debug output and
' raises the shared CatchedException event. EventArgs carries a payload and runs a list of handler
' delegates, either once or in repeated passes ordered by level. Errors thrown during dispatch go
' to the same reporting path and are not rethrown. RaiseAsyncEvent defers a dispatch by posting a
' window message to a hidden per-thread control, which replays it when the message arrives.
Imports Lib04.Common
Imports Lib04.Common.Delegates.Delegates
Imports System.Text
Imports Lib04.Interfaces
Imports System.Reflection

Namespace Common

#Region "Exception"

  Public Class Exception
    Inherits System.Exception

    ''' <summary>
    ''' When memberInfo is given, the message gains a first line built from a resource format
    ''' string, the reflected type's full name and the member name.
    ''' </summary>
    Public Shared Function CreateException(ByVal message As String, ByVal innerException As System.Exception, Optional ByVal memberInfo As MemberInfo = Nothing) As Exception
      If memberInfo IsNot Nothing Then message = Globalization.CultureManager.Format(My.Resources._Common.ErrLocation, memberInfo.ReflectedType.FullName, memberInfo.Name) + vbNewLine + message
      Return New Exception(message, innerException)
    End Function

    Private Sub New(ByVal message As String, ByVal innerException As System.Exception)
      MyBase.New(message, innerException)
    End Sub

    ''' <summary>
    ''' Returns the assertion unchanged, so it can be used inline in a condition. On failure the
    ''' exception is always reported, but it is thrown only when throwException is True.
    ''' </summary>
    Friend Shared Function Assert(ByVal assertion As Boolean, ByVal owner As Object, ByVal message As String,
                                  Optional ByVal innerException As Exception = Nothing, Optional ByVal throwException As Boolean = True, Optional ByVal memberInfo As MemberInfo = Nothing) As Boolean
      If Not assertion Then AssertFailed(owner, message, innerException, throwException, memberInfo)
      Return assertion
    End Function

    Private Shared Sub AssertFailed(ByVal owner As Object, ByVal message As String, ByVal innerException As Exception, ByVal throwException As Boolean, ByVal memberInfo As MemberInfo)
      Dim ex = Exception.CreateException(message, innerException, memberInfo)
      DisposeException(owner, ex)
      If throwException Then Throw ex
    End Sub

    ''' <summary>
    ''' Reporting is deduplicated by reference against the last reported exception. Passing the same
    ''' instance twice in a row raises CatchedException once, while a different instance with the
    ''' same message is reported again.
    ''' </summary>
    Friend Shared Sub DisposeException(ByVal owner As Object, ByVal ex As Exception)
      If ex IsNot _lastCapturedException Then
        _lastCapturedException = ex
        Dim e As New EventArgs(ex)
        ' Uses the sender-based RaiseEvent overload, so owner becomes the sender seen by
        ' OnCatchedException and by CatchedException subscribers.
        e.RaiseEvent(owner, AddressOf OnCatchedException)
      End If
    End Sub

    Private Shared Sub OnCatchedException(sender As Object, e As IEventArgs)
      ' Failures in the beep or the debug write are swallowed, so subscribers to CatchedException
      ' still get the event.
      Try
        Beep()
        Debug.WriteLine(GetErrorText(sender, DirectCast(DirectCast(e, EventArgs).Data, Exception)))
      Catch
      End Try
      RaiseEvent CatchedException(sender, e)
    End Sub

    Public Shared Event CatchedException As GenericEventHandler(Of IEventArgs)
    Private Shared _lastCapturedException As Exception
    ''' <summary>
    ''' For example, a sender of type X and an exception "A" whose inner exception is "B" give three
    ''' lines: "DisposedException From: " followed by X's full type name, then "A", then "B".
    ''' </summary>
    Friend Shared Function GetErrorText(ByVal sender As Object, ByVal ex As System.Exception) As String
      Dim sb As New StringBuilder()
      If sender Is Nothing Then
        sb.Append("DisposedException")
      Else
        sb.Append("DisposedException From: ")
        sb.Append(sender.GetType.FullName)
      End If
      GetErrorText(ex, sb)
      Return sb.ToString()
    End Function

    ''' <summary>
    ''' Walks the InnerException chain recursively, adding each message on its own line until it
    ''' reaches Nothing.
    ''' </summary>
    Public Shared Sub GetErrorText(ByVal ex As System.Exception, ByRef sb As StringBuilder)
      If ex IsNot Nothing Then
        sb.Append(vbNewLine)
        sb.Append(ex.Message)
        GetErrorText(ex.InnerException, sb)
      End If
    End Sub

  End Class

#End Region

#Region "EventArgs"

  <Serializable()>
  Public Class EventArgs
    Inherits System.EventArgs
    Implements IEventArgs

    Protected _data As Object
    Protected _supportHandled As Boolean
    Protected _supportRecurrences As Boolean

    Protected _currentLevel As Integer
    Protected _handled As Boolean
    Protected _nextLevel As Integer

    ''' <summary>
    ''' Shared instance built with the parameterless constructor, so its Data is Nothing and both
    ''' support flags are False.
    ''' </summary>
    Friend Shared InstanceOfEventArgs As New EventArgs()

    Public Sub New()
    End Sub

    Public Sub New(ByVal data As Object, Optional ByVal supportHandled As Boolean = False, Optional ByVal supportRecurrences As Boolean = False)
      _data = data
      _handled = False
      _supportHandled = supportHandled
      _supportRecurrences = supportRecurrences
    End Sub

    Public Overridable ReadOnly Property Data As Object
      Get
        Return _data
      End Get
    End Property

    Public ReadOnly Property SupportHandled As Boolean Implements IEventArgs.SupportHandled
      Get
        Return _supportHandled
      End Get
    End Property
    Protected Friend Sub SetSupportHandled(ByVal value As Boolean)
      _supportHandled = value
    End Sub

    Public ReadOnly Property SupportRecurrences As Boolean Implements IEventArgs.SupportRecurrences
      Get
        Return _supportRecurrences
      End Get
    End Property
    Protected Friend Sub SetSupportRecurrences(ByVal value As Boolean)
      _supportRecurrences = value
    End Sub

    Public ReadOnly Property CurrentLevel As Integer Implements IEventArgs.CurrentLevel
      Get
        Return _currentLevel
      End Get
    End Property

    Public Property Handled As Boolean Implements IEventArgs.Handled
      Get
        Return _handled
      End Get
      Set(ByVal value As Boolean)
        ' The value can only go from False to True: once set, assigning False keeps it True. If
        ' SupportHandled is False, the property always stays False. RaiseEvent resets it to False
        ' at the start of each dispatch.
        _handled = _supportHandled AndAlso (_handled Or value)
      End Set
    End Property

    Public WriteOnly Property NextLevel As Integer Implements IEventArgs.NextLevel
      Set(ByVal value As Integer)
        ' Keeps the smallest requested level that is above the current one. For example, at level
        ' 0 with _nextLevel at Integer.MaxValue, requests of 5 and then 3 leave 3. A later request
        ' of 7, or any value of 0 or less, is ignored.
        If value > _currentLevel AndAlso value < _nextLevel Then _nextLevel = value
      End Set
    End Property

#Region "Asynchronous call"

    Public Sub RaiseAsyncEvent(ByVal ParamArray methods() As OnRaiseMethod)
      AsyncControl.Instance.RaiseAsyncEvent(Me, methods)
    End Sub

    Public Sub RaiseAsyncEvent(ByVal sender As Object, ByVal ParamArray methods() As GenericEventHandler(Of IEventArgs))
      AsyncControl.Instance.RaiseAsyncEvent(Me, sender, methods)
    End Sub

    Private Class AsyncEventDescriptor

      Private _e As EventArgs
      ''' <summary>
      ''' Held as Object so that one descriptor can carry either delegate array. RaiseEvent picks
      ''' the overload from the array's runtime type.
      ''' </summary>
      Private _methods As Object
      Private _sender As Object
      Public Sub New(ByVal e As EventArgs, ByVal methods() As OnRaiseMethod)
        _e = e
        _methods = methods
      End Sub
      Public Sub New(ByVal e As EventArgs, ByVal sender As Object, ByVal methods() As GenericEventHandler(Of IEventArgs))
        _e = e
        _methods = methods
        _sender = sender
      End Sub

      Public Sub [RaiseEvent]()
        If TypeOf _methods Is OnRaiseMethod() Then
          _e.RaiseEvent(CType(_methods, OnRaiseMethod()))
        Else
          _e.RaiseEvent(_sender, CType(_methods, GenericEventHandler(Of IEventArgs)()))
        End If
      End Sub

    End Class

    Private Class AsyncControl
      Inherits System.Windows.Forms.Control

      Private Shared _instances As New Dictionary(Of Integer, AsyncControl)
      ''' <summary>
      ''' There is one control per managed thread. The constructor registers the new control in
      ''' _instances, so later calls from the same thread get it back.
      ''' </summary>
      Public Shared ReadOnly Property Instance As AsyncControl
        Get
          SyncLock _instances
            ' >> Comprobar si existe un elemento del mismo thread.
            Dim key As Integer = System.Threading.Thread.CurrentThread.ManagedThreadId
            If Not _instances.ContainsKey(key) Then
              Return New AsyncControl(key)
            End If
            Return _instances(key)
          End SyncLock
        End Get
      End Property

      Private _key As Integer
      Private _map As New Dictionary(Of Integer, AsyncEventDescriptor)
      Private Sub New(ByVal key As Integer)
        _key = key
        _instances.Add(key, Me)
      End Sub

      Private ReadOnly Property NextIndex As Integer
        Get
          ' A Static local in an instance member is kept per control. The mask wraps the counter
          ' back to 0 after &H3FFFFFFF, so indices stay non-negative.
          Static x As Integer = -1
          x = (x + 1) And &H3FFFFFFF
          Return x
        End Get
      End Property

      Public Sub RaiseAsyncEvent(ByVal e As EventArgs, ByVal methods() As OnRaiseMethod)
        Dim index As Integer = Me.NextIndex
        Dim descriptor As New AsyncEventDescriptor(e, methods)
        ' The descriptor is stored before the message is posted, so WndProc can find it under the
        ' index. The index goes into WParam and its negation into LParam.
        _map.Add(index, descriptor)
        ' Reading Handle creates the window on first use, on the calling thread. The posted
        ' message is therefore handled only when that thread pumps messages.
        WinAPI.WinAPI.PostMessage(Me.Handle, WinAPI.WinAPI.enumMsg.WM_USER, index, -index)
      End Sub
      Public Sub RaiseAsyncEvent(ByVal e As EventArgs, ByVal sender As Object, ByVal methods() As GenericEventHandler(Of IEventArgs))
        Dim index As Integer = Me.NextIndex
        Dim descriptor As New AsyncEventDescriptor(e, sender, methods)
        _map.Add(index, descriptor)
        WinAPI.WinAPI.PostMessage(Me.Handle, WinAPI.WinAPI.enumMsg.WM_USER, index, -index)
      End Sub

      Protected Overrides Sub OnHandleDestroyed(ByVal e As System.EventArgs)
        SyncLock _instances
          Try
            ' Only removes the entry if it still maps to this control, so a different control
            ' registered later under the same thread id stays in place.
            If _instances.ContainsKey(_key) AndAlso _instances(_key) Is Me Then _instances.Remove(_key)
          Catch
          End Try
        End SyncLock
        MyBase.OnHandleDestroyed(e)
      End Sub

      Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Only WM_USER messages for this handle whose WParam equals the negated LParam are treated
        ' as queued events. Everything still goes on to the base WndProc.
        If m.HWnd = Me.Handle AndAlso m.Msg = CInt(WinAPI.WinAPI.enumMsg.WM_USER) AndAlso m.WParam.ToInt64 = -m.LParam.ToInt64 Then
          ' The descriptor is removed after it raises its event, so each posted message runs at
          ' most once. An unknown index is ignored.
          If _map.ContainsKey(m.WParam.ToInt32) Then
            _map(m.WParam.ToInt32).RaiseEvent()
            _map.Remove(m.WParam.ToInt32)
          End If
        End If
        MyBase.WndProc(m)
      End Sub

    End Class

#End Region

    ''' <summary>
    ''' With recurrences, each pass calls every method and then moves to the lowest level a handler
    ''' requested through NextLevel. Passes repeat until Handled is set or no handler asks for a
    ''' further level. Without recurrences, each method runs exactly once. Any exception stops the
    ''' remaining methods and is reported through DisposeException with the location of this
    ''' overload, not rethrown.
    ''' </summary>
    Protected Friend Overridable Sub [RaiseEvent](ByVal ParamArray methods() As OnRaiseMethod)
      Try
        _currentLevel = 0
        _handled = False
        If _supportRecurrences Then
          Do
            _nextLevel = Integer.MaxValue
            For Each method In methods
              method(Me)
            Next
            _currentLevel = _nextLevel
          Loop Until _handled OrElse _nextLevel = Integer.MaxValue
        Else
          For Each method As OnRaiseMethod In methods
            method(Me)
          Next
        End If
      Catch ex As System.Exception
        ' The overload is looked up by its OnRaiseMethod array parameter, so the reported location
        ' names this method and not the sender-based overload.
        Exception.DisposeException(Me, Exception.CreateException(ex.Message, ex.InnerException, Me.GetType.GetMethod("RaiseEvent", BindingFlags.IgnoreCase Or BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.InvokeMethod, Nothing, New Type() {GetType(OnRaiseMethod())}, Nothing)))
      End Try
    End Sub

    ''' <summary>
    ''' Follows the same level and Handled rules as the other overload, but passes sender to each
    ''' handler and reports failures under this overload's signature.
    ''' </summary>
    Protected Friend Overridable Sub [RaiseEvent](ByVal sender As Object, ByVal ParamArray methods() As GenericEventHandler(Of IEventArgs))
      Try
        _currentLevel = 0
        _handled = False
        If _supportRecurrences Then
          Do
            _nextLevel = Integer.MaxValue
            For Each method In methods
              method(sender, Me)
            Next
            _currentLevel = _nextLevel
          Loop Until _handled OrElse _nextLevel = Integer.MaxValue
        Else
          For Each method In methods
            method(sender, Me)
          Next
        End If
      Catch ex As System.Exception
        Exception.DisposeException(Me, Exception.CreateException(ex.Message, ex.InnerException, Me.GetType.GetMethod("RaiseEvent", BindingFlags.IgnoreCase Or BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.InvokeMethod, Nothing, New Type() {GetType(Object), GetType(GenericEventHandler(Of IEventArgs)())}, Nothing)))
      End Try
    End Sub

  End Class

  Public Class EventArgsProxy
    Inherits EventArgs

    Private _innerSender As Object
    Private _innerEventArgs As System.EventArgs

    Public Sub New(ByVal innerSender As Object, ByVal innerEventArgs As System.EventArgs)
      _innerSender = innerSender
      _innerEventArgs = innerEventArgs
    End Sub

    Public ReadOnly Property InnerSender As Object
      Get
        Return _innerSender
      End Get
    End Property

    Public ReadOnly Property InnerEventArgs As System.EventArgs
      Get
        Return _innerEventArgs
      End Get
    End Property

    Public Overrides ReadOnly Property Data As Object
      Get
        ' Returns Nothing unless the wrapped arguments are this library's EventArgs. In that case,
        ' the inner payload is passed through.
        If _innerEventArgs Is Nothing OrElse TypeOf _innerEventArgs Is EventArgs = False Then Return Nothing
        Return (DirectCast(_innerEventArgs, EventArgs)).Data
      End Get
    End Property

  End Class

#End Region

#Region "Nullable"

  ''' <summary>
  ''' Base class that only stores a name given at construction and exposes it read-only.
  ''' </summary>
  Public MustInherit Class NamedReference
    Protected _name As String
    Public Sub New(ByVal name As String)
      _name = name
    End Sub

    Public ReadOnly Property Name As String
      Get
        Return _name
      End Get
    End Property
  End Class

  ''' <summary>
  ''' Derived classes report whether they are null and supply the target object. The this property
  ''' returns the instance itself.
  ''' </summary>
  Public MustInherit Class Nullable

    Public MustOverride ReadOnly Property IsNull As Boolean
    Public MustOverride Function GetTarget() As Object
    Public ReadOnly Property this As Nullable
      Get
        Return Me
      End Get
    End Property

  End Class

#End Region

End Namespace
