Imports ObroFen.Data.Generic

Namespace Data.Specialized
    Partial Public Class StatusView
        Partial Public Class StatusTable

            Public ReadOnly Property BusyColumn As ModelColumn(Of Boolean)
            Public ReadOnly Property CurrentCultureColumn As ModelColumn(Of String)
            Public ReadOnly Property CurrentMULIdColumn As ModelColumn(Of String)
            Public ReadOnly Property IsReadOnlyColumn As ModelColumn(Of Boolean)
            Public ReadOnly Property ContextColumn As ModelColumn(Of String)
            Public ReadOnly Property WindowUsageColumn As ModelColumn(Of String)
            Public ReadOnly Property FieldGroupGapColumn As ModelColumn(Of Double)
            Public ReadOnly Property DevZoneColumn As ModelColumn(Of Boolean)
            Public ReadOnly Property FirmColumn As ModelColumn(Of String)
            Public ReadOnly Property CurrentUserColumn As ModelColumn(Of String)
            Public ReadOnly Property SessionIdColumn As ModelColumn(Of String)
            Public ReadOnly Property SpellingUserDictionaryColumn As ModelColumn(Of String)

        End Class
    End Class
End Namespace
