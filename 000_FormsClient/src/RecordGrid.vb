Imports MELVANIA.Data

''' <summary>
''' The main window's grid: a list, or one table of a record for editing. The main table holds the record's one row;
''' another table of the record takes the rows AddRow adds, each with a key of its own (PKEY) pointing at the record
''' (REFPKEY), numbered in its table (IDX), as the model classes add a case's child rows. (Rows are not added through
''' the grid's own new-row line: Mono's grid adds a blank row for it and drops what is typed there.)
''' </summary>
Public Class RecordGrid
    Inherits DataGridView

    Private _record As IDataDocument

    Public Sub New()
        AllowUserToAddRows = False
    End Sub

    ''' <summary>Shows the record's main table (or nothing).</summary>
    Public Sub ShowRecord(record As IDataDocument)
        _record = record
        ShowTable(record?.Data.MainTable)
    End Sub

    ''' <summary>Shows a table of the record for editing; rows can be deleted but from the main table.</summary>
    Public Sub ShowTable(table As DataTable)
        Me.ReadOnly = table Is Nothing
        AllowUserToDeleteRows = table IsNot Nothing AndAlso table IsNot _record.Data.MainTable
        DataSource = table
    End Sub

    ''' <summary>Adds a row to the table shown, which is not the record's main table.</summary>
    Public Sub AddRow()
        Dim table = TryCast(DataSource, DataTable)
        If _record Is Nothing OrElse table Is Nothing OrElse table Is _record.Data.MainTable Then Throw New InvalidOperationException("Choose a table of the record other than its main table.")
        CommitEdit()
        Dim row = table.NewRow()
        If table.Columns.Contains("PKEY") Then row("PKEY") = Guid.NewGuid().ToString("N")
        If table.Columns.Contains("REFPKEY") Then row("REFPKEY") = _record.Data.MainRow("PKEY")
        If table.Columns.Contains("IDX") Then row("IDX") = table.Rows.Count
        table.Rows.Add(row)
    End Sub

    ''' <summary>Ends the edit: the values typed in become the rows' current values, the ones a save sends.</summary>
    Public Sub CommitEdit()
        EndEdit()
        If DataSource IsNot Nothing Then BindingContext(DataSource).EndCurrentEdit()
    End Sub

End Class
