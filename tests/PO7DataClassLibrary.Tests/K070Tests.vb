Imports System.Data
Imports System.Globalization
Imports System.Threading
Imports Xunit

Public Class K070Tests

    ' The exit and accession dates of a country's state are stored as yyyyMMdd text, whatever the user's date separator is.
    <Fact>
    Public Sub ExitDateAndAccession_AreStoredAsyyyyMMddUnderAnyCulture()
        Dim ds As New DataSet("P6.K070")
        ds.Tables.Add("K070").Columns.Add("PKEY", GetType(String))
        Dim states = Child(ds, ds.Tables("K070"), "BV_LANDSLDTAUSBER")
        For Each t In {"LANDSLDTAUSBER", "LANDSLDTBER"}
            Child(ds, states, t, "VALUE", "VALUEDB")
        Next
        ds.Tables("K070").Rows.Add("DE")
        ds.Tables("BV_LANDSLDTAUSBER").Rows.Add("B1", "DE")
        ds.AcceptChanges()

        Dim culture = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        Try
            Dim doc As New PO7DataClassLibrary.P6.K070.K070Document()
            doc.Load(ds)
            doc.WaitUntilLoaded()
            Dim row = DirectCast(doc.MainView.MainRow.DetailView("K070_BV_LANDSLDTAUSBER").Rows(0), PO7DataClassLibrary.P6.K070.BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERRowView)
            row.ExitDate = #12/31/2024#
            row.Accession = #1/2/2024#
            Assert.Equal("20241231", row.LANDSLDTAUSBER_VALUEDB)
            Assert.Equal("20241231", row.LANDSLDTAUSBER_VALUE)
            Assert.Equal("20240102", row.LANDSLDTBER_VALUEDB)
        Finally
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

End Class
