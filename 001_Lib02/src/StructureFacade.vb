''' <summary>
''' Compares the column layouts of two DataTables position by position. The column count must match,
''' then each index must have the same DataType and MaxLength. When scoByTypeAndName is chosen, a
''' second pass also requires the same ColumnName at each index.
''' </summary>
Public Class StructureFacade

    Enum enumStructureCompareOptions
        scoByType = 0
        scoByTypeAndName = 1
    End Enum

    ''' <summary>
    ''' Nothing for either table throws, and two tables with no columns compare equal.
    ''' </summary>
    Shared Function EqualsStructure(tab1 As DataTable, tab2 As DataTable, ByVal options As enumStructureCompareOptions) As Boolean
        Dim result As Boolean = True
        result = tab1.Columns.Count = tab2.Columns.Count
        If result Then
            For i = 0 To tab1.Columns.Count - 1
                result = tab1.Columns(i).DataType Is tab2.Columns(i).DataType
                result = result AndAlso tab1.Columns(i).MaxLength = tab2.Columns(i).MaxLength

                If Not result Then Exit For
            Next

            If result AndAlso options = enumStructureCompareOptions.scoByTypeAndName Then
                For i = 0 To tab1.Columns.Count - 1
                    result = tab1.Columns(i).ColumnName = tab2.Columns(i).ColumnName
                    If Not result Then Exit For
                Next
            End If
        End If

        Return result
    End Function

    ''' <summary>
    ''' Runs the same check after dropping columns whose names start with ¤ from both tables. Order
    ''' among the remaining columns still matters: (¤id, Name) against (Name) leaves one column each
    ''' and compares Name with Name.
    ''' </summary>
    Shared Function EqualsStructureWithoutAdminCols(tab1 As DataTable, tab2 As DataTable, ByVal options As enumStructureCompareOptions) As Boolean
        Dim result As Boolean = True

        Dim tab1Cols = (From c As DataColumn In tab1.Columns Where Not c.ColumnName.StartsWith("¤") Select c).ToList
        Dim tab2Cols = (From c As DataColumn In tab2.Columns Where Not c.ColumnName.StartsWith("¤") Select c).ToList

        result = tab1Cols.Count = tab2Cols.Count
        If result Then
            For i = 0 To tab1Cols.Count - 1
                result = tab1Cols(i).DataType Is tab2Cols(i).DataType
                result = result AndAlso tab1Cols(i).MaxLength = tab2Cols(i).MaxLength

                If Not result Then Exit For
            Next

            If result AndAlso options = enumStructureCompareOptions.scoByTypeAndName Then
                For i = 0 To tab1Cols.Count - 1
                    result = tab1Cols(i).ColumnName = tab2Cols(i).ColumnName
                    If Not result Then Exit For
                Next
            End If
        End If

        Return result
    End Function

End Class
