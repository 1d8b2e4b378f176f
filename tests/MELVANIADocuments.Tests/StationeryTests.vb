Imports MELVANIA.Documents.Stationeries

Public Class StationeryTests
    Implements IDisposable

    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(_folder)
        File.WriteAllBytes(Path.Combine(_folder, "first.pdf"), {1, 2, 3})
        File.WriteAllBytes(Path.Combine(_folder, "other.pdf"), {4, 5})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_folder, True)
    End Sub

    <Fact>
    Public Sub PathLoader_LoadsThePagesTheModeNeeds()
        Dim loader As New PathStationeryLoader(Path.Combine(_folder, "first.pdf"), Path.Combine(_folder, "other.pdf"), False)

        Using full As IStationery = loader.Load(StationeryMode.Full)
            Assert.Equal(3, full.First.Stream.Length)
            Assert.Equal(2, full.Other.Stream.Length)
            Assert.False(full.IsBackground)
            Assert.True(full.IsValidFor(StationeryMode.Full))
        End Using
        Using first As IStationery = loader.Load(StationeryMode.First)
            Assert.NotNull(first.First)
            Assert.Null(first.Other)
            Assert.False(first.IsValidFor(StationeryMode.Full))
        End Using
        Using none As IStationery = loader.Load(StationeryMode.None)
            Assert.Null(none.First)
        End Using
    End Sub

    <Fact>
    Public Sub PathLoader_SkipsAMissingFile()
        Dim loader As New PathStationeryLoader(Path.Combine(_folder, "missing.pdf"), Path.Combine(_folder, "other.pdf"))
        Using stationery As IStationery = loader.Load(StationeryMode.Full)
            Assert.Null(stationery.First)
            Assert.NotNull(stationery.Other)
            Assert.Equal(MELVANIA.Documents.Stationeries.Stationery.DefaultIsBackground, stationery.IsBackground)
        End Using
    End Sub
    <Fact>
    Public Sub Selector_TakesTheFirstLoaderValidForTheModeAndFallsBackToFirst()
        Dim onlyFirst As New PathStationeryLoader(Path.Combine(_folder, "first.pdf"), Path.Combine(_folder, "missing.pdf"))
        Dim missing As New PathStationeryLoader(Path.Combine(_folder, "missing.pdf"), Path.Combine(_folder, "missing.pdf"))
        Dim both As New PathStationeryLoader(Path.Combine(_folder, "other.pdf"), Path.Combine(_folder, "first.pdf"))

        Using full As IStationery = New StationerySelector({missing, onlyFirst, both}).SelectStationery(StationeryMode.Full)
            ' The third loader is the first that has both pages.
            Assert.Equal(2, full.First.Stream.Length)
            Assert.Equal(3, full.Other.Stream.Length)
        End Using
        Using fallback As IStationery = New StationerySelector({missing, onlyFirst}).SelectStationery(StationeryMode.Full)
            ' No loader has both pages: Full falls back to the first page only.
            Assert.Equal(3, fallback.First.Stream.Length)
        End Using
        Assert.Null(New StationerySelector({missing}).SelectStationery(StationeryMode.First))
    End Sub
End Class
