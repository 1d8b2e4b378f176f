' Installs a refresh callback on assignments and, when it runs, fetches the record that an
' assignment's Value points to and rewrites the assignment's Description. The shared
' ApplyUpdateCallback overloads walk from documents down to single assignments and attach a new
' UpdateCallback only where none is set yet. UpdateAsync branches on the assignment's Context
' letter to a fetch routine that reads through the shared Connector, and the private UpdateCore
' overloads write the first value of the chosen column. The C/S and P/V branches also build a
' multi-line extended description from further tables. Failures and cancellation are logged and
' reported as False instead of being thrown.
Imports System.Collections.ObjectModel
Imports MELVANIA.Core
Imports MELVANIA.Data
Imports MELVANIA.Data.P6.DOVE
Imports MELVANIA.Data.P6.DOVE.Assignments

Namespace Contextual.P6.DOVE.Assignments

  Public Class UpdateCallback
    Implements IUpdateAssignmentCallback


    Protected ReadOnly Connector As Connector

    Public Sub New(connector As Connector)
      Me.Connector = connector
    End Sub

#Region "Tasks & Functions: Private"
    ''' <summary>
    ''' Null propagation means a missing dataset, table or column is passed on as Nothing instead of
    ''' raising an exception here.
    ''' </summary>
    Private Sub UpdateCore(assignment As Assignment, result As DataSet, tableName As String, columnName As String)
      Dim table As DataTable = result?.Tables(tableName)
      Me.UpdateCore(assignment, table, table?.Columns(columnName))
    End Sub

    Private Sub UpdateCore(assignment As Assignment, result As DataTable, column As DataColumn)
      ' If no first value is found, the Description is set to an empty string, never to Nothing.
      assignment.Description = CStr(If(result.TryGetFirstValue(column), String.Empty))
    End Sub
#End Region
#Region "Tasks & Functions: Extended property"
    ''' <summary>
    ''' The text values from AKTEST24 come first. Then any K067ID values in AKTEST04 are resolved
    ''' into listing entries through a separate "P6.K067" items query, and those entries are added
    ''' as a second block.
    ''' </summary>
    Private Function GetExtendedAkteDescription(dataSet As DataSet) As String
      Dim builder As New Global.System.Text.StringBuilder

      Me.GetExtendedDescription(builder, dataSet, "AKTEST24", "C01TEXTEVALUE")

      Dim K067Table As DataTable = dataSet.Tables("AKTE" & "ST04")
      If K067Table IsNot Nothing Then
        Dim ids As ReadOnlyCollection(Of String) = K067Table.TryGetStringValues("K067ID")
        ' The extra query runs only when at least one id exists.
        If ids.Count <> 0 Then
          Dim request As New MELVANIA.Connect.Requests.ItemsRequest("P6.K067", ids)
          Dim listingDataSet As DataSet = Connector.GetDataSet(Connector.DoQuery(request), "PS.LIST")

          ' The value column is chosen by the column function, and its Caption serves as the
          ' column name for the lookup.
          Dim column As DataColumn = listingDataSet.Tables("LISTING").GetValueColumnByColumnFunction
          Me.GetExtendedDescription(builder, listingDataSet, "LISTING", column.Caption)
        End If
      End If

      ' This trim removes stray CR and LF characters at both ends that the line separators leave
      ' behind.
      Return builder.ToString.Trim(Environment.NewLine.ToCharArray)
    End Function

    Private Function GetExtendedAdrsDescription(dataSet As DataSet) As String
      Dim builder As New Global.System.Text.StringBuilder

      Me.GetExtendedDescription(builder, dataSet, "ADRS", "PERBEZ")
      ' Passing False skips the separator line, so the LIEFADR values follow the PERBEZ values
      ' with no blank line between them.
      Me.GetExtendedDescription(builder, dataSet, "ADRS", "LIEFADR", False)
      Me.GetExtendedDescription(builder, dataSet, "PERSART", "VALUE")

      Return builder.ToString.Trim(Environment.NewLine.ToCharArray)
    End Function

    ''' <summary>
    ''' Adds every value of one column. Embedded newlines become a single space so that each value
    ''' stays on one line. A separator line goes in only when the builder already has text, so the
    ''' first block never starts with an empty line.
    ''' </summary>
    Private Sub GetExtendedDescription(builder As Global.System.Text.StringBuilder, dataSet As DataSet, tableName As String, columnName As String, Optional preAppendLine As Boolean = True)
      Dim values As ReadOnlyCollection(Of String) = dataSet.TryGetStringValues(tableName, columnName, True)
      ' A Nothing or empty value collection adds nothing to the builder.
      If values?.Count > 0 Then
        If preAppendLine AndAlso builder.Length > 0 Then builder.AppendLine()
        For Each value As String In values
          builder.PreAppendLine(value.Replace(Environment.NewLine, Space(1)))
        Next
      End If
    End Sub
