' Maps one case record and its child tables, held in the data access manager, to typed lists and
' back again. Load reads parallel column lists from each sub-table and pairs them by position into
' IdAndValue, CheckBoxWithDate, PersonInChargeAssignment and InventorsData items. Update flattens
' those items back into parallel lists. It writes each parent table first and passes the keys it
' returns to the child tables, so child rows stay linked to their parent rows. The constructors
' build or receive the DAM and call Load, so the public lists hold the stored data right after
' construction. Validate checks the persons in charge and the country codes through the shared
' data provider and appends messages to a list the caller supplies.
Imports CytaRia.P6.CommonSubClasses
Imports CytaRia.P6.Akte.CaseSubClasses
Imports CytaRia.P6.Constants
Imports CytaRia.Common
Imports CytaRia.Data
Imports CytaRia.P6.CommonFunctions.CommonFunctions
Imports System.Collections.Generic

Namespace P6.Akte
''' <summary>
''' Every list property below is cleared and refilled by Load and read back in list order by Update,
''' so the position of an item decides which parent row it lands in.
''' </summary>
Public Class CaseDataProvider
    Inherits CommonDataProvider

    ''' <summary>
    ''' Stays Nothing until Load runs; Load builds it from STATUSAKT.VALUEDB and AKTE.STATUSAKTDAT.
    ''' </summary>
    Public Property AdministrationStatus As IdAndDate
    ''' <summary>
    ''' Load adds one entry per AKTEST04 row, and Update writes them back in this same order.
    ''' </summary>
    Public Property PersonsInCharge As New List(Of PersonInChargeAssignment)
    Public Property BasicDataTexts As New List(Of IdAndValue)
    Public Property CheckBoxesWithDate As New List(Of CheckBoxWithDate)
    ''' <summary>
    ''' Built from STATUSSACH.VALUEDB and AKTE.STATUSSACHDAT, and written back the same way as
    ''' AdministrationStatus.
    ''' </summary>
    Public Property FilingStatus As IdAndDate

    ''' <summary>
    ''' Both flags are read from the AKTE fields BETEILNMAN and ANTFAKMAN; Update stores "-1" for
    ''' True and Nothing for False.
    ''' </summary>
    Public Property InventorsShareManual As Boolean
    Public Property InventorsShareFactorManual As Boolean
    ''' <summary>
    ''' Holds three slots, indices 0 to 2, filled from ERFVIELZW1ID to ERFVIELZW3ID. Slot n belongs
    ''' with MultiPurposeValue(n) of each inventor.
    ''' </summary>
    Public Property InventorsMultiPurposeId() As String() = New String(2) {}
    Public Property InventorsDataList As New List(Of InventorsData)
    Public Property Groupings As New List(Of IdAndValue)

    ''' <summary>
    ''' An empty string means the key has not been read yet, so the Pkey getter reads it from DAM.
    ''' </summary>
    Private _pkey As String = String.Empty
    ''' <summary>
    ''' Set only by the DataSet constructor.
    ''' </summary>
    Private _dataReaderCallback As Func(Of String, String, DataSet)

    Public ReadOnly Property Pkey As String
        Get
            ' While the cache is empty the value is read again on each access. TryCast gives
            ' Nothing for a non-string value, and the next line turns that into an empty string.
            If String.IsNullOrEmpty(_pkey) Then _pkey = TryCast(DAM.Value("AKTE", "PKEY"), String)
            Return If(_pkey, String.Empty)
        End Get
    End Property

    Public ReadOnly Property MainKey As String
        Get
            ' Returns the first 20 characters, trimmed. For example, a 25-character key of "A12"
            ' padded to 20 characters plus "00001" gives "A12", and SubKey gives "00001". A
            ' 12-character key is returned whole and trimmed.
            Return If(Pkey.Length > 20, Pkey.Substring(0, 20), Pkey.Substring(0)).Trim()
        End Get
    End Property

    Public ReadOnly Property SubKey As String
        Get
            ' Returns everything after character 20, trimmed, or an empty string when the key has
            ' 20 characters or fewer.
            Return If(Pkey.Length > 20, Pkey.Substring(20), String.Empty).Trim()
        End Get
    End Property

