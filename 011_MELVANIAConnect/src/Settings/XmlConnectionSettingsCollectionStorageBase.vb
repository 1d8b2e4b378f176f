' Generic base for XML-file storage of a settings collection whose items carry ids and references.
' HasChanges always reports True, and the fallback item storage returns Nothing unless a subclass
' overrides it. VerifySettingsIntegrity runs at two points. After a load, a True result triggers
' an immediate Save of the loaded collection; before a save, its result is ignored.
Namespace Settings
    Partial Public Class XmlConnectionSettingsCollectionStorageBase(Of TSettingsCollection As {Class, TSettingsCollectionInterface, New},
                                                              TSettingsCollectionInterface As {Class, ISettingsCollection(Of TSettingsItemInterface), IDefaultSettingsId},
                                                              TSettingsItemInterface As {Class, ISettingsId, ISettingsReferences})
        Inherits IO.SettingsProvider.XmlFileSettingsProvider(Of TSettingsCollection, TSettingsCollectionInterface)

        ''' <summary>
        ''' Both constructors are Friend, so only code in the same assembly can create or derive
        ''' from this class.
        ''' </summary>
        Friend Sub New()

            MyBase.New()

        End Sub

        Friend Sub New(path As String)

            MyBase.New(path)

        End Sub

        Public Overrides ReadOnly Property HasChanges As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overridable Function CreateFallbackStorage() As IO.SettingsProvider.IFileSettingsProvider(Of TSettingsItemInterface)

            Return Nothing

        End Function

        Protected Overrides Sub PostLoad(settingsItems As TSettingsCollectionInterface)

            MyBase.PostLoad(settingsItems)

            If VerifySettingsIntegrity(settingsItems) Then
                Save(settingsItems)
            End If

        End Sub

        Protected Overrides Sub PreSave(settingsItems As TSettingsCollectionInterface)
            MyBase.PreSave(settingsItems)

            VerifySettingsIntegrity(settingsItems)

        End Sub

    End Class
End Namespace
