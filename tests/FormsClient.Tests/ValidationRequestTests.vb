Imports Xunit

''' <summary>
''' The case's model validation in the program's Validate case job, on the program's UI thread: its lookups and
''' references go through the program's host to the PatWinService stand-in, which answers them from its records.
''' </summary>
<Collection("PatWinService")>
Public Class ValidationRequestTests

    Private ReadOnly _server As ServerFixture

    Public Sub New(server As ServerFixture)
        _server = server
    End Sub

    ''' <summary>A case of the procedure kind vgart and family key, with the person in charge ADM and amounts in the currencies.</summary>
    Private Shared Function CaseRow(vgart As String, familyKey As String, ParamArray currencies As String()) As PO7DataClassLibrary.P6.AKTE.AKTEView.AKTETable.AKTERow
        Return CaseRow(CaseSet(vgart, familyKey, currencies))
    End Function

    ''' <summary>The data set of such a case (table AKTE, its key AB...0002), which CaseRow(ds) loads.</summary>
    Private Shared Function CaseSet(vgart As String, familyKey As String, ParamArray currencies As String()) As DataSet
        Dim ds As New DataSet("P6.AKTE")
        Dim akte = ds.Tables.Add("AKTE")
        akte.Columns.Add("PKEY", GetType(String))
        akte.Columns.Add("AKFAMSLUEBW", GetType(String))
        Dim pKey = "AB".PadRight(20) & "0002"
        akte.Rows.Add(pKey, familyKey)
        Child(ds, akte, "VGART", "VALUEDB").Rows.Add("V", pKey, vgart)
        Child(ds, akte, "UIDBEABER", "VALUEDB").Rows.Add("U", pKey, "ADM")
        Dim st04 = Child(ds, akte, "AKTEST04")
        st04.Rows.Add("B", pKey)
        Child(ds, st04, "K067ID", "VALUEDB").Rows.Add("K", "B", "ADM")
        Dim st13 = Child(ds, akte, "AKTEST13")
        Dim btrWsl = Child(ds, st13, "BTRWSL", "VALUEDB")
        For i As Integer = 0 To currencies.Length - 1
            st13.Rows.Add("W" & i, pKey)
            btrWsl.Rows.Add("C" & i, "W" & i, currencies(i))
        Next
        Return ds
    End Function

    ''' <summary>The case of the data set, loaded as 032's model document.</summary>
    Private Shared Function CaseRow(ds As DataSet) As PO7DataClassLibrary.P6.AKTE.AKTEView.AKTETable.AKTERow
        ds.AcceptChanges()
        Dim doc As New PO7DataClassLibrary.P6.AKTE.AKTEDocument()
        doc.Load(ds)
        doc.WaitUntilLoaded()
        Return DirectCast(doc.MainTable.Rows(0), PO7DataClassLibrary.P6.AKTE.AKTEView.AKTETable.AKTERow)
    End Function

    ''' <summary>Stores the record of the context with the given fields, as the program's New record and Save record do.</summary>
    Private Shared Sub Store(jobs As ClientJobs, context As String, pKey As String, ParamArray fields As Object())
        Dim record = jobs.NewRecord(context)
        record.Data.MainTable.Rows(0)("PKEY") = pKey
        For i As Integer = 0 To fields.Length - 2 Step 2
            If Not record.Data.MainTable.Columns.Contains(fields(i)) Then record.Data.MainTable.Columns.Add(fields(i), If(fields(i + 1)?.GetType(), GetType(String)))
            record.Data.MainTable.Rows(0)(fields(i)) = fields(i + 1)
        Next
        jobs.SaveRecord(record)
    End Sub

    ' C20: a case of a procedure kind UG (the lookup of its P6.VGAR record) must name its family.
    <Fact>
    Public Sub AFamilyCaseWithoutFamilyKeyIsReported()
        UiThread.Run(Sub()
                         Using connector = _server.Login(), jobs As New ClientJobs(connector)
                             Store(jobs, "P6.VGAR", "UGF", "AUSWGR", "UG", "SSTIDBER", Nothing, "GRAFIKPRALGO", Nothing, "PRÜFALGO", Nothing)
                             Store(jobs, "G6.CPME", "~~~~~~~~MFNAKTE_045", "BEZEICHNUNG", "The family key is missing.")
                             Assert.Contains("AKFAMSLUEBW: The family key is missing.", JobTests.ValidateCase(connector, CaseRow("UGF", Nothing)))
                             Assert.DoesNotContain("AKFAMSLUEBW: The family key is missing.", JobTests.ValidateCase(connector, CaseRow("UGF", "AB".PadRight(20) & "0001")))
                         End Using
                     End Sub)
    End Sub

    ' C06: an amount's currency must be a P6.K016 record; the server tells which of them it has.
    <Fact>
    Public Sub AnAmountInAnUnknownCurrencyIsReported()
        UiThread.Run(Sub()
                         Using connector = _server.Login(), jobs As New ClientJobs(connector)
                             Store(jobs, "P6.K016", "EUR")
                             Store(jobs, "G6.CPME", "~~~~~~~~MFNAID", "BEZEICHNUNG", "There is no {2} {0}.")
                             Store(jobs, "G6.CPME", "~~~~~~~~M~~~K016", "BEZEICHNUNG", "currency")
                             Dim messages = JobTests.ValidateCase(connector, CaseRow(Nothing, Nothing, "EUR", "XYZ"))
                             Assert.Contains("There is no currency XYZ.", messages)
                             Assert.DoesNotContain(messages, Function(m) m.Contains("EUR"))
                         End Using
                     End Sub)
    End Sub

    ' C02 on the case status (P6.K493): an address of the case whose status is "+" (closed) is reported, unless the
    ' case's status counts as closed (GILTALSGESCHL).
    <Fact>
    Public Sub AClosedAddressIsReportedOnlyInAnOpenCase()
        UiThread.Run(Sub()
                         Using connector = _server.Login(), jobs As New ClientJobs(connector)
                             Store(jobs, "P6.ADRS", "OLDCO", "KRZNAME", "Old Co", "STATUS", "+")
                             Store(jobs, "P6.K035", "AN", "KEINEZUODEAKTADRS", 0)
                             Store(jobs, "P6.K493", "LFD", "GILTALSGESCHL", 0)
                             Store(jobs, "P6.K493", "ERL", "GILTALSGESCHL", 1)
                             Store(jobs, "G6.CPME", "~~~~~~~~MFNADRS_010", "BEZEICHNUNG", "The address {0} is closed.")
                             Dim caseOf = Function(status As String)
                                              Dim ds = CaseSet(Nothing, Nothing)
                                              Dim akte = ds.Tables("AKTE")
                                              Child(ds, akte, "STATUSAKT", "VALUEDB").Rows.Add("S", akte.Rows(0)("PKEY"), status)
                                              Dim st09 = Child(ds, akte, "AKTEST09")
                                              st09.Rows.Add("A", akte.Rows(0)("PKEY"))
                                              Child(ds, st09, "ADRS", "VALUEDB").Rows.Add("AD", "A", "OLDCO")
                                              Child(ds, st09, "FUNKTION", "VALUEDB").Rows.Add("FU", "A", "AN")
                                              Return CaseRow(ds)
                                          End Function
                             Assert.Contains("VALUEDB: The address OLDCO is closed.", JobTests.ValidateCase(connector, caseOf("LFD")))
                             Assert.DoesNotContain("VALUEDB: The address OLDCO is closed.", JobTests.ValidateCase(connector, caseOf("ERL")))
                         End Using
                     End Sub)
    End Sub

End Class