#Region " Load And Update "
    ''' <summary>
    ''' Each sub-loader clears its own list before filling it, so calling Load again replaces the
    ''' content instead of adding to it.
    ''' </summary>
    Public Overrides Sub Load()
        LoadPersonsInCharge()
        LoadCheckBoxesWithDate()
        LoadBasicTexts()
        LoadGroupings()
        LoadInventors()

        ' CStr and CDate are applied straight to the stored values, so these two fields need
        ' convertible values in DAM.
        AdministrationStatus = New IdAndDate() With {.Id = CStr(DAM.Value("STATUSAKT", "VALUEDB")),
                                         .Date = CDate(
                                             DAM.Value("AKTE", "STATUSAKTDAT"))}

        FilingStatus = New IdAndDate() With {.Id = CStr(DAM.Value("STATUSSACH", "VALUEDB")),
                                            .Date = CDate(
                                                DAM.Value("AKTE", "STATUSSACHDAT"))}
    End Sub

    ''' <summary>
    ''' Pairs C01TEXTEID ids with AKTEST24 values by position, where i counts from 1 and reads
    ''' element i-1. If there are 3 ids and 2 values, the third item gets its Id but no Value. An
    ''' empty id still adds a blank item so the positions stay aligned with the id list.
    ''' </summary>
    Private Sub LoadBasicTexts()
        Dim basicTextIds As List(Of String) = DAM.GetListFromSubTable(Of String)("C01TEXTEID", "VALUEDB")
        Dim basicTextValues As List(Of String) = DAM.GetListFromSubTable(Of String)("AKTEST24", "C01TEXTEVALUE")

        BasicDataTexts.Clear()
        Dim i As Integer = 0

        For Each id As String In basicTextIds
            i += 1
            Dim BasicDataText As New IdAndValue
            If Not String.IsNullOrEmpty(id) Then
                BasicDataText.Id = id
                If Not basicTextValues.Count < i Then BasicDataText.Value = basicTextValues(i - 1)
            End If
            BasicDataTexts.Add(BasicDataText)
        Next
    End Sub

    ''' <summary>
    ''' Follows the same positional pairing as LoadBasicTexts, with VIELZWID ids and
    ''' AKTEST26.VIELZWVALUE values.
    ''' </summary>
    Private Sub LoadGroupings()
        Dim groupingsIds As List(Of String) = DAM.GetListFromSubTable(Of String)("VIELZWID", "VALUEDB")
        Dim groupingValues As List(Of String) = DAM.GetListFromSubTable(Of String)("AKTEST26", "VIELZWVALUE")

        Groupings.Clear()
        Dim i As Integer = 0

        For Each id As String In groupingsIds
            i += 1
            Dim groupingValue As New IdAndValue
            If Not String.IsNullOrEmpty(id) Then
                groupingValue.Id = id
                If Not groupingValues.Count < i Then groupingValue.Value = groupingValues(i - 1)
            End If
            Groupings.Add(groupingValue)
        Next
    End Sub

    ''' <summary>
    ''' Combines four lists by position. The id comes from BDMERKID, the value and date come from
    ''' AKTEST16, and the text comes from BDMERKPERSID. A list that is shorter than the id list
    ''' leaves the matching fields of the later items at their defaults.
    ''' </summary>
    Private Sub LoadCheckBoxesWithDate()
        Dim checkBoxesWithDateIdValue As List(Of String) = DAM.GetListFromSubTable(Of String)("BDMERKID", "VALUEDB")
        Dim checkBoxesWithDateValues As List(Of MELRIDOR20Lib_enumValue1) =
                DAM.GetListFromSubTable(Of MELRIDOR20Lib_enumValue1)("AKTEST16", "BDMERKVALUE")
        Dim checkBoxesWithDateDateValues As List(Of Date) = DAM.GetListFromSubTable(Of Date)("AKTEST16", "BDMERKDT")
        Dim checkBoxesWithDateTexts As List(Of String) =
                DAM.GetListFromSubTable(Of String)("BDMERKPERSID", "VALUEDB")

        CheckBoxesWithDate.Clear()
        Dim i As Integer = 0

        For Each id As String In checkBoxesWithDateIdValue
            i += 1
            Dim checkboxwithdate As New CheckBoxWithDate
            If Not String.IsNullOrEmpty(id) Then
                checkboxwithdate.Id = id
                If Not checkBoxesWithDateValues.Count < i Then checkboxwithdate.Value = checkBoxesWithDateValues(i - 1)
                If Not checkBoxesWithDateDateValues.Count < i Then _
                    checkboxwithdate.Date = checkBoxesWithDateDateValues(i - 1)
                If Not checkBoxesWithDateTexts.Count < i Then checkboxwithdate.Text = checkBoxesWithDateTexts(i - 1)
            End If
            CheckBoxesWithDate.Add(checkboxwithdate)
        Next
    End Sub

    ''' <summary>
    ''' The number of entries is the AKTEST04 row count, not the length of the id lists. Both K067ID
    ''' and BEAROLLENID must have at least that many entries, or the indexing throws.
    ''' </summary>
    Private Sub LoadPersonsInCharge()
        Dim personsInChargeIds As List(Of String) = DAM.GetListFromSubTable(Of String)("K067ID", "VALUEDB")
        Dim personInChargeRoleIds As List(Of String) = DAM.GetListFromSubTable(Of String)("BEAROLLENID", "VALUEDB")

        PersonsInCharge.Clear()
        ' With no AKTEST04 rows, MaxIndex is -1, the loop never runs, and the list stays empty.
        Dim MaxIndex As Integer = DAM.Count("AKTEST04") - 1
        For I As Integer = 0 To MaxIndex
            PersonsInCharge.Add(
                New PersonInChargeAssignment() _
                        With {
                            .K067ID = personsInChargeIds(I),
                            .BEAROLLENID = personInChargeRoleIds(I)
                        })
        Next
    End Sub

    ''' <summary>
    ''' Fills the manual flags and the three multi-purpose ids from single fields, then builds one
    ''' InventorsData per ERFID entry from nine parallel lists.
    ''' </summary>
    Private Sub LoadInventors()

        ' The current flag value is passed to ParseStringWithoutException together with the stored
        ' text of the field.
        InventorsShareManual = Common.CommonFunctions.ParseStringWithoutException(InventorsShareManual,
                                                           CStr(DAM.Value("AKTE", "BETEILNMAN")))
        InventorsShareFactorManual = Common.CommonFunctions.ParseStringWithoutException(InventorsShareFactorManual,
                                                                 CStr(DAM.Value("AKTE", "ANTFAKMAN")))


        ' ReSharper disable once PossibleNullReferenceException
        InventorsMultiPurposeId(0) = CStr(DAM.Value("ERFVIELZW1ID", "VALUEDB"))
        InventorsMultiPurposeId(1) = CStr(DAM.Value("ERFVIELZW2ID", "VALUEDB"))
        InventorsMultiPurposeId(2) = CStr(DAM.Value("ERFVIELZW3ID", "VALUEDB"))

        ' ERFID drives the loop. The ERFVIELZW lists come from their own sub-tables, while all
        ' numeric columns come from AKTEST14.
        Dim inventorsIds As List(Of String) = DAM.GetListFromSubTable(Of String)("ERFID", "VALUEDB")
        Dim inventorsMultiPurposeValues1 As List(Of String) =
                DAM.GetListFromSubTable(Of String)("ERFVIELZW1", "VALUEDB")
        Dim inventorsMultiPurposeValues2 As List(Of String) =
                DAM.GetListFromSubTable(Of String)("ERFVIELZW2", "VALUEDB")
        Dim inventorsMultiPurposeValues3 As List(Of String) =
                DAM.GetListFromSubTable(Of String)("ERFVIELZW3", "VALUEDB")
        Dim inventorsShareFactor1 As List(Of Single) =
                DAM.GetListFromSubTable(Of Single)("AKTEST14", "ERFANTFAK1")
        Dim inventorsShareFactor2 As List(Of Single) =
                DAM.GetListFromSubTable(Of Single)("AKTEST14", "ERFANTFAK2")
        Dim inventorsShareFactor3 As List(Of Single) =
                DAM.GetListFromSubTable(Of Single)("AKTEST14", "ERFANTFAK3")
        Dim inventorsValues As List(Of Single) = DAM.GetListFromSubTable(Of Single)("AKTEST14", "ERFBETEIL")
        Dim inventorsShares As List(Of Single) = DAM.GetListFromSubTable(Of Single)("AKTEST14", "ERFANTEIL")

        InventorsDataList.Clear()
        Dim i As Integer = 0

        ' An inventor with an empty id is still added, with only default fields, which keeps each
        ' later inventor at its matching index.
        For Each id As String In inventorsIds
            i += 1
            Dim inventorsData As New InventorsData
            If Not String.IsNullOrEmpty(id) Then
                inventorsData.Id = id
                ' A list that is shorter than the id list leaves that slot of the remaining
                ' inventors unset.
                If Not inventorsMultiPurposeValues1.Count < i Then _
                    inventorsData.MultiPurposeValue(0) = inventorsMultiPurposeValues1(i - 1)
                If Not inventorsMultiPurposeValues2.Count < i Then _
                    inventorsData.MultiPurposeValue(1) = inventorsMultiPurposeValues2(i - 1)
                If Not inventorsMultiPurposeValues3.Count < i Then _
                    inventorsData.MultiPurposeValue(2) = inventorsMultiPurposeValues3(i - 1)

                ' The three share factors are filled into indices 0 to 2, matching the column
                ' suffixes 1 to 3.
                If Not inventorsShareFactor1.Count < i Then _
                    inventorsData.ShareFactor(0) = inventorsShareFactor1(i - 1)
                If Not inventorsShareFactor2.Count < i Then _
                    inventorsData.ShareFactor(1) = inventorsShareFactor2(i - 1)
                If Not inventorsShareFactor3.Count < i Then _
                    inventorsData.ShareFactor(2) = inventorsShareFactor3(i - 1)

                If Not inventorsValues.Count < i Then inventorsData.Value = inventorsValues(i - 1)
                If Not inventorsShares.Count < i Then inventorsData.Share = inventorsShares(i - 1)
            End If
            InventorsDataList.Add(inventorsData)
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds all sub-tables from the lists. AKTEST04 must be written before K067ID and
    ''' BEAROLLENID because its returned keys are what those two writes attach to.
    ''' </summary>
    Public Overrides Sub Update()

        ' Provides one empty PKEY per person, so the number of AKTEST04 rows written equals
        ' PersonsInCharge.Count. For example, 3 persons give 3 rows and 3 keys.
        Dim emptyPKeys As List(Of String) = (From e In PersonsInCharge Select String.Empty).ToList()
        Dim aktest04Keys As List(Of String) = DAM.SetSubTable(New List(Of KeyValuePair(Of String, IEnumerable)) From {
                                                               New KeyValuePair(Of String, IEnumerable)("PKEY", emptyPKeys)},
                                                   "AKTEST04")
        ' Both child tables are written with the AKTEST04 keys in aktest04Keys, which links each
        ' person and role to its parent row. Their order must match PersonsInCharge.
        DAM.SetSubTable(New List(Of KeyValuePair(Of String, IEnumerable)) From {
                                                               New KeyValuePair(Of String, IEnumerable)(
                                                                   "VALUEDB", (From e In PersonsInCharge Select e.K067ID))},
                                                    "K067ID", aktest04Keys)

        ' Uses the same aktest04Keys as K067ID, so the person and the role at index n share one
        ' parent row.
        DAM.SetSubTable(New List(Of KeyValuePair(Of String, IEnumerable)) From {
                                                               New KeyValuePair(Of String, IEnumerable)(
                                                                    "VALUEDB", (From e In PersonsInCharge Select e.BEAROLLENID))},
                                                    "BEAROLLENID", aktest04Keys)
        ' Each of these calls writes its own parent table and its linked child tables on its own,
        ' so their order relative to each other does not matter.
        UpdateCheckBoxesWithDate()
        UpdateBasicTexts()
        UpdateGroupings()
        UpdateInventors()

        DAM.Value("STATUSAKT", "VALUEDB") = AdministrationStatus.Id
        ' Date.MinValue means no date here, so an empty string is stored instead of the minimum
        ' date.
        DAM.Value("AKTE", "STATUSAKTDAT") = If(AdministrationStatus.Date.Equals(Date.MinValue), String.Empty,
                                               AdministrationStatus.Date)

        DAM.Value("STATUSSACH", "VALUEDB") = FilingStatus.Id
        ' Uses the same MinValue-to-empty rule as the administration status date.
        DAM.Value("AKTE", "STATUSSACHDAT") = If(FilingStatus.Date.Equals(Date.MinValue), String.Empty, FilingStatus.Date)

    End Sub

    ''' <summary>
    ''' Builds ids and values in one pass so both lists keep the order of BasicDataTexts.
    ''' </summary>
    Private Sub UpdateBasicTexts()
        Dim basicTextIds As List(Of String) = New List(Of String)
        Dim basicTextValues As List(Of String) = New List(Of String)

        For Each basicDataText As IdAndValue In BasicDataTexts
            basicTextIds.Add(basicDataText.Id)
            basicTextValues.Add(basicDataText.Value)
        Next

        ' Writes the AKTEST24 parent rows first. The keys returned in key let C01TEXTEID row n be
        ' attached to parent row n.
        Dim key As List(Of String) = DAM.SetSubTable(New List(Of KeyValuePair(Of String, IEnumerable)) From {
                                                        New KeyValuePair(Of String, IEnumerable)(
                                                            "C01TEXTEVALUE", basicTextValues)}, "AKTEST24")
        DAM.SetSubTable(New List(Of KeyValuePair(Of String, IEnumerable)) From {
                                                        New KeyValuePair(Of String, IEnumerable)("VALUEDB", basicTextIds)
                                                    }, "C01TEXTEID", key)
    End Sub

    ''' <summary>
    ''' Uses the same two-step write as UpdateBasicTexts, with parent AKTEST26 and child VIELZWID.
    ''' </summary>
    Private Sub UpdateGroupings()
        Dim Ids As List(Of String) = New List(Of String)
        Dim Values As List(Of String) = New List(Of String)

        For Each RecipientGroup As IdAndValue In Groupings
            Ids.Add(RecipientGroup.Id)
            Values.Add(RecipientGroup.Value)
        Next

        Dim key As List(Of String) = DAM.SetSubTable(New List(Of KeyValuePair(Of String, IEnumerable)) From {
                                                        New KeyValuePair(Of String, IEnumerable)(
                                                            "VIELZWVALUE", Values)}, "AKTEST26")
        DAM.SetSubTable(New List(Of KeyValuePair(Of String, IEnumerable)) From {
                                                        New KeyValuePair(Of String, IEnumerable)("VALUEDB", Ids)
                                                    }, "VIELZWID", key)
    End Sub

    ''' <summary>
    ''' Converts each item into nullable columns before writing, so that missing values can be
    ''' stored as empty.
    ''' </summary>
    Private Sub UpdateCheckBoxesWithDate()
        Dim checkBoxesWithDateIdValues As List(Of String) = New List(Of String)
        Dim checkBoxesWithDateValues As List(Of Boolean?) = New List(Of Boolean?)
        Dim checkBoxesWithDateDateValues As List(Of Date?) = New List(Of Date?)
        Dim checkBoxesWithDateTexts As List(Of String) = New List(Of String)

        For Each cbd As CheckBoxWithDate In CheckBoxesWithDate
            checkBoxesWithDateIdValues.Add(cbd.Id)
            ' ConvertToBool turns the stored enum value into a nullable Boolean for the
            ' BDMERKVALUE column.
            checkBoxesWithDateValues.Add(cbd.Value.ConvertToBool)
            ' Date.MinValue becomes an empty Date?, so an unset date is written as null instead of
            ' the minimum date.
            checkBoxesWithDateDateValues.Add(If(cbd.Date.Equals(Date.MinValue), New Date?(), cbd.Date))
            checkBoxesWithDateTexts.Add(cbd.Text)
        Next
        ' Writes value and date in one AKTEST16 call, so one key list serves both child tables,
        ' BDMERKID and BDMERKPERSID.
        Dim key As List(Of String) = DAM.SetSubTable(New List(Of KeyValuePair(Of String, IEnumerable)) From {
                                                        New KeyValuePair(Of String, IEnumerable)(
                                                            "BDMERKVALUE", checkBoxesWithDateValues), _
                                                        New KeyValuePair(Of String, IEnumerable)(
                                                            "BDMERKDT", checkBoxesWithDateDateValues)
                                                    }, "AKTEST16")
        DAM.SetSubTable(New List(Of KeyValuePair(Of String, IEnumerable)) From {
                                                        New KeyValuePair(Of String, IEnumerable)("VALUEDB", checkBoxesWithDateIdValues)
                                                    }, "BDMERKID", key)

        ' Attaches the texts to the same AKTEST16 keys as the ids, so the id and the text at index
        ' n share a parent row.
        DAM.SetSubTable(New List(Of KeyValuePair(Of String, IEnumerable)) From {
                                                        New KeyValuePair(Of String, IEnumerable)(
                                                            "VALUEDB", checkBoxesWithDateTexts)}, "BDMERKPERSID", key)
    End Sub

    ''' <summary>
    ''' Writes the single-value fields first, then the AKTEST14 parent rows, then four child tables
    ''' that all use the keys AKTEST14 returns.
    ''' </summary>
    Private Sub UpdateInventors()
        ' "-1" stands for True in these fields; False is stored as Nothing, not as "0".
        DAM.Value("AKTE", "BETEILNMAN") = If(InventorsShareManual, "-1", Nothing)
        DAM.Value("AKTE", "ANTFAKMAN") = If(InventorsShareFactorManual, "-1", Nothing)

        DAM.Value("ERFVIELZW1ID", "VALUEDB") = InventorsMultiPurposeId(0)
        DAM.Value("ERFVIELZW2ID", "VALUEDB") = InventorsMultiPurposeId(1)
        DAM.Value("ERFVIELZW3ID", "VALUEDB") = InventorsMultiPurposeId(2)

        Dim inventorsIds As List(Of String) = New List(Of String)
        Dim inventorsMultiPurposeValues1 As List(Of String) = New List(Of String)
        Dim inventorsMultiPurposeValues2 As List(Of String) = New List(Of String)
        Dim inventorsMultiPurposeValues3 As List(Of String) = New List(Of String)
        Dim inventorsShareFactor1 As List(Of String) = New List(Of String)
        Dim inventorsShareFactor2 As List(Of String) = New List(Of String)
        Dim inventorsShareFactor3 As List(Of String) = New List(Of String)
        Dim inventorsValues As List(Of String) = New List(Of String)
        Dim inventorsShares As List(Of String) = New List(Of String)

        ' Each inventor adds exactly one element to all nine lists, so every list has the length
        ' of InventorsDataList and index n refers to the same inventor throughout.
        For Each inventor As InventorsData In InventorsDataList
            inventorsIds.Add(inventor.Id)
            inventorsMultiPurposeValues1.Add(inventor.MultiPurposeValue(0))
            inventorsMultiPurposeValues2.Add(inventor.MultiPurposeValue(1))
            inventorsMultiPurposeValues3.Add(inventor.MultiPurposeValue(2))
            inventorsShareFactor1.Add(inventor.ShareFactor(0))
            inventorsShareFactor2.Add(inventor.ShareFactor(1))
            inventorsShareFactor3.Add(inventor.ShareFactor(2))
            inventorsValues.Add(inventor.Value)
            inventorsShares.Add(inventor.Share)
        Next

        ' Writes the five numeric columns as one AKTEST14 row per inventor. The returned key list
        ' is then passed to ERFID and to the three ERFVIELZW tables.
        Dim key As List(Of String) = DAM.SetSubTable(New List(Of KeyValuePair(Of String, IEnumerable)) From {
                                                        New KeyValuePair(Of String, IEnumerable)(
                                                            "ERFANTFAK1", inventorsShareFactor1), _
                                                        New KeyValuePair(Of String, IEnumerable)(
                                                            "ERFANTFAK2", inventorsShareFactor2), _
                                                        New KeyValuePair(Of String, IEnumerable)(
                                                            "ERFANTFAK3", inventorsShareFactor3), _
                                                        New KeyValuePair(Of String, IEnumerable)(
                                                            "ERFBETEIL", inventorsValues), _
                                                        New KeyValuePair(Of String, IEnumerable)(
                                                            "ERFANTEIL", inventorsShares)
                                                    }, "AKTEST14")
        DAM.SetSubTable(New List(Of KeyValuePair(Of String, IEnumerable)) From {
                                                        New KeyValuePair(Of String, IEnumerable)(
                                                            "VALUEDB", inventorsIds)
                                                    }, "ERFID", key)
        DAM.SetSubTable(New List(Of KeyValuePair(Of String, IEnumerable)) From {
                                                        New KeyValuePair(Of String, IEnumerable)(
                                                            "VALUEDB", inventorsMultiPurposeValues1)
                                                    }, "ERFVIELZW1", key)
        DAM.SetSubTable(New List(Of KeyValuePair(Of String, IEnumerable)) From {
                                                        New KeyValuePair(Of String, IEnumerable)(
                                                            "VALUEDB", inventorsMultiPurposeValues2)
                                                    }, "ERFVIELZW2", key)
        DAM.SetSubTable(New List(Of KeyValuePair(Of String, IEnumerable)) From {
                                                        New KeyValuePair(Of String, IEnumerable)(
                                                            "VALUEDB", inventorsMultiPurposeValues3)
                                                    }, "ERFVIELZW3", key)
    End Sub
