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

    ' The user who last changed a P6.VZDF entry is read from its USERDATAENIDBER child row, in the server and the client document.
    <Fact>
    Public Sub P6Vzdf_LastModifiedByReadsTheLoadedUserRow()
        Dim ds As New DataSet("P6.VZDF")
        Dim vzdf = ds.Tables.Add("VZDF")
        vzdf.Columns.Add("PKEY", GetType(String))
        Dim user = ds.Tables.Add("USERDATAENIDBER")
        user.Columns.Add("PKEY", GetType(String))
        user.Columns.Add("REFPKEY", GetType(String))
        user.Columns.Add("IDX", GetType(Integer))
        user.Columns.Add("VALUEDB", GetType(String))
        ds.Relations.Add("VZDF_USERDATAENIDBER", vzdf.Columns("PKEY"), user.Columns("REFPKEY")).Nested = True
        vzdf.Rows.Add("V1")
        user.Rows.Add("U1", "V1", 0, "MEIER")
        ds.AcceptChanges()
        For Each doc As ObroFen.Data.Specialized.ModelDocument In {New PO7DataClassLibrary.BaseTypes.P6.VZDF.VZDFDocument(), New PO7DataClassLibrary.P6.VZDF.VZDFDocument()}
            doc.Load(ds)
            doc.WaitUntilLoaded()
            Dim row = DirectCast(doc.MainTable.Rows(0), PO7DataClassLibrary.BaseTypes.P6.VZDF.VZDFView.VZDFTable.VZDFRow)
            Assert.Equal("MEIER", row.LastModifiedBy)
        Next
    End Sub

End Class
