''' <summary>
''' Read-only pairing of a source and a target with a list of table names.
''' </summary>
Public Interface ITableRedirectionInformation
#Region "Properties"
  ReadOnly Property Source As String
  ReadOnly Property Target As String
  ReadOnly Property TableNames As IReadOnlyList(Of String)
#End Region
End Interface
