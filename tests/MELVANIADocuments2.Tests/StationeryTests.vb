Imports System.IO
Imports MELVANIA.Documents.Convert
Imports StationeryMode = MELVANIA.Documents.Stationeries.StationeryMode
Imports Xunit

Public Class StationeryTests
    Implements IDisposable

    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "022-stationery-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _first As String
    Private ReadOnly _other As String

    Public Sub New()
        Directory.CreateDirectory(_folder)
        _first = Path.Combine(_folder, "first.pdf")
        _other = Path.Combine(_folder, "other.pdf")
        File.WriteAllBytes(_first, {1, 2, 3})
        File.WriteAllBytes(_other, {4, 5})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_folder, True)
    End Sub

    <Fact>
    Public Sub LetterheadFromTwoPaths()
        Using stationery = StationeryFactory.Create(_first, _other, StationeryMode.Full)
            Assert.Equal(_first, stationery.First.Path)
            Assert.Equal(_other, stationery.Other.Path)
        End Using
    End Sub

    <Fact>
    Public Sub FullFallsBackToFirstPageWhenOtherIsMissing()
        Using stationery = StationeryFactory.Create(_first, Path.Combine(_folder, "missing.pdf"), StationeryMode.Full)
            Assert.Equal(_first, stationery.First.Path)
            Assert.Null(stationery.Other)
        End Using
        Assert.Null(StationeryFactory.Create(Path.Combine(_folder, "missing.pdf"), Nothing, StationeryMode.Full))
    End Sub

    <Fact>
    Public Sub TelteRiaLetterheadFromRegistry()
        Const key As String = "HKEY_CURRENT_USER\Software\TALDENO\TelteRia\PDFConverter"
        Dim oldFirst = Microsoft.Win32.Registry.GetValue(key, "StationeryFirst", Nothing)
        Dim oldOther = Microsoft.Win32.Registry.GetValue(key, "StationeryOther", Nothing)
        Try
            Microsoft.Win32.Registry.SetValue(key, "StationeryFirst", _first)
            Microsoft.Win32.Registry.SetValue(key, "StationeryOther", _other)
            Using stationery = StationeryFactory.CreateTelteRiaStationery()
                Assert.Equal(_first, stationery.First.Path)
                Assert.Equal(_other, stationery.Other.Path)
            End Using
            ' The registry loader comes second: given paths win over it.
            Dim missing = Path.Combine(_folder, "missing.pdf")
            Using stationery = StationeryFactory.Create(missing, missing, StationeryMode.Full, True)
                Assert.Equal(_first, stationery.First.Path)
            End Using
        Finally
            Microsoft.Win32.Registry.SetValue(key, "StationeryFirst", If(oldFirst, String.Empty))
            Microsoft.Win32.Registry.SetValue(key, "StationeryOther", If(oldOther, String.Empty))
        End Try
    End Sub

End Class
