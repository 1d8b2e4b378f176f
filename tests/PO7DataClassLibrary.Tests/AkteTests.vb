Imports System.Data
Imports PatConstants
Imports Xunit

<Collection("PatWinService")>
Public Class AkteTests

    Private ReadOnly _server As ServerFixture

    Public Sub New(server As ServerFixture)
        _server = server
    End Sub

    Private Shared Function AkteDataSet(ParamArray shares As Decimal()) As DataSet
        Dim ds As New DataSet("P6.AKTE")
        Dim akte = ds.Tables.Add("AKTE")
        akte.Columns.Add("PKEY", GetType(String))
        Dim st09 = ds.Tables.Add("AKTEST09")
        st09.Columns.Add("PKEY", GetType(String))
        st09.Columns.Add("REFPKEY", GetType(String))
        st09.Columns.Add("IDX", GetType(Integer))
        st09.Columns.Add("RGANTEIL", GetType(Decimal))
        ds.Relations.Add("AKTE_AKTEST09", akte.Columns("PKEY"), st09.Columns("REFPKEY")).Nested = True
        Dim pkey As String = "AB".PadRight(20) & "0001"
        akte.Rows.Add(pkey)
        For i As Integer = 0 To shares.Length - 1
            st09.Rows.Add("S" & i, pkey, i, shares(i))
        Next
        ds.AcceptChanges()
        Return ds
    End Function

    Private Shared Function Load(ds As DataSet) As PO7DataClassLibrary.P6.AKTE.AKTEDocument
        Dim doc As New PO7DataClassLibrary.P6.AKTE.AKTEDocument() With {.Firm = ServerFixture.Firm}
        doc.Load(ds)
        doc.WaitUntilLoaded()
        Return doc
    End Function

    <Fact>
    Public Sub Load_GivesTypedValuesAndToDataSet()
        Dim doc = Load(AkteDataSet(60D))
        Dim row = DirectCast(doc.MainTable.Rows(0), PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.AKTETable.AKTERow)
        Assert.Equal("AB", row.KyHaupt)

        Dim ds = doc.ToDataSet()
        Assert.Equal("AB".PadRight(20) & "0001", ds.Tables("AKTE").Rows(0)("PKEY"))
        Assert.Equal(60D, ds.Tables("AKTEST09").Rows(0)("RGANTEIL"))
    End Sub

    ' C21: the invoice shares of a case must add up to 100 %.
    <Fact>
    Public Sub Validate_C21_ReportsSharesBelowHundredAndPassesFullShares()
        ' The rules ask the program's host (firm record K000, messages), registered as the program does after the login.
        Using connector = _server.Login()
            Dim host As New Global.FormsClient.ClientHost(connector)
            host.Register()
            ' The message texts are the host's G6.CPME records, which the server's store does not hold, and the bare case
            ' breaks another rule too: C21 is seen as the one error more that the short shares give.
            Dim errors = Function(ds As DataSet) Load(ds).Validate().Where(Function(r) r.MessageType = enumMessageType.Error).Count()
            Assert.Equal(errors(AkteDataSet(60D, 40D)) + 1, errors(AkteDataSet(50D, 30D)))
        End Using
    End Sub

End Class
