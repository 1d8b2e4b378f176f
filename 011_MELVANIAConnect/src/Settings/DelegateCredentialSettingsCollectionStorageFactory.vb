' Wraps a delegate as a credential storage factory. A Nothing delegate is rejected at
' construction, and every Create call runs the delegate again, so whether instances are shared
' depends entirely on that delegate.
Imports System

Namespace Settings
    Public Class DelegateCredentialSettingsCollectionStorageFactory(Of TSettings As {ICredentialSettingsCollectionStorage})
        Implements ICredentialSettingsCollectionStorageFactory

        Private ReadOnly _factory As Func(Of TSettings)

        Public Sub New(ByVal factory As Func(Of TSettings))

            Me._factory = ArgumentValidation.ThrowIfNull(factory, NameOf(factory))

        End Sub

        Public Function Create() As ICredentialSettingsCollectionStorage Implements ICredentialSettingsCollectionStorageFactory.Create

            Return DirectCast(Me._factory.Invoke(), ICredentialSettingsCollectionStorage)

        End Function

    End Class
End Namespace
