Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes.Runtime
Imports Xunit

Public Class GenQueryTests

    <Fact>
    Public Sub Request_CarriesFilterTargetAndDocInfo()
        Dim doc As New GenQueryDocument()
        doc.AddFilterInfo("AKTE_UZ", "A", "4711")
        doc.AddTargetInfo("01", "P6.AKTE")
        doc.AddDocInfo(enumDocInfoType.PrimaryContent, "01", "P6.AKTE", "K1")

        Dim ds = doc.ToDataSet(True)
        Dim filter = ds.Tables("FILTER").Rows(0)
        Assert.Equal("AKTE_UZ", filter(0))
        Assert.Equal("A", filter(1))
        Assert.Contains("4711", CStr(filter(2)))
        Assert.Equal(New Object() {"01", "P6.AKTE"}, ds.Tables("TargetInfo").Rows(0).ItemArray.Take(2))
        Assert.Equal("K1", ds.Tables("DocInfo").Rows(0)(2))

        ' Without filter rows the FILTER table is left out of the request.
        Dim empty As New GenQueryDocument()
        empty.AddTargetInfo("01", "P6.AKTE")
        Assert.False(empty.ToDataSet(True).Tables.Contains("FILTER"))
    End Sub

End Class
