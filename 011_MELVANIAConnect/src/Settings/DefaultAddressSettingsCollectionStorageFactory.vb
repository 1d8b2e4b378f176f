' Sets up the delegate-based factory so that each call of its creator lambda yields a new
' XML-backed address settings collection storage.
Namespace Settings

    Public Class DefaultAddressSettingsCollectionStorageFactory
        Inherits DelegateAddressSettingsCollectionStorageFactory(Of XmlAddressSettingsCollectionStorage)

        Public Sub New()
            MyBase.New(Function() New XmlAddressSettingsCollectionStorage())
        End Sub

    End Class

End Namespace
