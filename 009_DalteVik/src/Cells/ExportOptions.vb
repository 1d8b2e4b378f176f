Namespace Cells
  Public Class ExportOptions
    Implements MELVANIA.Core.IConverter(Of Aspose.Cells.ExportTableOptions)

    Public Sub New()
      Me.ExportColumnName = True
      Me.ExportHiddenTables = True
    End Sub

    Public Shared ReadOnly Property VisibleTablesOnly As ExportOptions
      Get
        Return New ExportOptions() With {.ExportHiddenTables = False}
      End Get
    End Property

    ''' <summary>
    ''' Only ExportColumnName is copied across; every result exports values as strings and uses the
    ''' Letter rename strategy.
    ''' </summary>
    Friend Function Convert() As Aspose.Cells.ExportTableOptions Implements MELVANIA.Core.IConverter(Of Aspose.Cells.ExportTableOptions).Convert
      Return New Aspose.Cells.ExportTableOptions() _
        With {.ExportColumnName = Me.ExportColumnName,
              .ExportAsString = True,
              .RenameStrategy = Aspose.Cells.RenameStrategy.Letter}
    End Function

    Public Property ExportHiddenTables As Boolean
    Public Property TableNames As IEnumerable(Of String)
    Public Property ExportColumnName As Boolean
  End Class
End Namespace
