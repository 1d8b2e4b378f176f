''' <summary>
''' Companion assembly of PO7DataClassLibrary: it carries the column-metadata dump as the embedded
''' resource "ColumnInfosDump.ColumnInfos.bin". ColumnInfoCollectionDefinition.GetDumpCore names this
''' type only to load the assembly (in a temporary application domain) and to reach its manifest.
''' </summary>
Public NotInheritable Class Main

    Private Sub New()
    End Sub

End Class