#End Region

    ''' <summary>
    ''' Creates the provider for a main case by passing isSubCase = False.
    ''' </summary>
    Public Sub New(ds As DataSet, dataReaderCallback As Func(Of String, String, DataSet))
        Me.New(ds, False, dataReaderCallback)
    End Sub

    ''' <summary>
    ''' isSubCase selects the data context key suffix. When ds is Nothing the constructor returns
    ''' before DAM is created, and nothing is loaded.
    ''' </summary>
    Public Sub New(ds As DataSet, isSubCase As Boolean, dataReaderCallback As Func(Of String, String, DataSet))
        If ds Is Nothing Then Return

        Dim dataContextKeySuffix As String = If(isSubCase, "P6.AKTEWIDE", "P6.AKTE")
        Dim dcm As DataContextManager = New DataContextManager(Nothing, dataContextKeySuffix, "AKTE")

        ' create a new instance of DAM on the basis of the given DataSet
        DAM = DataAccessManager.CreateInstance(dcm, String.Empty, String.Empty, ds, String.Empty)

        _dataReaderCallback = dataReaderCallback
        ' Load runs only when AKTE has at least one row. Otherwise the lists stay empty and both
        ' status properties stay Nothing.
        If ds.Tables("AKTE").Rows.Count > 0 Then Load()
    End Sub

    ''' <summary>
    ''' Wraps a DAM that already exists through the base constructor and loads straight away.
    ''' </summary>
    Public Sub New(iDAM As DataAccessManager)
        MyBase.New(iDAM)
        Load()
    End Sub

    ''' <summary>
    ''' Adds messages to feedbackListGALBETO and returns nothing, so the caller decides what to do
    ''' from the messages added.
    ''' </summary>
    Public Sub Validate(Context As String, inpFirm As String, feedbackListGALBETO As List(Of Common.Message))
        Dim isValid As Boolean = False
        Dim pdp As Contracts.IDataProvider = Common.CommonFunctions.DataProvider
        ' Without a provider, one error is added and every other check is skipped.
        If pdp Is Nothing Then
            feedbackListGALBETO.Add(New Common.Message("Provider not found.", PatConstants.enumMessageType.Error, "AKTE"))
        Else
            ' Reads the K067ID rows straight from DAM.Content, so it checks what is stored in DAM,
            ' not edits to PersonsInCharge that Update has not yet written. An unknown id produces
            ' one error, and a known person with IsErlaubtInC01 False produces a different one.
            For Each dr As DataRow In DAM.Content.Tables("K067ID").Rows()
                Dim pic As K067.PersonInCharge = pdp.GetPersonInCharge(inpFirm, CStr(dr("VALUEDB")))
                If pic Is Nothing Then
                    feedbackListGALBETO.Add(New Common.Message(Common.CommonFunctions.FormatIIF(My.Resources.Common.ErrFnId, dr("VALUEDB"), String.Empty, "K067"), PatConstants.enumMessageType.Error, "AKTEST04"))
                Else
                    If Not pic.IsErlaubtInC01 Then
                        feedbackListGALBETO.Add(New Common.Message(Common.CommonFunctions.FormatIIF(My.Resources.Akte.ErrEABASISBEAERL, dr("VALUEDB")) _
                                , PatConstants.enumMessageType.Error, "AKTEST04"))
                    End If
                End If
            Next
            ' In the P6.AKTEAKTY context an empty PersonsInCharge list is accepted; in every other
            ' context it is an error.
            If Context <> "P6.AKTEAKTY" Then
                If PersonsInCharge.Count = 0 Then
                    feedbackListGALBETO.Add(New Common.Message(My.Resources.Akte.ErrFNAKTE_003, PatConstants.enumMessageType.Error, "AKTEST04"))
                End If
            End If

            ' Each BENLNDBER row holds country codes separated by spaces. Each code is looked up
            ' through the provider, and an unknown or invalid one adds an error tagged BENLNDBER.
            For Ind As Integer = 0 To DAM.Count("BENLNDBER") - 1
                Dim field As String = CStr(DAM.Value("BENLNDBER", Ind, "VALUEDB"))
                If Not String.IsNullOrEmpty(field) Then
                    ' Splitting on a single space gives empty pieces wherever spaces repeat. For
                    ' example, "AA  BB" gives "AA", "" and "BB", and the next check skips the
                    ' empty piece.
                    Dim LandList As String() = field.Split((Space(1)))
                    For Each landCode As String In LandList
                        If Not String.IsNullOrEmpty(landCode) Then
                            Dim country As Land.CountryData = pdp.GetCountryData(inpFirm, landCode)
                            If country Is Nothing OrElse Not country.Valid Then
                                feedbackListGALBETO.Add(New Common.Message(Common.CommonFunctions.FormatIIF(My.Resources.Common.ErrFnId, landCode, String.Empty, "LAND"), PatConstants.enumMessageType.Error, "BENLNDBER"))
                            End If
                        End If
                    Next
                End If
            Next
        End If

    End Sub
End Class
End Namespace
