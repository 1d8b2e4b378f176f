Imports MELVANIA.IO.SettingsProvider
Imports Xunit

Public Class TestSettings
    Public Property Name As String
    Public Property Count As Integer
End Class

Public Class TestSettingsProvider
    Inherits XmlFileSettingsProvider(Of TestSettings, TestSettings)

    Public Sub New(path As String)
        MyBase.New(path)
    End Sub
End Class

Public Class FixedSettingsProvider
    Inherits SettingsProviderBase(Of Object)

    Public Value As Object

    Protected Overrides Function LoadFromStorage() As Object
        Return Value
    End Function

    Protected Overrides Sub SaveToStorage(settings As Object)
    End Sub
End Class

Public Class NameSettingsCollection
    Inherits SettingsProviderCollection(Of TestSettings)

    Protected Overrides Sub Load(settings As TestSettings, settingsValue As Object, settingsType As Type)
        settings.Name = CStr(settingsValue)
    End Sub

    Protected Overrides Function GetRequestedSettings(settings As TestSettings, requestedSettingsProviderType As Type) As Object
        Return settings.Name
    End Function
End Class

Public Class SettingsProviderTests

    <Fact>
    Public Sub CollectionLoadsTheProviderValuesIntoTheSettings()
        Using collection As New NameSettingsCollection()
            collection.Add(New FixedSettingsProvider With {.Value = "alpha"})
            Assert.Equal("alpha", collection.Load().Name)
        End Using
    End Sub

    <Fact>
    Public Sub SavedSettingsAreLoadedAgain()
        Dim path = System.IO.Path.Combine(System.IO.Path.GetTempPath(), Guid.NewGuid.ToString("N"), "settings.xml")
        Try
            Using provider As New TestSettingsProvider(path)
                Assert.False(provider.CanLoad())
                Assert.Null(provider.Load().Name)
                provider.Save(New TestSettings With {.Name = "alpha", .Count = 3})
            End Using

            Using provider As New TestSettingsProvider(path)
                Assert.True(provider.CanLoad())
                Dim loaded = provider.Load()
                Assert.Equal("alpha", loaded.Name)
                Assert.Equal(3, loaded.Count)
                Assert.False(provider.IsUpdateRequired())
            End Using
        Finally
            System.IO.Directory.Delete(System.IO.Path.GetDirectoryName(path), True)
        End Try
    End Sub

    <Fact>
    Public Sub ChangedFileIsReportedWithTheReloadedSettings()
        Dim path = System.IO.Path.Combine(System.IO.Path.GetTempPath(), Guid.NewGuid.ToString("N"), "settings.xml")
        Try
            Using provider As New TestSettingsProvider(path)
                provider.Save(New TestSettings With {.Name = "before"})
                provider.Load()
                Dim changed As New Threading.ManualResetEventSlim
                Dim reloaded As TestSettings = Nothing
                AddHandler provider.SettingsChanged, Sub(sender, e)
                                                         reloaded = e.Item
                                                         changed.Set()
                                                     End Sub
                Using other As New TestSettingsProvider(path)
                    other.IsSaveWatcherEnabled = False
                    other.Save(New TestSettings With {.Name = "after"})
                End Using
                Assert.True(changed.Wait(TimeSpan.FromSeconds(20)))
                Assert.Equal("after", reloaded.Name)
            End Using
        Finally
            System.IO.Directory.Delete(System.IO.Path.GetDirectoryName(path), True)
        End Try
    End Sub

End Class
