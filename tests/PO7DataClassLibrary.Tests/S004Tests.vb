Imports System.Data
Imports Xunit

Public Class S004Tests

    ' Author and LastModifiedBy read the USERDATZUIDBER and USERDATAENIDBER rows loaded with the entry, in the base
    ' document and in its client twin.
    <Fact>
    Public Sub AuthorAndLastModifiedBy_ReadTheLoadedUserRows()
        For Each doc As ObroFen.Data.Specialized.ModelDocument In {New PO7DataClassLibrary.BaseTypes.PO.S004.S004Document(), New PO7DataClassLibrary.PO.S004.S004Document()}
            Dim ds As New DataSet("PO.S004")
            Dim s004 = ds.Tables.Add("S004")
            s004.Columns.Add("PKEY", GetType(String))
            s004.Rows.Add("E1")
            For Each user In {({"USERDATZUIDBER", "SCHULZ"}), ({"USERDATAENIDBER", "MEIER"})}
                Child(ds, s004, user(0), "VALUEDB").Rows.Add("U" & user(0), "E1", user(1))
            Next
            ds.AcceptChanges()
            doc.Load(ds)
            doc.WaitUntilLoaded()
            Dim row = DirectCast(doc.MainTable.Rows(0), PO7DataClassLibrary.BaseTypes.PO.S004.S004View.S004Table.S004Row)
            Assert.Equal("SCHULZ", row.Author)
            Assert.Equal("MEIER", row.LastModifiedBy)
        Next
    End Sub

End Class
