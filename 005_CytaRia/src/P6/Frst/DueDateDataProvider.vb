' Copies a due-date record between a DataAccessManager and typed properties in both directions.
' The constructor hands the manager to the base class and calls Load at once, so the properties
' match the stored record as soon as the object exists. Callers change the properties and then
' call Update, which writes each key Load reads back to the same key, including the field-group
' sub-table. Most keys are qualified by "FRST", while a few are read and written without it.
Imports CytaRia.Data


Namespace P6.Frst



    Public Class DueDateDataProvider : Inherits CommonDataProvider

        Public Sub New(iDAM As DataAccessManager)
            MyBase.New(iDAM)
            ' Load runs inside the constructor, so a subclass override of Load runs before that
            ' subclass's own constructor body.
            Me.Load()
        End Sub

        ''' <summary>
        ''' After Load this list holds four entries, at positions 0 to 3 for BEA1 to BEA4. Update
        ''' reads exactly those indexes.
        ''' </summary>
        Public Property PersonsInCharge As New List(Of String)

        Public Property StatusOfDueDate As String
        Public Property DueDate As Date
        Public Property CalenderWeek As String
        Public Property Reason As String
        Public Property DueDateType As String

        Public Property OurReference As String
        Public Property CountryCode As String
        Public Property Keyword As String


        Public Property PersonNameId As String

        Public Property PersonName As String
        Public Property PersonNo As String
        Public Property OfficialReferenceId As String
        Public Property OfficialReference As String
        Public Property EndDateId As Integer
        Public Property DueDateComputationRule As String
        Public Property AppointmentIndicator As String
        Public Property EndDate As Date
        Public Property C01Field As String

        Public Property FieldGroup As New List(Of String)


        Public Property Serial As Integer
        Public Property SerialWeekDay As Integer
        Public Property SerialDay As Integer
        Public Property SerialMonth As Integer
        Public Property SerialNoHoliday As Integer


        Public Overrides Sub Load()

            ' Clearing first keeps the list at four entries when Load is called again, instead of
            ' appending four more.
            Me.PersonsInCharge.Clear()
            Me.PersonsInCharge.Add(DAM.Value("FRST", "BEA1"))
            Me.PersonsInCharge.Add(DAM.Value("FRST", "BEA2"))
            Me.PersonsInCharge.Add(DAM.Value("FRST", "BEA3"))
            Me.PersonsInCharge.Add(DAM.Value("FRST", "BEA4"))

            Me.StatusOfDueDate = DAM.Value("TERSTA")
            Me.DueDate = DAM.Value("FRST", "TERMIN")
            Me.CalenderWeek = DAM.Value("FRST", "KW")
            Me.Reason = DAM.Value("ANLASS")
            Me.DueDateType = DAM.Value("TERTYP")

            Me.OurReference = DAM.Value("FRST", "UZ")
            Me.CountryCode = DAM.Value("FRST", "LANDSL")
            Me.Keyword = DAM.Value("FRST", "STIWO")

            ' These unqualified keys must stay unqualified in Update as well, or the write goes to
            ' a different value than the one read.
            Me.PersonNameId = DAM.Value("BEZPRSID")
            Me.PersonName = DAM.Value("FRST", "BEZPRS")
            Me.PersonNo = DAM.Value("BEZPRSNR")
            Me.OfficialReferenceId = DAM.Value("AMTAZID")
            Me.OfficialReference = DAM.Value("FRST", "AMTAZ")
            Me.EndDateId = DAM.Value("FRST", "ETID")
            Me.DueDateComputationRule = DAM.Value("FRST", "VNRE")
            Me.AppointmentIndicator = DAM.Value("FRST", "BETEKE")
            Me.EndDate = DAM.Value("FRST", "TERBIS")
            Me.C01Field = DAM.Value("C01FELD")

            ' Items are copied into the existing FieldGroup list instead of replacing it, so code
            ' holding a reference to that list sees the reloaded contents.
            Dim fieldGroups As List(Of String) = DAM.GetListFromSubTable(Of String)("FEGRU", "VALUEDB")
            Me.FieldGroup.Clear()
            For Each fieldGroup As String In fieldGroups
                Me.FieldGroup.Add(fieldGroup)
            Next


            ' The series settings are kept as integers and written back unchanged by Update.
            Me.Serial = DAM.Value("FRST", "SERIE")
            Me.SerialWeekDay = DAM.Value("FRST", "SERWDY")
            Me.SerialDay = DAM.Value("FRST", "SERDAY")
            Me.SerialMonth = DAM.Value("FRST", "SERMON")
            Me.SerialNoHoliday = DAM.Value("FRST", "SERKEINFEIERTAG")

        End Sub


        Public Overrides Sub Update()

            ' Indexing requires at least four entries. With fewer, an ArgumentOutOfRangeException
            ' is thrown after nothing has been written, and entries past index 3 are ignored.
            DAM.Value("FRST", "BEA1") = Me.PersonsInCharge(0)
            DAM.Value("FRST", "BEA2") = Me.PersonsInCharge(1)
            DAM.Value("FRST", "BEA3") = Me.PersonsInCharge(2)
            DAM.Value("FRST", "BEA4") = Me.PersonsInCharge(3)

            DAM.Value("TERSTA") = Me.StatusOfDueDate
            DAM.Value("FRST", "TERMIN") = Me.DueDate
            DAM.Value("FRST", "KW") = Me.CalenderWeek
            DAM.Value("ANLASS") = Me.Reason
            DAM.Value("TERTYP") = Me.DueDateType

            DAM.Value("FRST", "UZ") = Me.OurReference
            DAM.Value("FRST", "LANDSL") = Me.CountryCode
            DAM.Value("FRST", "STIWO") = Me.Keyword

            DAM.Value("BEZPRSID") = Me.PersonNameId
            DAM.Value("FRST", "BEZPRS") = Me.PersonName
            DAM.Value("BEZPRSNR") = Me.PersonNo
            DAM.Value("AMTAZID") = Me.OfficialReferenceId
            DAM.Value("FRST", "AMTAZ") = Me.OfficialReference
            DAM.Value("FRST", "ETID") = Me.EndDateId
            DAM.Value("FRST", "VNRE") = Me.DueDateComputationRule
            DAM.Value("FRST", "BETEKE") = Me.AppointmentIndicator
            DAM.Value("FRST", "TERBIS") = Me.EndDate
            DAM.Value("C01FELD") = Me.C01Field

            ' The field groups go back as the single column VALUEDB of sub-table FEGRU, the same
            ' column Load reads. The list object itself is passed, not a copy.
            Dim pair As New KeyValuePair(Of String, IEnumerable)("VALUEDB", Me.FieldGroup)
            Dim pairs As New List(Of KeyValuePair(Of String, IEnumerable))
            pairs.Add(pair)
            DAM.SetSubTable(pairs, "FEGRU")

            DAM.Value("FRST", "SERIE") = Me.Serial
            DAM.Value("FRST", "SERWDY") = Me.SerialWeekDay
            DAM.Value("FRST", "SERDAY") = Me.SerialDay
            DAM.Value("FRST", "SERMON") = Me.SerialMonth
            DAM.Value("FRST", "SERKEINFEIERTAG") = Me.SerialNoHoliday

        End Sub


    End Class

End Namespace
