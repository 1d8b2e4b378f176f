' Sets up the delegate-based factory so that each call of its creator lambda yields a new
' XML-backed credential settings collection storage instance.
Namespace Settings

    Public Class DefaultCredentialSettingsCollectionStorageFactory
        Inherits DelegateCredentialSettingsCollectionStorageFactory(Of XmlCredentialSettingsCollectionStorage)

        Public Sub New()
            MyBase.New(Function() New XmlCredentialSettingsCollectionStorage())
        End Sub

    End Class

End Namespace
