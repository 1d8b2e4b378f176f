Imports Lib04
Imports System.Data
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Text

Namespace Global.Evrenex.Data

Public Class Converter

#Region "Public Shared Functions"

    ''' <summary>
    ''' Each row's dictionary is keyed by the text of the id column that GetIdColumn picks from the
    ''' first row's table, so all rows are taken to share that table. An empty array gives an empty
    ''' result, and a repeated id makes Add throw.
    ''' </summary>
    Public Shared Function RowsToDictionaries(ByVal rows As DataRow()) As Dictionary(Of String, Dictionary(Of String, Object))
        Dim retValue As New Dictionary(Of String, Dictionary(Of String, Object))

        If rows.Length > 0 Then
            Dim col = GetIdColumn(rows(0).Table)

            For Each row In rows
                retValue.Add(row(col).ToString(), RowToDictionary(row, False))
            Next
        End If

        Return retValue
    End Function

    Public Shared Function RowToDictionary(ByVal row As DataRow, ByVal isSubRow As Boolean) As Dictionary(Of String, Object)
        Dim retValue As New Dictionary(Of String, Object)

        ' add column values
        For Each col As DataColumn In row.Table.Columns
            ' Columns whose names start with "¤" are always left out. For sub-rows, the column
            ' whose ColFunction is REFKEY and the REFPKEY, REFPKEYMAIN, IDX and PKEY columns are
            ' dropped as well.
            If (Not col.ColumnName.StartsWith("¤")) AndAlso (Not (isSubRow AndAlso ("REFKEY".Equals(col.ExtendedProperties("ColFunction")) OrElse "REFPKEY".Equals(col.ColumnName) OrElse "REFPKEYMAIN".Equals(col.ColumnName) OrElse "IDX".Equals(col.ColumnName) OrElse "PKEY".Equals(col.ColumnName)))) Then ' maybe we should determine the title primary key name in another way...
                retValue.Add(col.ColumnName, row(col))
            End If
        Next

        ' add related rows
        For Each relation As DataRelation In row.Table.ChildRelations
            Dim title As Object = relation.ChildTable.ExtendedProperties("Bezeichnung")
            Dim childRows As DataRow() = row.GetChildRows(relation)
            ' Each child relation adds one entry, named by the child table's "Bezeichnung"
            ' extended property or else by its table name. Kind "fiNoBer", or kind "ber" under a
            ' parent whose name starts with "BV_", gives the first child row as one dictionary, or
            ' Nothing if there are no child rows. Any other kind gives an array. For example, kind
            ' "ber" under "BV_X" gives one dictionary, and under "KUNDE" an array. A name that
            ' clashes with a key already added makes Add throw.
            retValue.Add(If(title IsNot Nothing, title.ToString(), relation.ChildTable.TableName), If(Not "fiNoBer".Equals(relation.ChildTable.ExtendedProperties("enumTableKind")) AndAlso (Not ("ber".Equals(relation.ChildTable.ExtendedProperties("enumTableKind")) AndAlso relation.ParentTable.TableName.StartsWith("BV_"))), SubRowsToDictionaries(childRows), If(childRows.Length > 0, RowToDictionary(childRows(0), True), Nothing)))
        Next

        Return retValue
    End Function

    Public Shared Function SubRowsToDictionaries(ByVal rows As DataRow()) As Dictionary(Of String, Object)()
        Return rows.Select(Function(row) RowToDictionary(row, True)).ToArray()
    End Function

    ''' <summary>
    ''' The search order is: a column named PKEY, then ID (both ignoring case), then exactly
    ''' "¤RowIdentifier", then the first column. For example, columns "Id" and "Name" give "Id". A
    ''' table with no columns makes the last step throw.
    ''' </summary>
    Public Shared Function GetIdColumn(ByVal table As DataTable) As DataColumn
        Dim idColumn As DataColumn = Nothing

        If idColumn Is Nothing Then
            idColumn = CType(table.Columns.Cast(Of Object)().Where(Function(col) "PKEY".Equals(CType(col, DataColumn).ColumnName.ToUpper())).Select(Function(col) col).FirstOrDefault(), DataColumn)
        End If

        If idColumn Is Nothing Then
            idColumn = CType(table.Columns.Cast(Of Object)().Where(Function(col) "ID".Equals(CType(col, DataColumn).ColumnName.ToUpper())).Select(Function(col) col).FirstOrDefault(), DataColumn)
        End If

        If idColumn Is Nothing Then
            idColumn = CType(table.Columns.Cast(Of Object)().Where(Function(col) "¤RowIdentifier".Equals(col.ColumnName)).Select(Function(col) col).FirstOrDefault(), DataColumn)
        End If

        If idColumn Is Nothing Then
            idColumn = table.Columns(0)
        End If

        Return idColumn
    End Function

    Public Shared Function StreamToString(ByVal stream As Stream) As String
        ' Disposing the reader also closes the stream that was passed in.
        Using reader = New StreamReader(stream, Encoding.UTF8)
            Return reader.ReadToEnd()
        End Using
    End Function

#End Region

End Class

End Namespace
