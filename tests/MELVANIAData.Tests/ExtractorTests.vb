Imports MELVANIA.Data
Imports Xunit

Public Class ExtractorTests

    Private Shared Function CreatePersons() As DataSet
        Dim ds As New DataSet
        Dim adrs = ds.Tables.Add("ADRS")
        adrs.Columns.Add("PKEY")
        adrs.Rows.Add("P1")
        adrs.Rows.Add("P2")
        adrs.Rows.Add("P3")
        Dim mufu = ds.Tables.Add("MUFUIDBER")
        mufu.Columns.Add("REFPKEY")
        mufu.Columns.Add("IDDB")
        mufu.Columns.Add("VALUEDB")
        mufu.Rows.Add("P1", "TEL", "+49 1")
        mufu.Rows.Add("P1", "EMA", "anna@example.org")
        mufu.Rows.Add("P1", "EMA", "second@example.org")
        mufu.Rows.Add("P2", "EMA", "ANNA@example.org")
        mufu.Rows.Add("P3", "EMA", "bert@example.org")
        Return ds
    End Function

    <Fact>
    Public Sub MailAddressesAreTheFirstEmailOfEachPersonWithoutDuplicates()
        Dim ds = CreatePersons()
        Assert.Equal({"anna@example.org", "bert@example.org"}, Extractor.Person.GetMailAddresses(ds))
        Assert.Equal({"bert@example.org"}, Extractor.Person.GetMailAddresses(ds, "P3"))
        Assert.Null(Extractor.Person.GetMailAddress(ds, "P9"))
    End Sub

End Class
