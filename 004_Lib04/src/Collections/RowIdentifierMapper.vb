Namespace Collections

  ''' <summary>
  ''' A RowIdentifierMapper maps a DataRow with column with identifiers
  ''' </summary>
  Public Class RowIdentifierMapper

    ''' <summary>
    ''' The mapper stores itself in the table's ExtendedProperties under this key, giving one mapper
    ''' per DataTable.
    ''' </summary>
    Private Const csPropertyIdentifier As String =
                  "23ed48494a1c4225ae7972baee850544"
    ''' <summary>
    ''' Gets the RowIdentifierMapper related to the DataTable 
    ''' </summary>
    ''' <param name="dt">An arbitrary DataTable</param>
    ''' <returns>Nothing, if the DataTable is nothing.</returns>
    Public Shared Function GetRowIdentifierMapper(dt As System.Data.DataTable) As RowIdentifierMapper
      If dt Is Nothing Then Return Nothing
      ' Repeated calls for the same table return the same instance, since the constructor
      ' registers itself under this key.
      If dt.ExtendedProperties.ContainsKey(csPropertyIdentifier) Then
        Return DirectCast(dt.ExtendedProperties.Item(csPropertyIdentifier),
                          RowIdentifierMapper)
      End If
      Return New RowIdentifierMapper(dt)
    End Function

    Private Sub New(dt As System.Data.DataTable)
      dt.ExtendedProperties.Add(csPropertyIdentifier, Me)
    End Sub

    ''' <summary>
    ''' Holds a mapping between rows and properties with corresponding
    ''' identifier. 
    ''' </summary>
    ''' <remarks>The key is the DataRow.</remarks>
    Private _map As New Dictionary(Of System.Data.DataRow,
                 Dictionary(Of String, String))
    ''' <summary>
    ''' Gets or sets identifier of the DataRow
    ''' </summary>
    ''' <param name="row">The DataRow</param>
    ''' <returns>The identifier</returns>
    Default Public Property Item(row As System.Data.DataRow) As String
      Get
        Return Me.Item(row, Nothing)
      End Get
      Set(value As String)
        Me.Item(row, Nothing) = value
      End Set
    End Property

    ''' <summary>
    ''' Gets or sets identifier related to the DataColum of the
    ''' DataRow.
    ''' </summary>
    ''' <param name="row">The DataRow</param>
    ''' <returns>The identifier</returns>
    ''' <remarks>First tries to retrieve a specific identifier
    ''' for a specific column. If the DataRow
    ''' does not have a specific identifier for the column, the default
    ''' identifier is returned if available.</remarks>
    Default Public Property Item(row As System.Data.DataRow, columnName As String) As String
      Get
        Dim columnIdentifiers As Dictionary(Of String, String) = Nothing
        If row IsNot Nothing AndAlso _map.TryGetValue(row, columnIdentifiers) Then
          Dim result As String = Nothing
          ' A column-specific identifier wins; otherwise the row default, stored under the empty
          ' string, is returned. A column set to Nothing still counts as present, so there is no
          ' fallback to the default.
          If columnIdentifiers.TryGetValue(If(columnName, String.Empty), result) OrElse
            columnIdentifiers.TryGetValue(String.Empty, result) Then
            Return result
          End If
        End If
        Return Nothing
      End Get
      Set(value As String)
        If row Is Nothing Then Exit Property
        Dim columnIdentifiers As Dictionary(Of String, String) = Nothing
        If Not _map.TryGetValue(row, columnIdentifiers) Then
          ' Column names are compared ignoring case, so "Name" and "NAME" share one identifier.
          columnIdentifiers = New Dictionary(Of String, String)(StringComparer.InvariantCultureIgnoreCase)
          _map.Add(row, columnIdentifiers)
        End If
        ' A Nothing column name sets the row default.
        columnIdentifiers(If(columnName, String.Empty)) = value
      End Set
    End Property

    ''' <summary>
    ''' Copies the content stored in this instance and 
    ''' related to the <paramref name="fromRow"/> to the instance provided
    ''' by <paramref name="destination"/>
    ''' </summary>
    ''' <param name="destination">Target...</param>
    ''' <param name="fromRow">Source row within this instance. If the
    ''' instance does not map the requested row, no bahaviour is performed.</param>
    Public Sub CopyTo(destination As RowIdentifierMapper,
                      fromRow As System.Data.DataRow, toRow As System.Data.DataRow)
      ' Copies the default and every column entry. Destination keys missing from the source keep
      ' their values.
      If fromRow IsNot Nothing AndAlso toRow IsNot Nothing AndAlso
        _map.ContainsKey(fromRow) Then
        For Each entry As KeyValuePair(Of String, String) In _map(fromRow)
          destination(toRow, entry.Key) = entry.Value
        Next
      End If
    End Sub

  End Class


End Namespace
