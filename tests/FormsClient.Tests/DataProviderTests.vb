Imports CytaRia.P6.DateFunctions
Imports MELVANIA.Connect
Imports Xunit

''' <summary>CytaRia's jobs on the program's data provider, set as the login sets it, against the server stand-in.</summary>
<Collection("PatWinService")>
Public Class DataProviderTests

    Private ReadOnly _server As ServerFixture

    Public Sub New(server As ServerFixture)
        _server = server
    End Sub

    ''' <summary>Logs in and sets the program's data provider as MainForm.Login does.</summary>
    Private Function Login() As Connector
        Dim connector = _server.Login()
        CytaRia.Common.CommonFunctions.DataProvider = New ClientDataProvider(New ClientHost(connector))
        Return connector
    End Function

    ''' <summary>Stores the firm's calendar of 2021 unless it is there: its weekends, and Easter from Good Friday 2 April to Monday 5 April.</summary>
    Private Shared Sub StoreCalendar2021(connector As Connector)
        If connector.ExistsDocument("P6.K505", "2021") Then Return
        Dim jobs As New ClientJobs(connector)
        Dim doc = jobs.NewRecord("P6.K505")
        doc.Data.MainTable.Rows(0)("PKEY") = "2021"
        For Each d In Enumerable.Range(0, 365).Select(Function(i) New Date(2021, 1, 1).AddDays(i))
            Dim type = If(d = New Date(2021, 4, 2) OrElse d = New Date(2021, 4, 5), "FE", If(d.DayOfWeek = DayOfWeek.Saturday, "SA", If(d.DayOfWeek = DayOfWeek.Sunday, "SO", Nothing)))
            If type IsNot Nothing Then doc.Data.Tables("K505ST01").Rows.Add(d.ToString("yyyyMMdd"), "2021", d, type)
        Next
        jobs.SaveRecord(doc)
    End Sub

    <Fact>
    Public Sub TheNearestWorkingDayPassesTheFirmsHolidays()
        Using connector = Login()
            StoreCalendar2021(connector)
            Assert.Equal(New Date(2021, 4, 6), GetNearestWorkingDay(ServerFixture.Firm, New Date(2021, 4, 2)))
            Assert.Equal(New Date(2021, 4, 1), GetNearestWorkingDay(ServerFixture.Firm, New Date(2021, 4, 1)))
            ' A year the firm has no calendar for leaves the date as it is.
            Assert.Equal(New Date(2019, 4, 6), GetNearestWorkingDay(ServerFixture.Firm, New Date(2019, 4, 6)))
        End Using
    End Sub

    ' A deadline a month after 2 March falls on Good Friday: the seeded due-date types move it past Easter, or before it.
    <Fact>
    Public Sub ADeadlineIsShiftedOffTheHolidaysByItsDueDateType()
        Using connector = Login()
            StoreCalendar2021(connector)
            Assert.Equal(New Date(2021, 4, 6), CalculateDate(New Date(2021, 3, 2), "M", 1, "", ServerFixture.Firm, "AUF"))
            Dim direction As String = Nothing
            Assert.Equal(New Date(2021, 4, 1), Timeshift(ServerFixture.Firm, New Date(2021, 4, 2), "VOR", direction))
            Assert.Equal("r", direction)
            ' An unknown due-date type leaves the deadline where it is.
            Assert.Equal(New Date(2021, 4, 2), Timeshift(ServerFixture.Firm, New Date(2021, 4, 2), "NONE"))
        End Using
    End Sub

    <Fact>
    Public Sub TheFirmsEnvironmentComesFromItsParameterRecords()
        Using connector = Login()
            Dim environment = CytaRia.P6.P6Environment.GetP6Environment(ServerFixture.Firm)
            Assert.Equal(ServerFixture.Firm, environment.Firm)
            Assert.Equal("ANT", environment.PersFktEl("01"))
        End Using
    End Sub

    ''' <summary>A case with its persons in charge and its designated countries (BENLNDBER, space-separated).</summary>
    Private Shared Function CaseSet(countries As String, ParamArray persons As String()) As DataSet
        Dim ds As New DataSet()
        Dim akte = ds.Tables.Add("AKTE")
        akte.Columns.Add("PKEY", GetType(String))
        For Each c In {"STATUSAKTDAT", "STATUSSACHDAT", "BETEILNMAN", "ANTFAKMAN"}
            akte.Columns.Add(c, If(c.EndsWith("DAT"), GetType(Date), GetType(String)))
        Next
        akte.Rows.Add("P-25".PadRight(20) & "01", Date.MinValue, Date.MinValue)
        For Each name In {"AKTEST04", "K067ID", "BEAROLLENID", "BENLNDBER", "STATUSAKT", "STATUSSACH", "ERFVIELZW1ID", "ERFVIELZW2ID", "ERFVIELZW3ID"}
            Dim table = ds.Tables.Add(name)
            For Each c In {"PKEY", "REFPKEY", "VALUEDB"}
                table.Columns.Add(c, GetType(String))
            Next
            table.Columns.Add("IDX", GetType(Integer))
        Next
        For i = 0 To persons.Length - 1
            ds.Tables("AKTEST04").Rows.Add("B" & i, "P-25", Nothing, i)
            ds.Tables("K067ID").Rows.Add("K" & i, "B" & i, persons(i), i)
            ds.Tables("BEAROLLENID").Rows.Add("R" & i, "B" & i, "SB", i)
        Next
        ds.Tables("BENLNDBER").Rows.Add("L0", "P-25", countries, 0)
        ds.AcceptChanges()
        Return ds
    End Function

    Private Shared Function Validate(ds As DataSet) As List(Of CytaRia.Common.Message)
        Dim messages As New List(Of CytaRia.Common.Message)
        Call New CytaRia.P6.Akte.CaseDataProvider(ds, Nothing).Validate("P6.AKTE", ServerFixture.Firm, messages)
        Return messages
    End Function

    <Fact>
    Public Sub ACaseIsCheckedAgainstTheFirmsPersonsAndCountries()
        Using connector = Login()
            Dim jobs As New ClientJobs(connector)
            For Each record In {({"P6.LAND", "CH", Nothing}), ({"P6.K067", "HUB", True}), ({"P6.K067", "KLE", False})}
                Dim doc = jobs.NewRecord(CStr(record(0)))
                doc.Data.MainTable.Rows(0)("PKEY") = record(1)
                If record(2) IsNot Nothing Then
                    ' A person is stored with the column where none is yet (the stand-in's new records take the first record's columns).
                    If Not doc.Data.MainTable.Columns.Contains("ERLAUBTINC01") Then doc.Data.MainTable.Columns.Add("ERLAUBTINC01", GetType(Boolean))
                    doc.Data.MainTable.Rows(0)("ERLAUBTINC01") = record(2)
                End If
                jobs.SaveRecord(doc)
            Next
            Assert.Empty(Validate(CaseSet("CH", "HUB")))
            ' An unknown person, a person not allowed to handle cases and an unknown country.
            Dim messages = Validate(CaseSet("QQ CH", "NOBODY", "KLE"))
            Assert.Equal({"AKTEST04", "AKTEST04", "BENLNDBER"}, messages.Select(Function(m) m.TargetName))
            Assert.Contains("NOBODY", messages(0).Message)
            Assert.Contains("KLE", messages(1).Message)
            Assert.Contains("QQ", messages(2).Message)
        End Using
    End Sub

End Class
