' The lock-order checker: records which locks a thread takes while it holds others (as SyncLockInfo connections) and reports an inversion of that order.
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Enter/[Exit] take and release a lock like SyncLock and record the order in which locks are
''' nested. Taking lock B while holding lock A connects A with B; taking A while holding B after
''' that is a lock-order inversion, which could deadlock two threads, and raises
''' LockOrderInversion.
''' </summary>
Public NotInheritable Class SyncLockChecker

    Private Shared ReadOnly _infos As New Dictionary(Of Integer, SyncLockInfo)

    <ThreadStatic>
    Private Shared _held As List(Of SyncLockInfo)

    ''' <summary>
    ''' Raised on the thread that takes the second lock of an inversion: held is the lock it holds,
    ''' taken the one it takes, callStack the methods from the caller of Enter outwards.
    ''' </summary>
    Public Shared Event LockOrderInversion(ByVal held As SyncLockInfo, ByVal taken As SyncLockInfo, ByVal callStack As MethodBase())

    Private Sub New()
    End Sub

    ''' <summary>
    ''' The info of the lock object with this hash code, or Nothing if no lock with it was taken
    ''' through Enter.
    ''' </summary>
    Public Shared Function SyncLockInfo(ByVal hash As Integer) As SyncLockInfo
        SyncLock _infos
            Dim result As SyncLockInfo = Nothing
            _infos.TryGetValue(hash, result)
            Return result
        End SyncLock
    End Function

    ''' <summary>
    ''' Records the lock order, then takes the lock (Monitor.Enter).
    ''' </summary>
    <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.NoInlining)>
    Public Shared Sub Enter(ByVal syncObject As Object, Optional ByVal syncObjectName As String = Nothing)
        Dim callStack = GetCallStack()
        Dim info As SyncLockInfo = Nothing
        If callStack IsNot Nothing Then
            info = Register(callStack(0), syncObject, syncObjectName)
            If _held Is Nothing Then _held = New List(Of SyncLockInfo)
            For Each held In _held.Distinct().ToArray()
                If held Is info Then Continue For
                held.AddConnection(info, callStack)
                If info.IsConnectedWith(held) Then
                    RaiseEvent LockOrderInversion(held, info, callStack.ToArray())
                End If
            Next
        End If
        Monitor.Enter(syncObject)
        If info IsNot Nothing Then _held.Add(info)
    End Sub

    ''' <summary>
    ''' Releases a lock taken through Enter.
    ''' </summary>
    Public Shared Sub [Exit](ByVal syncObject As Object)
        If _held IsNot Nothing Then
            Dim hash = syncObject.GetHashCode
            Dim i = _held.FindLastIndex(Function(sli) sli.SyncObjectHashCode = hash)
            If i >= 0 Then _held.RemoveAt(i)
        End If
        Monitor.Exit(syncObject)
    End Sub

    Private Shared Function Register(ByVal mb As MethodBase, ByVal syncObject As Object, ByVal syncObjectName As String) As SyncLockInfo
        Dim hash = syncObject.GetHashCode
        SyncLock _infos
            Dim info As SyncLockInfo = Nothing
            ' A collected object whose hash is reused gets a new info.
            If _infos.TryGetValue(hash, info) AndAlso info.SyncObject Is syncObject Then
                info.Update(mb, syncObjectName, mb.DeclaringType)
            Else
                info = New SyncLockInfo(mb, syncObject, syncObjectName, mb.DeclaringType)
                _infos(hash) = info
            End If
            Return info
        End SyncLock
    End Function

    ''' <summary>
    ''' The methods from the caller of Enter outwards, or Nothing when one of them carries
    ''' IgnoreSyncLockCheckerAttribute.
    ''' </summary>
    <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.NoInlining)>
    Private Shared Function GetCallStack() As List(Of MethodBase)
        Dim result As New List(Of MethodBase)
        For Each frame In New StackTrace(2, False).GetFrames()
            Dim mb = frame.GetMethod()
            If mb Is Nothing Then Continue For
            If IsIgnored(mb) Then Return Nothing
            result.Add(mb)
        Next
        Return If(result.Count = 0, Nothing, result)
    End Function

    ''' <summary>
    ''' True when the method, or the property or event whose accessor it is, carries
    ''' IgnoreSyncLockCheckerAttribute.
    ''' </summary>
    Private Shared Function IsIgnored(ByVal mb As MethodBase) As Boolean
        Dim attr = GetType(IgnoreSyncLockCheckerAttribute)
        If mb.IsDefined(attr, True) Then Return True
        If Not mb.IsSpecialName OrElse mb.DeclaringType Is Nothing Then Return False
        Dim underscoreIndex = mb.Name.IndexOf("_"c)
        If underscoreIndex < 0 Then Return False
        Dim memberName = mb.Name.Substring(underscoreIndex + 1)
        Const flags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static
        Select Case mb.Name.Substring(0, underscoreIndex)
            Case "get", "set"
                Return mb.DeclaringType.GetProperties(flags).Any(Function(p) p.Name = memberName AndAlso p.IsDefined(attr, True))
            Case "add", "remove", "raise"
                Dim ev = mb.DeclaringType.GetEvent(memberName, flags)
                Return ev IsNot Nothing AndAlso ev.IsDefined(attr, True)
        End Select
        Return False
    End Function

End Class
