Imports Xunit

''' <summary>
''' Validate case on cases made as the program's user makes them: New record, the record's tables filled as Add row fills
''' them, Save record, then the case read back from the PatWinService stand-in, on the program's UI thread.
''' </summary>
<Collection("PatWinService")>
Public Class StoredCaseTests

    Private ReadOnly _server As ServerFixture

    Public Sub New(server As ServerFixture)
        _server = server
    End Sub

    ''' <summary>Adds a row to the record's table as Add row does, pointing at the row refPKey, with the value in VALUEDB.</summary>
    Private Shared Sub AddRow(table As DataTable, pKey As String, refPKey As String, Optional value As String = Nothing)
        Dim row = table.Rows.Add()
        row("PKEY") = pKey
        row("REFPKEY") = refPKey
        row("IDX") = table.Rows.Count - 1
        If value IsNot Nothing Then row("VALUEDB") = value
    End Sub

    ''' <summary>Stores the record of the context, unless there is one, with values of the fields its new record comes with.</summary>
    Private Shared Sub Store(jobs As ClientJobs, connector As MELVANIA.Connect.Connector, context As String, pKey As String, ParamArray fields As Object())
        If connector.ExistsDocument(context, pKey) Then Return
        Dim record = jobs.NewRecord(context)
        record.Data.MainTable.Rows(0)("PKEY") = pKey
        For i As Integer = 0 To fields.Length - 2 Step 2
            record.Data.MainTable.Rows(0)(CStr(fields(i))) = fields(i + 1)
        Next
        jobs.SaveRecord(record)
    End Sub

    ''' <summary>
    ''' Stores a case of the country FR with the allowed person in charge KAN (also below AKTEST04, as the case's model
    ''' names it) and the procedure kind vgart, and gives its messages from Validate case.
    ''' </summary>
    Private Function ValidateStoredCase(jobs As ClientJobs, connector As MELVANIA.Connect.Connector, pKey As String, vgart As String) As List(Of String)
        Store(jobs, connector, "P6.LAND", "FR")
        Store(jobs, connector, "P6.K067", "KAN", "ERLAUBTINC01", 1)
        Dim record = jobs.NewRecord("P6.AKTE")
        record.Data.MainTable.Rows(0)("PKEY") = pKey
        For Each value In {({"LANDSL", "FR"}), ({"UIDBEABER", "KAN"}), ({"VGART", vgart})}
            AddRow(record.Data.Tables(value(0)), value(0), pKey, value(1))
        Next
        AddRow(record.Data.Tables("AKTEST04"), "ST04", pKey)
        AddRow(record.Data.Tables("K067ID"), "K067", "ST04", "KAN")
        jobs.SaveRecord(record)
        Using document = New ClientHost(connector).ReadDocument("P6.AKTE", pKey)
            Return JobTests.ValidateCase(connector, DirectCast(document.MainTable.GetRow(0), PO7DataClassLibrary.P6.AKTE.AKTEView.AKTETable.AKTERow))
        End Using
    End Function

    <Fact>
    Public Sub AStoredGoodCaseIsValid()
        UiThread.Run(Sub()
                         Using connector = _server.Login(), jobs As New ClientJobs(connector)
                             Assert.Empty(ValidateStoredCase(jobs, connector, "AB".PadRight(20) & "0200", Nothing))
                         End Using
                     End Sub)
    End Sub

    ' C20: the P6.VGAR record of a family procedure (AUSWGR UG), made as a new record, with the fields the rules read.
    <Fact>
    Public Sub AStoredFamilyCaseWithoutFamilyKeyIsReported()
        UiThread.Run(Sub()
                         Using connector = _server.Login(), jobs As New ClientJobs(connector)
                             Store(jobs, connector, "P6.VGAR", "UGS", "AUSWGR", "UG")
                             Dim messages = ValidateStoredCase(jobs, connector, "AB".PadRight(20) & "0400", "UGS")
                             Assert.StartsWith("AKFAMSLUEBW: ", Assert.Single(messages))
                         End Using
                     End Sub)
    End Sub

End Class
