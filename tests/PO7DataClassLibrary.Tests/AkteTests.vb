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

    ' C19: the class entries of a trademark are written out one class per row, two-digit; text without a number stays.
    <Fact>
    Public Sub Validate_C19_KeepsEntriesWithoutNumberAndExpandsRanges()
        Dim pkey As String = "AB".PadRight(20) & "0001"
        Dim ds As New DataSet("P6.AKTE")
        ds.Tables.Add("AKTE").Columns.Add("PKEY", GetType(String))
        ds.Tables("AKTE").Rows.Add(pkey)
        Dim st18 = Child(ds, ds.Tables("AKTE"), "AKTEST18")
        Child(ds, Child(ds, st18, "AKTEST18ST01"), "KLASSMRID", "VALUEDB")
        ds.Tables("AKTEST18").Rows.Add("M0", pkey)
        ' The last entry is a class row left empty.
        Dim entries As String() = {"7", "abc", "1-3", Nothing}
        For i As Integer = 0 To entries.Length - 1
            ds.Tables("AKTEST18ST01").Rows.Add("K" & i, "M0")
            If entries(i) IsNot Nothing Then ds.Tables("KLASSMRID").Rows.Add("L" & i, "K" & i, entries(i))
        Next
        ds.AcceptChanges()
        Using connector = _server.Login()
            Dim host As New Global.FormsClient.ClientHost(connector)
            host.Register()
            Dim doc = Load(ds)
            doc.Validate()
            Dim rSt18 = DirectCast(doc.MainTable.Rows(0), PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.AKTETable.AKTERow).AKTEST18_Rows.Single()
            Assert.Equal({"07", "abc", "01", "02", "03", Nothing}, rSt18.AKTEST18ST01_Rows.Select(Function(r) r.KLASSMRID).ToArray())
        End Using
    End Sub

End Class