#End Region

    Public Shared Sub ApplyUpdateCallback(documents As IEnumerable(Of MELVANIA.Data.P6.DOVE.IDocument), connector As Connector)
      For Each document As MELVANIA.Data.P6.DOVE.IDocument In documents
        ApplyUpdateCallback(document, connector)
      Next
    End Sub
    Public Shared Sub ApplyUpdateCallback(document As MELVANIA.Data.P6.DOVE.IDocument, connector As Connector)
      ApplyUpdateCallback(document.Assignments, connector)
    End Sub
    ''' <summary>
    ''' A Nothing assignment collection, such as a document without assignments, is skipped.
    ''' </summary>
    Public Shared Sub ApplyUpdateCallback(assignments As IEnumerable(Of Assignment), connector As Connector)
      If assignments IsNot Nothing Then
        For Each assignment As Assignment In assignments
          ApplyUpdateCallback(assignment, connector)
        Next
      End If
    End Sub
    Public Shared Sub ApplyUpdateCallback(assignment As Assignment, connector As Connector)
      ' An existing callback is kept, so applying this again to the same assignments changes
      ' nothing.
      If assignment.UpdateTaskCallback Is Nothing Then
        assignment.UpdateTaskCallback = New UpdateCallback(connector)
      End If
    End Sub

#Region "Callback"
    ''' <summary>
    ''' Returns True only after the chosen branch completes. For example, Context "T" fetches the
    ''' record and writes its TERTXT value. A Nothing assignment or a blank Value returns False and
    ''' fetches nothing.
    ''' </summary>
    Public Async Function UpdateAsync(assignment As Assignment, ct As System.Threading.CancellationToken) As Task(Of Boolean) Implements MELVANIA.Data.P6.DOVE.Assignments.IUpdateAssignmentCallback.UpdateAsync
      Try
        If String.IsNullOrWhiteSpace(assignment?.Value) Then Return False
        Select Case assignment.Context
          Case "C", "S"
            Await Me.UpdateAkteAsync(assignment, ct)
          Case "P", "V"
            Await Me.UpdateAdrsAsync(assignment, ct)
          Case "A"
            Await Me.UpdateCoreAsync(assignment, "KRZNAM", ct)
          Case "T"
            Await Me.UpdateCoreAsync(assignment, "TERTXT", ct)
          Case Else
            Await Me.UpdateCoreAsync(assignment, ct)
        End Select
        Return True
      Catch ex As RecordNotFoundException
        MELVANIA.Diagnostics.Logging.Logger.Log(ex)
      Catch ex As OperationCanceledException
        MELVANIA.Diagnostics.Logging.Specific.OperationCancelledException.Log(ex)
      Catch ex As Exception
        MELVANIA.Diagnostics.Logging.Logger.Log(ex, MELVANIA.Diagnostics.Logging.LogLevel.Error)
      End Try
      ' Reached only after one of the handlers above has logged an exception.
      Return False
    End Function
#End Region

#Region "By Context"
    Private Async Function UpdateAkteAsync(assignment As Assignment, ct As System.Threading.CancellationToken) As Task
      ' Context C or S is converted to a data context before the document is requested.
      Dim dataSet As DataSet = Await Me.Connector.GetDocumentAsync(ContextConverter.ToDataContext(assignment.Context), assignment.Value, ct)
      Me.UpdateCore(assignment, dataSet, "AKTE", "NAMEAGAN")
      assignment.ExtendedProperties.ExtendedDescription = Me.GetExtendedAkteDescription(dataSet)
    End Function

    Private Async Function UpdateAdrsAsync(assignment As Assignment, ct As System.Threading.CancellationToken) As Task
      Dim dataSet As DataSet = Await Me.Connector.GetAdrsItemAsync(assignment.Value, ct)
      Me.UpdateCore(assignment, dataSet, "ADRS", "KRZNAME")
      assignment.ExtendedProperties.ExtendedDescription = Me.GetExtendedAdrsDescription(dataSet)
    End Function

    Private Async Function UpdateCoreAsync(assignment As Assignment, columnName As String, ct As System.Threading.CancellationToken) As Task
      Dim result As DataTable = Await Me.GetRecordAsync(assignment, ct)
      ' GetRecordAsync returns Nothing when cancelled, so this check turns that case into an
      ' OperationCanceledException, which UpdateAsync catches.
      ct.ThrowIfCancellationRequested()
      Me.UpdateCore(assignment, result, result?.Columns(columnName))
    End Function

    Private Async Function UpdateCoreAsync(assignment As Assignment, ct As System.Threading.CancellationToken) As Task
      Dim result As DataTable = Await Me.GetRecordAsync(assignment, ct)
      Dim column As DataColumn = result.GetValueColumnByColumnFunction
      Me.UpdateCore(assignment, result, column)
    End Function

    Private Async Function GetRecordAsync(assignment As Assignment, ct As System.Threading.CancellationToken) As Task(Of DataTable)
      Dim contextInformation = ContextConverter.GetContextInformations(assignment.Context)
      Dim dataSet As DataSet = Await Me.Connector.GetDocumentAsync(contextInformation.DataContext, assignment.Value, ct)
      ' Returns Nothing instead of the table when cancellation was requested during the fetch.
      Return If(ct.IsCancellationRequested, Nothing, dataSet.Tables(contextInformation.TableName))
    End Function
#End Region

  End Class

End Namespace
