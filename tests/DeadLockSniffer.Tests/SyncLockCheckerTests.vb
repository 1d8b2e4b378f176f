Imports System.Reflection
Imports DeadLockSniffer
Imports Xunit

Public Class SyncLockCheckerTests

    Private ReadOnly _reports As New List(Of Tuple(Of SyncLockInfo, SyncLockInfo))

    Private Sub OnInversion(held As SyncLockInfo, taken As SyncLockInfo, callStack As MethodBase())
        _reports.Add(Tuple.Create(held, taken))
    End Sub

    Private Shared Sub Nested(outer As Object, inner As Object)
        SyncLockChecker.Enter(outer, "outer")
        SyncLockChecker.Enter(inner, "inner")
        SyncLockChecker.Exit(inner)
        SyncLockChecker.Exit(outer)
    End Sub

    <IgnoreSyncLockChecker>
    Private Shared Sub NestedIgnored(outer As Object, inner As Object)
        Nested(outer, inner)
    End Sub

    <Fact>
    Public Sub ReportsLockOrderInversion()
        Dim a As New Object, b As New Object
        AddHandler SyncLockChecker.LockOrderInversion, AddressOf OnInversion
        Try
            Nested(a, b)
            Nested(a, b)
            Assert.Empty(_reports)
            Nested(b, a)
            Dim report = Assert.Single(_reports)
            Assert.Same(b, report.Item1.SyncObject)
            Assert.Same(a, report.Item2.SyncObject)
            ' The checker's registry knows both locks and the order A then B.
            Dim infoA = SyncLockChecker.SyncLockInfo(a.GetHashCode)
            Assert.True(infoA.IsConnectedWith(SyncLockChecker.SyncLockInfo(b.GetHashCode)))
            Assert.Contains(infoA.SyncLockMethods, Function(mb) mb.Name = NameOf(Nested))
        Finally
            RemoveHandler SyncLockChecker.LockOrderInversion, AddressOf OnInversion
        End Try
    End Sub

    <Fact>
    Public Sub IgnoredCallersAreNotRecorded()
        Dim a As New Object, b As New Object
        AddHandler SyncLockChecker.LockOrderInversion, AddressOf OnInversion
        Try
            NestedIgnored(a, b)
            Nested(b, a)
            Assert.Empty(_reports)
            Assert.Null(SyncLockChecker.SyncLockInfo(a.GetHashCode).ConnectedWith.FirstOrDefault(Function(kvp) kvp.Key.SyncObject Is b).Key)
        Finally
            RemoveHandler SyncLockChecker.LockOrderInversion, AddressOf OnInversion
        End Try
    End Sub
End Class
