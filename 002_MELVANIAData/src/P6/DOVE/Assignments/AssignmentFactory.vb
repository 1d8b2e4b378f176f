' Builds an AssignmentCollection from a DataTable, one entry per row, pairing each row's
' assignment id with its VALUE column. The id comes from the row's own ID column when the table's
' DataSet has no table named ID. Otherwise it is looked up in that ID table by matching REFPKEY
' against the row's PKEY and reading VALUEDB.
Imports System.Data.DataTableExtensions
Imports System.Runtime.CompilerServices

Namespace P6.DOVE.Assignments
Public Class AssignmentFactory

    Public Shared Function CreateCollection(table As DataTable) As AssignmentCollection
        Dim result As New AssignmentCollection

        For Each dataRow As DataRow In table.Rows
            ' value = content of column "VALUE"
            result.Add(GetAssignmentId(dataRow), CStr(dataRow("VALUE")))
        Next

        Return result
    End Function

    Public Shared Function GetAssignmentId(row As DataRow) As String
        Dim table = row.Table

        ' A table outside any DataSet, or a DataSet without an ID table, falls back to the row's
        ' own ID column.
        Dim parentTable = table?.DataSet?.Tables("ID")

        If parentTable Is Nothing Then
            Return row.TryGetStringValue(table.Columns("ID"))

        Else
            Dim parentColumn = parentTable.Columns("REFPKEY")
            Dim column = table.Columns("PKEY")

            ' Takes the first ID row whose REFPKEY equals this row's PKEY ordinally;
            ' FirstOrDefault gives Nothing when none matches.
            Return parentTable.AsEnumerable.
                FirstOrDefault(Function(dr2) String.Equals(dr2.GetStringValue(parentColumn), row.GetStringValue(column), StringComparison.Ordinal)).
                TryGetStringValue("VALUEDB")
        End If
    End Function

End Class
End Namespace
