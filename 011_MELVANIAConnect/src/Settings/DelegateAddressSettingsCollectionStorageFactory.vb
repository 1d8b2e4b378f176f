' Turns a caller-supplied delegate into an address storage factory. The delegate is checked for
' Nothing once, at construction, and each Create call invokes it again and returns its result
' typed as the interface.
Imports System

Imports MELVANIA.Connect.Settings

Namespace Settings
    Public Class DelegateAddressSettingsCollectionStorageFactory(Of TSettings As {IAddressSettingsCollectionStorage})
        Implements IAddressSettingsCollectionStorageFactory

        Private ReadOnly _factory As Func(Of TSettings)

        Public Sub New(ByVal factory As Func(Of TSettings))

            Me._factory = ArgumentValidation.ThrowIfNull(factory, NameOf(factory))

        End Sub

        Public Function Create() As IAddressSettingsCollectionStorage Implements IAddressSettingsCollectionStorageFactory.Create

            Return DirectCast(Me._factory.Invoke(), IAddressSettingsCollectionStorage)

        End Function

    End Class
End Namespace
