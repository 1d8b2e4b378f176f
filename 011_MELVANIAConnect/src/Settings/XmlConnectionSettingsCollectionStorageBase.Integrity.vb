Namespace Settings
    Partial Public Class XmlConnectionSettingsCollectionStorageBase(Of TSettingsCollection As {Class, TSettingsCollectionInterface, New},
                                                              TSettingsCollectionInterface As {Class, ISettingsCollection(Of TSettingsItemInterface), IDefaultSettingsId},
                                                              TSettingsItemInterface As {Class, ISettingsId, ISettingsReferences})

        ''' <summary>
        ''' Repairs a loaded or to-be-saved collection: every item gets an id of its own (a new Guid
        ''' where it has none or shares one), a reference list, and DefaultId names an item (the
        ''' first one where it names none). True when an id or DefaultId was changed.
        ''' </summary>
        Protected Overridable Function VerifySettingsIntegrity(settingsItems As TSettingsCollectionInterface) As Boolean
            If settingsItems Is Nothing Then Return False

            Dim changed As Boolean = False
            Dim ids As New HashSet(Of String)(StringComparer.Ordinal)
            For Each item As TSettingsItemInterface In settingsItems
                If item Is Nothing Then Continue For
                If String.IsNullOrEmpty(item.Id) OrElse ids.Contains(item.Id) Then
                    item.Id = Guid.NewGuid().ToString()
                    changed = True
                End If
                ids.Add(item.Id)
                If item.References Is Nothing Then item.References = New List(Of String)
            Next

            If ids.Count = 0 Then
                If settingsItems.DefaultId IsNot Nothing Then
                    settingsItems.DefaultId = Nothing
                    changed = True
                End If
            ElseIf String.IsNullOrEmpty(settingsItems.DefaultId) OrElse Not ids.Contains(settingsItems.DefaultId) Then
                settingsItems.DefaultId = settingsItems.First(Function(x) x IsNot Nothing).Id
                changed = True
            End If

            Return changed
        End Function

        ''' <summary>
        ''' A file in the older one-item format (one AddressSettings or CredentialSettings element)
        ''' is read through <see cref="CreateFallbackStorage"/> and becomes a collection of that item.
        ''' </summary>
        Protected Overrides Function LoadFromFallbackStorage(path As String) As TSettingsCollectionInterface
            Using fallbackStorage As IO.SettingsProvider.IFileSettingsProvider(Of TSettingsItemInterface) = CreateFallbackStorage()
                If fallbackStorage Is Nothing Then Return Nothing

                Dim item As TSettingsItemInterface = fallbackStorage.Load()
                If item Is Nothing Then Return Nothing

                Dim result As TSettingsCollectionInterface = New TSettingsCollection()
                result.Add(item)
                Return result
            End Using
        End Function

    End Class
End Namespace
