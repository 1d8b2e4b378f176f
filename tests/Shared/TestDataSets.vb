Imports System.Data

''' <summary>
''' Builds the nested child tables of a test's data set. Linked into each VB test project that needs it.
''' </summary>
Friend Module TestDataSets

    ''' <summary>A table of the data set below parent (by REFPKEY), with the columns PKEY, REFPKEY and the given ones.</summary>
    Friend Function Child(ds As DataSet, parent As DataTable, name As String, ParamArray columns As String()) As DataTable
        Dim table = ds.Tables.Add(name)
        For Each c In {"PKEY", "REFPKEY"}.Concat(columns)
            table.Columns.Add(c, GetType(String))
        Next
        ds.Relations.Add(parent.TableName & "_" & name, parent.Columns("PKEY"), table.Columns("REFPKEY")).Nested = True
        Return table
    End Function

End Module
