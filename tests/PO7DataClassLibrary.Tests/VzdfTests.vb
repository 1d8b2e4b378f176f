Imports System.Data
Imports Xunit

Public Class VzdfTests

    Private Shared Function Validate(ParamArray idKeys As String()) As List(Of ObroFen.Data.Validation.ValidationResultStruct)
        Dim ds As New DataSet("PO.VZDF")
        Dim vzdf = ds.Tables.Add("VZDF")
        vzdf.Columns.Add("PKEY", GetType(String))
        Dim st01 = ds.Tables.Add("VZDFST01")
        st01.Columns.Add("PKEY", GetType(String))
        st01.Columns.Add("REFPKEY", GetType(String))
        st01.Columns.Add("IDX", GetType(Integer))
        st01.Columns.Add("IDKEY", GetType(String))
        ds.Relations.Add("VZDF_VZDFST01", vzdf.Columns("PKEY"), st01.Columns("REFPKEY")).Nested = True
        vzdf.Rows.Add("V1")
        For i As Integer = 0 To idKeys.Length - 1
            st01.Rows.Add("K" & i, "V1", i, idKeys(i))
        Next
        ds.AcceptChanges()
        Dim doc As New PO7DataClassLibrary.BaseTypes.PO.VZDF.VZDFDocument()
        doc.Load(ds)
        doc.WaitUntilLoaded()
        ' The server-side document carries no client ModelDocument attribute: its creator names the context.
        doc.Context = "PO.VZDF"
        Return doc.Validate()
    End Function

    <Fact>
    Public Sub Validate_FlagsRepeatedIdKey()
        Dim result = Assert.Single(Validate("A", "B", "A"))
        Assert.Equal("Der ID-Schlüssel ist nicht eindeutig.", result.Message)
        Assert.Empty(Validate("A", "B", "a"))
    End Sub

End Class
