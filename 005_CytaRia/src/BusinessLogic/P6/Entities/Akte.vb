' Wraps one record row and exposes its columns and its child tables as typed properties, so
' callers can read and write list-like data without handling rows directly. Each child table is
' reached through a named relation on the row's table, and its rows are looked up in the
' container's index on that relation's child column, using the parent column's value as the key.
' Most list properties come in pairs: one picks a child row by position, the other by its IDDB id,
' and both go through the shared GetTableValue and SetTableValue helpers. Tri-state flags are
' stored as the strings "-1", "0" and "2", and dates as strings converted by BerDateConverter. The
' view name passed to the constructor decides how the primary key splits into a main key and a sub
' key. Nested reference rows are created on demand when they are written, and the VGAR lookup row
' is loaded on first use and then cached.
Imports System.Text.RegularExpressions
Imports CytaRia.P6.Constants
Imports CytaRia.BusinessLogic.Base

Namespace BusinessLogic.P6.Entities

  Public Class Akte

    Inherits Entity(Of PO7DataClassLibrary.P6.AKTE.AKTEView.AKTETable.AKTERow)

    Public Const csAnzAdrs As Integer = 40

    Public Const csAdrLngKySub As Integer = 2

    ''' <summary>
    ''' Width used by AdrsPKey: the main key is cut to this many characters, or padded with spaces
    ''' up to it, before the sub key is appended.
    ''' </summary>
    Public Const csAdrLngMax As Integer = 6

    ' Satztyp
    Public Const csPersSatzTypH As String = "H"
    Public Const csPersSatzTypA As String = "A"
    Public Const csPersSatzTypV As String = "V"
    ' Applikationsnummer
    Public Const csAPHauptsatz As String = "00A"
    Public Const csAPManuell As String = "000" ' Applikationsnummer, wenn Akte manuell angelegt wurde

    ' 25.02.2021 - AKTE_BV_ADRSBER.ADRSANG
    Public Const csAkteAdrsAng_A As String = "A"            ' Anmelder
    Public Const csAkteAdrsAng_V As String = "V"            ' Vertreter

    'Statuswert von Adressen (Anwaltszugang anti AKTE_BV_ADRSBER_ADRSSTATUEXTBER)
    Public Const csAdrStatusAkt As String = "." ' Aktiv
    Public Const csK049_ValidId_KYR As String = "KYR" ' k049.pkey = KYR, k049.Galbeto = D-P6
    Public Const csK049_ValidId_NUZ As String = "NUZ" ' k049.pkey = NUZ, k049.Galbeto = D-P6
    Public Const csK090AkteANM As String = "ANM" ' K090: AKTEANM betrifft wohl sensitive Infos wie Ausgangstexte

    ' Status FNo 1008 - BVKyDeakt.DB.NZ
    Public Const csAdrStatusDeakt As String = "+" ' Deaktiviert

    Public Const csVgArAkteMK As String = "MK" ' Marke
    Public Const csVgArAkteGS As String = "GS" ' Geschmacksmuster
    Public Const csVgArAkteDS As String = "DS"
    Public Const csVgArUebAuftr As String = "UA" ' Uebertragungsauftrag
    Public Const csVgArUebGegenst As String = "UG" ' Uebertragung Gegenstand

    Public Const csLandWO As String = "WO" ' World, Benennung bei Landlegende für alle Laender = (alle Mitglieder der Union,WO,PQ-WO) und WO

    ' Die fest vergebene IDDB passend zu 1=Diagramm/Formmarke/Grafik aus K030
    Public Const csAkteVerweiIdGrafik As String = "1"

    Private Const csListKeyForAdrsInfos As String = "VALI001P6.ADRS"

    ''' <summary>
    ''' View name fixed by the constructor. The key accessors compare it with "P6.AKTEWIDE",
    ''' "P6.AKTE" and "P6.AKTEAKTY", and each of these views gives a different key layout. Any other
    ''' value leaves the KyHaupt and KySub setters without effect.
    ''' </summary>
    Private _galbeto As String = Nothing

    ''' <summary>
    ''' Cache for the lookup row returned by VGAR. It stays Nothing until VGAR has read a record for
    ''' a non-empty VGART.
    ''' </summary>
    Private _VGAR As ObroFen.Data.ModelRow = Nothing

    ''' <summary>
    ''' galbeto is kept for the object's lifetime. It decides how KyHaupt and KySub split and build
    ''' PKEY, so it must match the view the row came from.
    ''' </summary>
    Public Sub New(ByVal firm As String, _
                   ByVal mr As PO7DataClassLibrary.P6.AKTE.AKTEView.AKTETable.AKTERow, _
                   ByVal galbeto As String, _
                   ByVal generalDataProvider As GeneralDataProvider)

      MyBase.New(firm, mr, generalDataProvider)
      _galbeto = galbeto

    End Sub

#Region "Akte_Daten"

    ''' <summary>
    ''' Reads and writes PKEY exactly as stored, without the main/sub split that KyHaupt and KySub
    ''' apply.
    ''' </summary>
    Public Property PKey(Optional ByVal dataPkey As Boolean = False) As String
      Get
        Return _mr.PKEY
      End Get
      Set(ByVal value As String)
        _mr.PKEY = value
      End Set
    End Property

    ''' <summary>
    ''' Main part of PKEY as produced by GetMainKey. For P6.AKTEWIDE this is the first 20
    ''' characters, trimmed: "K1" padded to 20 characters followed by "S9" gives "K1".
    ''' </summary>
    Public Property KyHaupt() As String
      Get
        Return GetMainKey(_mr.PKEY)
      End Get
      Set(ByVal value As String)
        ' In the wide view the main key fills a fixed 20-character field, and the current sub key
        ' follows it. PadRight never cuts text, so a main key longer than 20 characters would push
        ' its overflow into the area that GetSubKey reads.
        If _galbeto = "P6.AKTEWIDE" Then
          _mr.PKEY = value.PadRight(20) & GetSubKey(_mr.PKEY)
        ElseIf _galbeto = "P6.AKTE" Then
          ' In the plain view the whole key is the main key. For P6.AKTEAKTY and any other view
          ' the assignment is ignored.
          _mr.PKEY = value
        End If
      End Set
    End Property

    ''' <summary>
    ''' Sub part of PKEY, which exists only in the P6.AKTEWIDE layout. In every other view it reads
    ''' as an empty string.
    ''' </summary>
    Public Property KySub() As String
      Get
        Return GetSubKey(_mr.PKEY)
      End Get
      Set(ByVal value As String)
        If _galbeto = "P6.AKTEWIDE" Then
          ' The current main key is read first and padded again, so the main part is kept and only
          ' the tail changes. With main key "K1" and value "S2", PKEY becomes "K1" plus 18 spaces
          ' plus "S2".
          _mr.PKEY = GetMainKey(_mr.PKEY).PadRight(20) & value
        End If
      End Set
    End Property

    ''' <summary>
    ''' Returns the first 20 characters of the key, trimmed. Math.Min avoids an exception on shorter
    ''' keys, so "ABC" gives "ABC". It returns an empty string for a null or empty key, and always
    ''' for P6.AKTEAKTY.
    ''' </summary>
    Private Function GetMainKey(ByVal PKey As String) As String

      Dim mainKey As String = String.Empty

      If _galbeto <> "P6.AKTEAKTY" Then
        If Not String.IsNullOrEmpty(PKey) Then
          mainKey = PKey.Substring(0, Math.Min(20, PKey.Length)).Trim
        End If
      End If

      Return mainKey

    End Function

    ''' <summary>
    ''' Returns everything after position 20, without trimming, and only for P6.AKTEWIDE. In every
    ''' other case the result is an empty string.
    ''' </summary>
    Private Function GetSubKey(ByVal PKey As String) As String

      Dim subKey As String = String.Empty

      If _galbeto = "P6.AKTEWIDE" Then
        If Not String.IsNullOrEmpty(PKey) Then
          ' A key of 20 characters or fewer has no sub part, so Substring(20) runs only when there
          ' is text left to read.
          If PKey.Length > 20 Then
            subKey = PKey.Substring(20)
          End If
        End If
      End If

      Return subKey

    End Function

    ''' <summary>
    ''' The flag is stored as a MELRIDOR20Lib_enumValue1 value in the row. The getter returns True
    ''' for any stored value other than 0, and the setter writes ijChecked or ijUnChecked. The next
    ''' three flag properties follow the same pattern.
    ''' </summary>
    Public Property PrioAnzMan() As Boolean
      Get
        Return _mr.PRIOANZMAN <> 0
      End Get
      Set(ByVal value As Boolean)
        _mr.PRIOANZMAN = If(value, MELRIDOR20Lib_enumValue1.ijChecked, MELRIDOR20Lib_enumValue1.ijUnChecked)
      End Set
    End Property

    Public Property SenioAnzMan() As Boolean
      Get
        Return _mr.SENIOANZMAN <> 0
      End Get
      Set(ByVal value As Boolean)
        _mr.SENIOANZMAN = If(value, MELRIDOR20Lib_enumValue1.ijChecked, MELRIDOR20Lib_enumValue1.ijUnChecked)
      End Set
    End Property

    Public Property BeteilNMan() As Boolean
      Get
        Return _mr.BETEILNMAN <> 0
      End Get
      Set(ByVal value As Boolean)
        _mr.BETEILNMAN = If(value, MELRIDOR20Lib_enumValue1.ijChecked, MELRIDOR20Lib_enumValue1.ijUnChecked)
      End Set
    End Property

    Public Property AntFakMan() As Boolean
      Get
        Return _mr.ANTFAKMAN <> 0
      End Get
      Set(ByVal value As Boolean)
        _mr.ANTFAKMAN = If(value, MELRIDOR20Lib_enumValue1.ijChecked, MELRIDOR20Lib_enumValue1.ijUnChecked)
      End Set
    End Property

    ''' <summary>
    ''' Returns the VALUEDB column of each child row reached through AKTE_FEGRU, in the order the
    ''' relation gives them. Each value is converted implicitly to Integer.
    ''' </summary>
    Public Property FeGru() As List(Of Integer)
      Get
        Dim result As New List(Of Integer)
        For Each r As ObroFen.Data.ModelRow In _mr.GetChildRows(_mr.Table.Relations("AKTE_FEGRU"))
          result.Add(r("VALUEDB"))
        Next
        Return result
      End Get
      Set(ByVal value As List(Of Integer))
        ' Replaces the list as a whole. Every row of the child table is removed first, not only
        ' the rows under this record, and then one new row is added for each list element.
        Dim t As ObroFen.Data.ModelTable = _mr.Table.Relations("AKTE_FEGRU").ChildTable
        ' The loop runs backwards so that removing a row does not shift the positions still
        ' waiting to be visited.
        For idx As Integer = t.Rows.Count - 1 To 0 Step -1
          t.RemoveRow(t.Rows(idx))
        Next
        ' Row numbers are assigned again from zero on each assignment. Setting {3, 7} creates IDX
        ' 0 with VALUEDB 3 and IDX 1 with VALUEDB 7.
        Dim c As Integer = 0
        Dim r As ObroFen.Data.ModelRow
        For Each v As Integer In value
          r = t.NewRow()
          ' The parent link ties the new row to this record, so the getter finds it again through
          ' AKTE_FEGRU.
          r.SetParentRow(_mr)
          r("IDX") = c : r("VALUEDB") = v
          t.Rows.Add(r)
          c += 1
        Next
      End Set
    End Property

    ''' <summary>
    ''' Finds the highest position from 1 upward whose IDDB is not blank. Rows with IDDB "A", "B",
    ''' "", "" give 1. The result is -1 when there is no index or no collection, and with no rows at
    ''' all.
    ''' </summary>
    Public ReadOnly Property C01TexteEff() As Integer
      Get
        Dim result As Integer = -1
        Dim re As ObroFen.Data.ModelRelation = _mr.Table.Relations("AKTE_C01TEXTEIDBER")
        Dim index As ObroFen.Data.Indices.Index = _mr.Container.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {re.ChildColumn})
        If (index IsNot Nothing) Then
          Dim rc As ObroFen.Data.Collections.ModelRowCollection = index.Rows(_mr(re.ParentColumn))
          If (rc IsNot Nothing) Then
            ' The starting value is the last position. If every row from position 1 onward is
            ' blank, this value is what gets returned.
            result = rc.Count - 1
            ' The scan ends at position 1, so row 0 is never checked. A non-blank IDDB there has
            ' no effect on the result.
            For idx As Integer = (rc.Count - 1) To 1 Step -1
              Dim str As String = rc.Item(idx)("IDDB")
              If (Not String.IsNullOrEmpty(str)) AndAlso (Not String.IsNullOrEmpty(str.Trim())) Then
                result = idx
                Exit For
              End If
            Next
          End If
        End If
        Return result
      End Get
    End Property

    ''' <summary>
    ''' IDDB of the text row at position idx. It pairs with the id-based C01TexteEl, which finds a
    ''' row through this value.
    ''' </summary>
    Public Property C01TexteId(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_C01TEXTEIDBER", idx, "IDDB")
      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_C01TEXTEIDBER", idx, "IDDB", value)
      End Set
    End Property

    ''' <summary>
    ''' VALUEDB of the text row whose IDDB equals id. The getter and the setter pass different
    ''' trailing arguments (1 and 0) to the shared helpers.
    ''' </summary>
    Public Property C01TexteEl(ByVal id As String) As String
      Get
        Return GetTableValue4Id("AKTE_C01TEXTEIDBER", _
                                id, _
                                "VALUEDB", _
                                1)
      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_C01TEXTEIDBER", _
                      id, _
                      "VALUEDB", _
                      value, _
                      0)
      End Set
    End Property

    ''' <summary>
    ''' Same column as the id-based overload, but the row is chosen by its position.
    ''' </summary>
    Public Property C01TexteEl(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_C01TEXTEIDBER", _
                             idx, _
                             "VALUEDB")
      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_C01TEXTEIDBER", _
                      idx, _
                      "VALUEDB", _
                      value)
      End Set
    End Property

    ''' <summary>
    ''' Passes the occurrence number iLNr on to GetIdxForId, so when ids repeat a caller can ask for
    ''' a later row with the same id.
    ''' </summary>
    Public ReadOnly Property IdxC01TexteId(ByVal id As String, Optional ByVal iLNr As Integer = 1) As Integer
      Get
        Return GetIdxForId("AKTE_C01TEXTEIDBER", id, iLNr)
      End Get

    End Property

    ''' <summary>
    ''' VALUEDB of the row at position idx in AKTE_UIDBEABER.
    ''' </summary>
    Public Property UidBeaEl(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_UIDBEABER", _
                             idx, _
                             "VALUEDB")
      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_UIDBEABER", _
                      idx, _
                      "VALUEDB", _
                      value)
      End Set
    End Property

    ''' <summary>
    ''' Counts the child rows directly through the relation index. It returns -1 when the container
    ''' has no index for the child column.
    ''' </summary>
    <Obsolete("TKO (22.01.2021): UIDBEABER existiert nicht mehr, nutzt stattdessen Infos aus AKTEST04.")>
    Public ReadOnly Property UidBeaCount() As Integer
      Get
        Dim re As ObroFen.Data.ModelRelation = _mr.Table.Relations("AKTE_UIDBEABER")
        Dim index As ObroFen.Data.Indices.Index = _mr.Container.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {re.ChildColumn})
        If (index IsNot Nothing) Then
          Return index.Rows(_mr(re.ParentColumn)).Count
        End If
        Return -1
      End Get
    End Property

    ''' <summary>
    ''' The Erg* properties all read columns of the same child row chosen by idx in
    ''' AKTE_BV_ERGGERICHTBER, and ErgAnz gives the row count. The valid positions are therefore
    ''' shared by all of them.
    ''' </summary>
    Public Property ErgZNr(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_BV_ERGGERICHTBER", _
                             idx, _
                             "ERGZNRBER")
      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_BV_ERGGERICHTBER", _
                      idx, _
                      "ERGZNRBER", _
                      value)
      End Set
    End Property

    Public Property ErgGericht(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_BV_ERGGERICHTBER", _
                             idx, _
                             "ERGGERICHTBER")
      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_BV_ERGGERICHTBER", _
                      idx, _
                      "ERGGERICHTBER", _
                      value)
      End Set
    End Property

    Public Property ErgAktZei(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_BV_ERGGERICHTBER", _
                             idx, _
                             "ERGAKTZEIBER")
      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_BV_ERGGERICHTBER", _
                      idx, _
                      "ERGAKTZEIBER", _
                      value)
      End Set
    End Property

    Public Property ErgVerfArt(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_BV_ERGGERICHTBER", _
                             idx, _
                             "ERGVERFARTBER")
      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_BV_ERGGERICHTBER", _
                      idx, _
                      "ERGVERFARTBER", _
                      value)
      End Set
    End Property

    ''' <summary>
    ''' The date is stored as a string. BerDateConverter turns it into a DateTime when read and back
    ''' into a string when written, so the stored format is whatever that converter produces.
    ''' </summary>
    Public Property ErgDatEinr(ByVal idx As Integer) As DateTime
      Get
        Dim s As String = GetTableValue("AKTE_BV_ERGGERICHTBER", _
                                        idx, _
                                        "ERGDATEINRBER")
        Return BerDateConverter.ConvertFrom(s)
      End Get
      Set(ByVal value As DateTime)
        Dim s As String = BerDateConverter.ConvertTo(value)
        SetTableValue("AKTE_BV_ERGGERICHTBER", _
                      idx, _
                      "ERGDATEINRBER", _
                      s)
      End Set
    End Property

    Public Property ErgTxt(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_BV_ERGGERICHTBER", _
                             idx, _
                             "ERGTXTBER")
      End Get
      Set(ByVal Value As String)
        SetTableValue("AKTE_BV_ERGGERICHTBER", _
                      idx, _
                      "ERGTXTBER", _
                      Value)
      End Set
    End Property

    Public Property ErgDatVerk(ByVal idx As Integer) As DateTime
      Get
        Dim s As String = GetTableValue("AKTE_BV_ERGGERICHTBER", _
                                        idx, _
                                        "ERGDATVERKBER")
        Return BerDateConverter.ConvertFrom(s)
      End Get
      Set(ByVal Value As DateTime)
        Dim s As String = BerDateConverter.ConvertTo(Value)
        SetTableValue("AKTE_BV_ERGGERICHTBER", _
                      idx, _
                      "ERGDATVERKBER", _
                      s)
      End Set
    End Property

    Public Property ErgDatZug(ByVal idx As Integer) As DateTime
      Get
        Dim s As String = GetTableValue("AKTE_BV_ERGGERICHTBER", _
                                        idx, _
                                        "ERGDATZUGBER")
        Return BerDateConverter.ConvertFrom(s)
      End Get
      Set(ByVal Value As DateTime)
        Dim s As String = BerDateConverter.ConvertTo(Value)
        SetTableValue("AKTE_BV_ERGGERICHTBER", _
                      idx, _
                      "ERGDATZUGBER", _
                      s)
      End Set
    End Property

    ''' <summary>
    ''' Row count of the court-related child table. It is -1 when no index exists, so callers should
    ''' not treat the result as always zero or more.
    ''' </summary>
    Public ReadOnly Property ErgAnz() As Integer
      Get
        Return GetSubTableRowCount(_mr, "AKTE_BV_ERGGERICHTBER")
      End Get
    End Property

    'Brückenmerkmal
    Public Property BMerkId(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_BMERKIDBER", _
                             idx, _
                             "IDDB")
      End Get
      Set(ByVal Value As String)
        SetTableValue("AKTE_BMERKIDBER", _
                      idx, _
                      "IDDB", _
                      Value)
      End Set
    End Property

    ''' <summary>
    ''' Returns True as soon as a non-empty IDDB appears a second time among this record's rows in
    ''' AKTE_BMERKIDBER. It returns False when there is no index.
    ''' </summary>
    Public Function BMerkIdHasDuplicates() As Boolean
      ' Baue einen Hash aller gültigen Elemente auf
      Dim idHash As New Hashtable
      Dim re As ObroFen.Data.ModelRelation = _mr.Table.Relations("AKTE_BMERKIDBER")
      Dim index As ObroFen.Data.Indices.Index = _mr.Container.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {re.ChildColumn})
      If (index IsNot Nothing) Then
        For Each r As ObroFen.Data.ModelRow In index.Rows(_mr(re.ParentColumn))
          Dim id As String = r("IDDB")
          ' Rows with an empty or null id are skipped, so any number of blank rows never counts as
          ' a duplicate.
          If (Not String.IsNullOrEmpty(id)) Then
            ' Hashtable keys are compared case-sensitively, so "ab" and "AB" do not count as
            ' duplicates here, while IdxBMerkId treats them as the same id.
            If Not idHash.ContainsKey(id) Then
              idHash.Add(id, Nothing)
            Else
              Return True
            End If
          End If
        Next
      End If
      Return False
    End Function


    ''' <summary>
    ''' Reads VALUEDB of the row with this id as a tri-state value: "0" becomes ijUnChecked, "2"
    ''' becomes ijUndefined, empty or missing becomes ijUnChecked, and any other text, such as "-1"
    ''' or "1", becomes ijChecked.
    ''' </summary>
    Public Property BMerkEl(ByVal id As String) As MELRIDOR20Lib_enumValue1
      Get
        Dim val As String = GetTableValue4Id("AKTE_BMERKIDBER", _
                                             id, _
                                             "VALUEDB", _
                                             1)
        ' The value is trimmed before comparison, so " 2 " still reads as ijUndefined.
        If Not String.IsNullOrEmpty(val) Then
          If val.Trim() = "0" Then
            Return MELRIDOR20Lib_enumValue1.ijUnChecked
          ElseIf val.Trim() = "2" Then
            Return MELRIDOR20Lib_enumValue1.ijUndefined
          Else
            Return MELRIDOR20Lib_enumValue1.ijChecked
          End If
        Else
          Return MELRIDOR20Lib_enumValue1.ijUnChecked
        End If
      End Get
      Set(ByVal value As MELRIDOR20Lib_enumValue1)

        Dim newVal As String = Nothing

        ' The reverse mapping writes "-1", "0" or "2". An enum value outside these three cases
        ' leaves newVal as Nothing, and Nothing is what gets passed to SetTableValue.
        Select Case value
          Case MELRIDOR20Lib_enumValue1.ijChecked
            newVal = "-1"
          Case MELRIDOR20Lib_enumValue1.ijUnChecked
            newVal = "0"
          Case MELRIDOR20Lib_enumValue1.ijUndefined
            newVal = "2"
        End Select

        SetTableValue("AKTE_BMERKIDBER", _
                      id, _
                      "VALUEDB", _
                      newVal, _
                      0)
      End Set
    End Property

    ''' <summary>
    ''' Same tri-state mapping as the id-based overload, but the row is chosen by its position in
    ''' AKTE_BMERKIDBER.
    ''' </summary>
    Public Property BMerkEl(ByVal idx As Integer) As MELRIDOR20Lib_enumValue1
      Get
        Dim val As String = GetTableValue("AKTE_BMERKIDBER", _
                                          idx, _
                                          "VALUEDB")
        If Not String.IsNullOrEmpty(val) Then
          If val.Trim() = "0" Then
            Return MELRIDOR20Lib_enumValue1.ijUnChecked
          ElseIf val.Trim() = "2" Then
            Return MELRIDOR20Lib_enumValue1.ijUndefined
          Else
            Return MELRIDOR20Lib_enumValue1.ijChecked
          End If
        Else
          Return MELRIDOR20Lib_enumValue1.ijUnChecked
        End If
      End Get
      Set(ByVal value As MELRIDOR20Lib_enumValue1)

        Dim newVal As String = Nothing

        Select Case value
          Case MELRIDOR20Lib_enumValue1.ijChecked
            newVal = "-1"
          Case MELRIDOR20Lib_enumValue1.ijUnChecked
            newVal = "0"
          Case MELRIDOR20Lib_enumValue1.ijUndefined
            newVal = "2"
        End Select

        SetTableValue("AKTE_BMERKIDBER", _
                      idx, _
                      "VALUEDB", _
                      newVal)
      End Set
    End Property

    ''' <summary>
    ''' Returns the 1-based position of the inpLNr-th row whose IDDB matches, or 0 if there is no
    ''' such row. With ids "X", "y", "Y", looking up "Y" with inpLNr 2 matches "y" first and "Y"
    ''' second, so the result is 3.
    ''' </summary>
    Public ReadOnly Property IdxBMerkId(ByVal inpBMerkId As String, Optional ByVal inpLNr As Integer = 1) As Integer
      Get

        Dim result As Integer = 0

        Dim re As ObroFen.Data.ModelRelation = _mr.Table.Relations("AKTE_BMERKIDBER")
        Dim index As ObroFen.Data.Indices.Index = _mr.Container.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {re.ChildColumn})

        Dim j As Integer
        If (index IsNot Nothing) Then
          Dim rc As ObroFen.Data.Collections.ModelRowCollection = index.Rows(_mr(re.ParentColumn))
          For idx As Integer = 0 To rc.Count - 1
            Dim r As ObroFen.Data.ModelRow = rc(idx)
            ' The comparison ignores case, which differs from the case-sensitive
            ' BMerkIdHasDuplicates.
            If (String.Equals(r("IDDB"), inpBMerkId, StringComparison.OrdinalIgnoreCase)) Then
              j += 1
              If (j = inpLNr) Then
                result = idx + 1
                Exit For
              End If
            End If
          Next
        End If

        Return result

      End Get
    End Property

    ''' <summary>
    ''' Counts every row, including rows with a blank IDDB. It is -1 when no index exists.
    ''' </summary>
    Public ReadOnly Property BMerkAnz() As Integer
      Get
        Return GetSubTableRowCount(_mr, "AKTE_BMERKIDBER")
      End Get
    End Property

    'Besser-Recht-Merkmal
    Public Property BDMerkId(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_BV_BDMERKIDBER", _
                             idx, _
                             "IDDB")
      End Get
      Set(ByVal Value As String)
        SetTableValue("AKTE_BV_BDMERKIDBER", _
                      idx, _
                      "IDDB", _
                      Value)
      End Set
    End Property

    ''' <summary>
    ''' Unlike BMerkEl, the flag is held in column BDMERKIDBER, not VALUEDB. It is decoded and
    ''' encoded with the same "-1", "0" and "2" tri-state scheme.
    ''' </summary>
    Public Property BDMerkEl(ByVal id As String) As MELRIDOR20Lib_enumValue1
      Get
        Dim val As String = GetTableValue4Id("AKTE_BV_BDMERKIDBER", _
                                             id, _
                                             "BDMERKIDBER", _
                                             1)
        If Not String.IsNullOrEmpty(val) Then
          If val.Trim() = "0" Then
            Return MELRIDOR20Lib_enumValue1.ijUnChecked
          ElseIf val.Trim() = "2" Then
            Return MELRIDOR20Lib_enumValue1.ijUndefined
          Else
            Return MELRIDOR20Lib_enumValue1.ijChecked
          End If
        Else
          Return MELRIDOR20Lib_enumValue1.ijUnChecked
        End If
      End Get

      Set(ByVal value As MELRIDOR20Lib_enumValue1)

        Dim newVal As String = Nothing

        Select Case value
          Case MELRIDOR20Lib_enumValue1.ijChecked
            newVal = "-1"
          Case MELRIDOR20Lib_enumValue1.ijUnChecked
            newVal = "0"
          Case MELRIDOR20Lib_enumValue1.ijUndefined
            newVal = "2"
        End Select

        SetTableValue("AKTE_BV_BDMERKIDBER", _
                      id, _
                      "BDMERKIDBER", _
                      newVal, _
                      0)

      End Set
    End Property

    ''' <summary>
    ''' Positional variant of BDMerkEl, working on column BDMERKIDBER of the row at position idx.
    ''' </summary>
    Public Property BDMerkEl(ByVal idx As Integer) As MELRIDOR20Lib_enumValue1
      Get
        Dim val As String = GetTableValue("AKTE_BV_BDMERKIDBER", _
                                          idx, _
                                          "BDMERKIDBER")
        If Not String.IsNullOrEmpty(val) Then
          If val.Trim() = "0" Then
            Return MELRIDOR20Lib_enumValue1.ijUnChecked
          ElseIf val.Trim() = "2" Then
            Return MELRIDOR20Lib_enumValue1.ijUndefined
          Else
            Return MELRIDOR20Lib_enumValue1.ijChecked
          End If
        Else
          Return MELRIDOR20Lib_enumValue1.ijUnChecked
        End If
      End Get

      Set(ByVal value As MELRIDOR20Lib_enumValue1)

        Dim newVal As String = Nothing

        Select Case value
          Case MELRIDOR20Lib_enumValue1.ijChecked
            newVal = "-1"
          Case MELRIDOR20Lib_enumValue1.ijUnChecked
            newVal = "0"
          Case MELRIDOR20Lib_enumValue1.ijUndefined
            newVal = "2"
        End Select

        SetTableValue("AKTE_BV_BDMERKIDBER", _
                      idx, _
                      "BDMERKIDBER", _
                      newVal)

      End Set
    End Property

    ''' <summary>
    ''' Same 1-based, case-insensitive search with an occurrence count as IdxBMerkId, applied to
    ''' AKTE_BV_BDMERKIDBER. A result of 0 means no match.
    ''' </summary>
    Public ReadOnly Property IdxBDMerkId(ByVal inpBDMerkId As String, Optional ByVal inpLNr As Integer = 1) As Integer

      Get
        Dim result As Integer = 0
        Dim re As ObroFen.Data.ModelRelation = _mr.Table.Relations("AKTE_BV_BDMERKIDBER")
        Dim index As ObroFen.Data.Indices.Index = _mr.Container.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {re.ChildColumn})
        Dim j As Integer
        If (index IsNot Nothing) Then
          Dim rc As ObroFen.Data.Collections.ModelRowCollection = index.Rows(_mr(re.ParentColumn))

          For idx As Integer = 0 To rc.Count - 1
            Dim r As ObroFen.Data.ModelRow = rc(idx)
            If (String.Equals(r("IDDB"), inpBDMerkId, StringComparison.OrdinalIgnoreCase)) Then
              j += 1
              If (j = inpLNr) Then
                result = idx + 1
                Exit For
              End If
            End If
          Next
        End If
        Return result

      End Get
    End Property

    ''' <summary>
    ''' Date stored in column BDMERKDTIDBER of the row with this id, converted with BerDateConverter
    ''' in both directions.
    ''' </summary>
    Public Property BDMerkDt(ByVal id As String) As DateTime
      Get
        Dim s As String = GetTableValue4Id("AKTE_BV_BDMERKIDBER", _
                                           id, _
                                           "BDMERKDTIDBER", _
                                           1)
        Return BerDateConverter.ConvertFrom(s)
      End Get
      Set(ByVal value As DateTime)
        Dim s As String = BerDateConverter.ConvertTo(value)
        SetTableValue("AKTE_BV_BDMERKIDBER", _
                      id, _
                      "BDMERKDTIDBER", _
                      s, _
                      0)
      End Set
    End Property

    Public Property BDMerkDt(ByVal idx As Integer) As DateTime
      Get
        Dim s As String = GetTableValue("AKTE_BV_BDMERKIDBER", _
                                        idx, _
                                        "BDMERKDTIDBER")
        Return BerDateConverter.ConvertFrom(s)
      End Get
      Set(ByVal value As DateTime)
        Dim s As String = BerDateConverter.ConvertTo(value)
        SetTableValue("AKTE_BV_BDMERKIDBER", _
                      idx, _
                      "BDMERKDTIDBER", _
                      s)
      End Set
    End Property

    ''' <summary>
    ''' Text column BDMERKPERSIDBER of the row with this id. There is a positional variant below.
    ''' </summary>
    Public Property BDMerkPers(ByVal id As String) As String
      Get
        Return GetTableValue4Id("AKTE_BV_BDMERKIDBER", _
                                id, _
                                "BDMERKPERSIDBER", _
                                1)
      End Get
      Set(ByVal Value As String)
        SetTableValue("AKTE_BV_BDMERKIDBER", _
                      id, _
                      "BDMERKPERSIDBER", _
                      Value, _
                      0)
      End Set
    End Property

    Public Property BDMerkPers(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_BV_BDMERKIDBER", _
                             idx, _
                             "BDMERKPERSIDBER")
      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_BV_BDMERKIDBER", _
                      idx, _
                      "BDMERKPERSIDBER", _
                      value)
      End Set
    End Property

    ''' <summary>
    ''' Same duplicate check as BMerkIdHasDuplicates, over AKTE_BV_BDMERKIDBER. Blank ids are
    ''' ignored and ids are compared case-sensitively.
    ''' </summary>
    Public Function BDMerkIdHasDuplicates() As Boolean
      ' Baue einen Hash aller gültigen Elemente auf
      Dim idHash As New Hashtable
      Dim re As ObroFen.Data.ModelRelation = _mr.Table.Relations("AKTE_BV_BDMERKIDBER")
      Dim index As ObroFen.Data.Indices.Index = _mr.Container.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {re.ChildColumn})
      If (index IsNot Nothing) Then
        For Each r As ObroFen.Data.ModelRow In index.Rows(_mr(re.ParentColumn))
          Dim id As String = r("IDDB")
          If (Not String.IsNullOrEmpty(id)) Then
            If Not idHash.ContainsKey(id) Then
              idHash.Add(id, Nothing)
            Else
              Return True
            End If
          End If
        Next
      End If
      Return False
    End Function

    ''' <summary>
    ''' Row count for AKTE_BV_BDMERKIDBER, or -1 without an index.
    ''' </summary>
    Public ReadOnly Property BDMerkAnz() As Integer
      Get
        Return GetSubTableRowCount(_mr, "AKTE_BV_BDMERKIDBER")
      End Get
    End Property

    'Anmeldetag-Merkmal
    Public Property CMerkId(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_BV_CMERKIDBER", _
                             idx, _
                             "IDDB")
      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_BV_CMERKIDBER", _
                      idx, _
                      "IDDB", _
                      value)
      End Set
    End Property

    ''' <summary>
    ''' CMERKIDBER is returned as plain text, not decoded into a tri-state value as in the B and BD
    ''' lists.
    ''' </summary>
    Public Property CMerkEl(ByVal id As String) As String
      Get
        Return GetTableValue4Id("AKTE_BV_CMERKIDBER", _
                                id, _
                                "CMERKIDBER", _
                                1)
      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_BV_CMERKIDBER", _
                      id, _
                      "CMERKIDBER", _
                      value, _
                      0)
      End Set
    End Property

    Public Property CMerkEl(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_BV_CMERKIDBER", _
                             idx, _
                             "CMERKIDBER")
      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_BV_CMERKIDBER", _
                      idx, _
                      "CMERKIDBER", _
                      value)
      End Set
    End Property

    Public Property CMerkDt(ByVal id As String) As DateTime
      Get
        Dim s As String = GetTableValue4Id("AKTE_BV_CMERKIDBER", _
                                           id, _
                                           "CMERKDTIDBER", _
                                           1)
        Return BerDateConverter.ConvertFrom(s)
      End Get
      Set(ByVal value As DateTime)
        Dim s As String = BerDateConverter.ConvertTo(value)
        SetTableValue("AKTE_BV_CMERKIDBER", _
                      id, _
                      "CMERKDTIDBER", _
                      s, _
                      0)
      End Set
    End Property

    Public Property CMerkDt(ByVal idx As Integer) As DateTime
      Get
        Dim s As String = GetTableValue("AKTE_BV_CMERKIDBER", _
                                        idx, _
                                        "CMERKDTIDBER")
        Return BerDateConverter.ConvertFrom(s)
      End Get
      Set(ByVal value As DateTime)
        Dim s As String = BerDateConverter.ConvertTo(value)
        SetTableValue("AKTE_BV_CMERKIDBER", _
                      idx, _
                      "CMERKDTIDBER", _
                      s)
      End Set
    End Property
    ''' <summary>
    ''' Returns the 1-based position of the first row whose IDDB matches, ignoring case, or 0 if
    ''' none does. There is no occurrence parameter, so a repeated id always resolves to its first
    ''' row.
    ''' </summary>
    Public ReadOnly Property IdxCMerkId(ByVal inpCMerkId As String) As Integer
      Get
        Dim result As Integer = 0
        Dim re As ObroFen.Data.ModelRelation = _mr.Table.Relations("AKTE_BV_CMERKIDBER")
        Dim index As ObroFen.Data.Indices.Index = _mr.Container.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {re.ChildColumn})

        If (index IsNot Nothing) Then
          Dim rc As ObroFen.Data.Collections.ModelRowCollection = index.Rows(_mr(re.ParentColumn))
          For idx As Integer = 0 To rc.Count - 1
            Dim r As ObroFen.Data.ModelRow = rc(idx)
            If (String.Equals(r("IDDB"), inpCMerkId, StringComparison.OrdinalIgnoreCase)) Then
              result = idx + 1
              Exit For
            End If
          Next
        End If
        Return result
      End Get
    End Property
    Public ReadOnly Property CMerkAnz() As Integer
      Get
        Return GetSubTableRowCount(_mr, "AKTE_BV_CMERKIDBER")
      End Get
    End Property

    ''' <summary>
    ''' IDDB of the row at position idx in AKTE_VARFLDIDBER. The id-based VarFldEl overload finds
    ''' its row through this value.
    ''' </summary>
    Public Property VarFldId(ByVal idx As Integer) As String

      Get
        Return GetTableValue("AKTE_VARFLDIDBER", _
                             idx, _
                             "IDDB")
      End Get
      Set(ByVal Value As String)
        SetTableValue("AKTE_VARFLDIDBER", _
                      idx, _
                      "IDDB", _
                      Value)
      End Set
    End Property

    Public Property VarFldEl(ByVal id As String) As String
      Get
        Return GetTableValue4Id("AKTE_VARFLDIDBER", _
                                id, _
                                "VALUEDB", _
                                1)
      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_VARFLDIDBER", _
                      id, _
                      "VALUEDB", _
                      value, _
                      0)
      End Set
    End Property

    Public Property VarFldEl(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_VARFLDIDBER", _
                             idx, _
                             "VALUEDB")
      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_VARFLDIDBER", _
                      idx, _
                      "VALUEDB", _
                      value)
      End Set
    End Property

    ''' <summary>
    ''' Same search as IdxBMerkId: 1-based, case-insensitive, 0 when not found. In addition, outVork
    ''' reports how many matching rows the loop passed.
    ''' </summary>
    Public Function IdxVarFldId(ByVal inpVarFldId As String, Optional ByVal inpLNr As Integer = 1, Optional ByRef outVork As Integer = 0) As Integer
      Dim result As Integer = 0
      Dim re As ObroFen.Data.ModelRelation = _mr.Table.Relations("AKTE_VARFLDIDBER")
      Dim index As ObroFen.Data.Indices.Index = _mr.Container.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {re.ChildColumn})
      Dim j As Integer
      If (index IsNot Nothing) Then
        Dim rc As ObroFen.Data.Collections.ModelRowCollection = index.Rows(_mr(re.ParentColumn))
        For idx As Integer = 0 To rc.Count - 1
          Dim r As ObroFen.Data.ModelRow = rc(idx)
          If (String.Equals(r("IDDB"), inpVarFldId, StringComparison.OrdinalIgnoreCase)) Then
            j += 1
            If (j = inpLNr) Then
              result = idx + 1
              Exit For
            End If
          End If
        Next
      End If
      ' When a row is found, outVork equals inpLNr. Otherwise it is the total number of matches.
      ' For ids "A", "B", "A", looking up "A" with inpLNr 3 returns 0 with outVork 2.
      outVork = j
      Return result
    End Function

    ''' <summary>
    ''' Row count for AKTE_VARFLDIDBER, or -1 without an index.
    ''' </summary>
    Public ReadOnly Property VarFldAnz() As Integer
      Get
        Return GetSubTableRowCount(_mr, "AKTE_VARFLDIDBER")
      End Get
    End Property

    Public Property MengeId(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_MENGEIDBER", _
                             idx, _
                             "IDDB")
      End Get
      Set(ByVal Value As String)
        SetTableValue("AKTE_MENGEIDBER", _
                      idx, _
                      "IDDB", _
                      Value)
      End Set
    End Property

    ''' <summary>
    ''' VALUEDB is read as Int32 through an implicit conversion of what GetTableValue4Id returns.
    ''' The setter hands the integer to SetTableValue unchanged.
    ''' </summary>
    Public Property MengeEl(ByVal id As String) As Int32
      Get
        Return GetTableValue4Id("AKTE_MENGEIDBER", _
                                id, _
                                "VALUEDB", _
                                1)
      End Get
      Set(ByVal value As Int32)
        SetTableValue("AKTE_MENGEIDBER", _
                      id, _
                      "VALUEDB", _
                      value, _
                      0)
      End Set
    End Property

    Public Property MengeEl(ByVal idx As Integer) As Int32
      Get
        Return GetTableValue("AKTE_MENGEIDBER", _
                             idx, _
                             "VALUEDB")
      End Get
      Set(ByVal value As Int32)
        SetTableValue("AKTE_MENGEIDBER", _
                      idx, _
                      "VALUEDB", _
                      value)
      End Set
    End Property
    ''' <summary>
    ''' Returns the 1-based position of the first row whose IDDB matches, ignoring case, and 0 when
    ''' none does.
    ''' </summary>
    Public ReadOnly Property IdxMengeId(ByVal inpMengeId As String) As Integer
      Get
        Dim result As Integer = 0
        Dim re As ObroFen.Data.ModelRelation = _mr.Table.Relations("AKTE_MENGEIDBER")
        Dim index As ObroFen.Data.Indices.Index = _mr.Container.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {re.ChildColumn})
        If (index IsNot Nothing) Then
          Dim rc As ObroFen.Data.Collections.ModelRowCollection = index.Rows(_mr(re.ParentColumn))
          For idx As Integer = 0 To rc.Count - 1
            Dim r As ObroFen.Data.ModelRow = rc(idx)
            If (String.Equals(r("IDDB"), inpMengeId, StringComparison.OrdinalIgnoreCase)) Then
              result = idx + 1
              Exit For
            End If
          Next
        End If
        Return result
      End Get
    End Property

    Public ReadOnly Property MengeAnz() As Integer
      Get
        Return GetSubTableRowCount(_mr, "AKTE_MENGEIDBER")
      End Get
    End Property

    Public Property BetragId(ByVal idx As Integer) As String

      Get
        Return GetTableValue("AKTE_BV_BETRAGIDBER", _
                             idx, _
                             "IDDB")
      End Get
      Set(ByVal Value As String)
        SetTableValue("AKTE_BV_BETRAGIDBER", _
                      idx, _
                      "IDDB", _
                      Value)
      End Set
    End Property
    ''' <summary>
    ''' Returns the 1-based position of the inpLNr-th row whose IDDB matches, ignoring case, in
    ''' AKTE_BV_BETRAGIDBER. It returns 0 when there are fewer matches than inpLNr.
    ''' </summary>
    Public ReadOnly Property IdxBetragId(ByVal inpBetragId As String, Optional ByVal inpLNr As Integer = 1) As Integer
      Get
        Dim result As Integer = 0
        Dim re As ObroFen.Data.ModelRelation = _mr.Table.Relations("AKTE_BV_BETRAGIDBER")
        Dim index As ObroFen.Data.Indices.Index = _mr.Container.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {re.ChildColumn})
        Dim j As Integer
        If (index IsNot Nothing) Then
          Dim rc As ObroFen.Data.Collections.ModelRowCollection = index.Rows(_mr(re.ParentColumn))
          For idx As Integer = 0 To rc.Count - 1
            Dim r As ObroFen.Data.ModelRow = rc(idx)
            If (String.Equals(r("IDDB"), inpBetragId, StringComparison.OrdinalIgnoreCase)) Then
              j += 1
              If (j = inpLNr) Then
                result = idx + 1
                Exit For
              End If
            End If
          Next
        End If
        Return result
      End Get
    End Property
    ''' <summary>
    ''' The amount is held in column BETRAGIDBER, not VALUEDB, and is converted implicitly to Int32.
    ''' </summary>
    Public Property BetragEl(ByVal id As String) As Int32
      Get
        Return GetTableValue4Id("AKTE_BV_BETRAGIDBER", _
                                id, _
                                "BETRAGIDBER", 1)
      End Get
      Set(ByVal value As Int32)
        SetTableValue("AKTE_BV_BETRAGIDBER", _
                      id, _
                      "BETRAGIDBER", _
                      value, _
                      0)
      End Set
    End Property

    Public Property BetragEl(ByVal idx As Integer) As Int32
      Get
        Return GetTableValue("AKTE_BV_BETRAGIDBER", _
                             idx, _
                             "BETRAGIDBER")
      End Get
      Set(ByVal value As Int32)
        SetTableValue("AKTE_BV_BETRAGIDBER", _
                      idx, _
                      "BETRAGIDBER", _
                      value)
      End Set
    End Property

    ''' <summary>
    ''' Column BETRAGWSLIDBER of the row with this id.
    ''' </summary>
    Public Property BetragWSl(ByVal id As String) As Int32
      Get
        Return GetTableValue4Id("AKTE_BV_BETRAGIDBER", _
                                id, _
                                "BETRAGWSLIDBER", _
                                1)
      End Get
      Set(ByVal value As Int32)
        SetTableValue("AKTE_BV_BETRAGIDBER", _
                      id, _
                      "BETRAGWSLIDBER", _
                      value, _
                      0)
      End Set
    End Property

    Public Property BetragWSl(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_BV_BETRAGIDBER", _
                             idx, _
                             "BETRAGWSLIDBER")
      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_BV_BETRAGIDBER", _
                      idx, _
                      "BETRAGWSLIDBER", _
                      value)
      End Set
    End Property

    ''' <summary>
    ''' Date in column BETRAGDATIDBER, stored as a string through BerDateConverter.
    ''' </summary>
    Public Property BetragDat(ByVal id As String) As DateTime
      Get
        Dim s As String = GetTableValue4Id("AKTE_BV_BETRAGIDBER", _
                                           id, _
                                           "BETRAGDATIDBER", _
                                           1)
        Return BerDateConverter.ConvertFrom(s)
      End Get
      Set(ByVal value As DateTime)
        Dim s As String = BerDateConverter.ConvertTo(value)
        SetTableValue("AKTE_BV_BETRAGIDBER", _
                      id, _
                      "BETRAGDATIDBER", _
                      s, _
                      0)
      End Set
    End Property

    Public Property BetragDat(ByVal idx As Integer) As DateTime
      Get
        Dim s As String = GetTableValue("AKTE_BV_BETRAGIDBER", _
                                        idx, _
                                        "BETRAGDATIDBER")
        Return BerDateConverter.ConvertFrom(s)
      End Get
      Set(ByVal value As DateTime)
        Dim s As String = BerDateConverter.ConvertTo(value)
        SetTableValue("AKTE_BV_BETRAGIDBER", _
                      idx, _
                      "BETRAGDATIDBER", _
                      s)
      End Set
    End Property

    ''' <summary>
    ''' Row count for AKTE_BV_BETRAGIDBER, or -1 without an index.
    ''' </summary>
    Public ReadOnly Property BetragAnz() As Integer
      Get
        Return GetSubTableRowCount(_mr, "AKTE_BV_BETRAGIDBER")
      End Get
    End Property

    ''' <summary>
    ''' IDDB of the row at position idx in AKTE_VIELZWIDBER. The id-based VielZwEl overload finds
    ''' its row through this value.
    ''' </summary>
    Public Property VielZwId(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_VIELZWIDBER", _
                             idx, _
                             "IDDB")
      End Get
      Set(ByVal Value As String)
        SetTableValue("AKTE_VIELZWIDBER", _
                      idx, _
                      "IDDB", _
                      Value)
      End Set
    End Property

    Public Property VielZwEl(ByVal id As String) As String
      Get
        Return GetTableValue4Id("AKTE_VIELZWIDBER", _
                                id, _
                                "VALUEDB", _
                                1)
      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_VIELZWIDBER", _
                      id, _
                      "VALUEDB", _
                      value, _
                      0)
      End Set
    End Property

    Public Property VielZwEl(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_VIELZWIDBER", _
                             idx, _
                             "VALUEDB")
      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_VIELZWIDBER", _
                      idx, _
                      "VALUEDB", _
                      value)
      End Set
    End Property

    ''' <summary>
    ''' The Prio* properties read columns of the same row chosen by idx in AKTE_BV_PRIOAZBER, so one
    ''' position describes one entry across all of them. PrioAnz gives the number of entries.
    ''' </summary>
    Public Property PrioAz(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_BV_PRIOAZBER", _
                             idx, _
                             "PRIOAZBER")
      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_BV_PRIOAZBER", _
                      idx, _
                      "PRIOAZBER", _
                      value)
      End Set
    End Property

    Public Property PrioUZ(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_BV_PRIOAZBER", _
                             idx, _
                             "PRIOUZBER")
      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_BV_PRIOAZBER", _
                      idx, _
                      "PRIOUZBER", _
                      value)
      End Set
    End Property

    ''' <summary>
    ''' Date column PRIODTBER, converted with BerDateConverter in both directions.
    ''' </summary>
    Public Property PrioDt(ByVal idx As Integer) As DateTime
      Get
        Dim s As String = GetTableValue("AKTE_BV_PRIOAZBER", _
                                        idx, _
                                        "PRIODTBER")
        Return BerDateConverter.ConvertFrom(s)
      End Get
      Set(ByVal value As DateTime)
        Dim s As String = BerDateConverter.ConvertTo(value)
        SetTableValue("AKTE_BV_PRIOAZBER", _
                      idx, _
                      "PRIODTBER", _
                      s)
      End Set
    End Property

    Public Property PrioLd(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_BV_PRIOAZBER", _
                             idx, _
                             "PRIOLDBER")
      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_BV_PRIOAZBER", _
                      idx, _
                      "PRIOLDBER", _
                      value)
      End Set
    End Property

    ''' <summary>
    ''' Column PRIOTEILBER, decoded as a tri-state value: "0" is ijUnChecked, "2" is ijUndefined,
    ''' empty is ijUnChecked, and anything else is ijChecked. The setter writes "-1", "0" or "2".
    ''' </summary>
    Public Property PrioTeil(ByVal idx As Integer) As MELRIDOR20Lib_enumValue1
      Get
        Dim val As String = GetTableValue("AKTE_BV_PRIOAZBER", _
                                          idx, _
                                          "PRIOTEILBER")

        If Not String.IsNullOrEmpty(val) Then
          If val.Trim() = "0" Then
            Return MELRIDOR20Lib_enumValue1.ijUnChecked
          ElseIf val.Trim() = "2" Then
            Return MELRIDOR20Lib_enumValue1.ijUndefined
          Else
            Return MELRIDOR20Lib_enumValue1.ijChecked
          End If
        Else
          Return MELRIDOR20Lib_enumValue1.ijUnChecked
        End If

      End Get
      Set(ByVal value As MELRIDOR20Lib_enumValue1)

        Dim newVal As String = Nothing

        Select Case value
          Case MELRIDOR20Lib_enumValue1.ijChecked
            newVal = "-1"
          Case MELRIDOR20Lib_enumValue1.ijUnChecked
            newVal = "0"
          Case MELRIDOR20Lib_enumValue1.ijUndefined
            newVal = "2"
        End Select

        SetTableValue("AKTE_BV_PRIOAZBER", _
                      idx, _
                      "PRIOTEILBER", _
                      newVal)
      End Set
    End Property


    ''' <summary>
    ''' Column PRIOBLGVRHBER, using the same tri-state encoding as PrioTeil.
    ''' </summary>
    Public Property PrioBlgVrh(ByVal idx As Integer) As MELRIDOR20Lib_enumValue1
      Get
        Dim val As String = GetTableValue("AKTE_BV_PRIOAZBER", _
                                          idx, _
                                          "PRIOBLGVRHBER")
        If Not String.IsNullOrEmpty(val) Then
          If val.Trim() = "0" Then
            Return MELRIDOR20Lib_enumValue1.ijUnChecked
          ElseIf val.Trim() = "2" Then
            Return MELRIDOR20Lib_enumValue1.ijUndefined
          Else
            Return MELRIDOR20Lib_enumValue1.ijChecked
          End If
        Else
          Return MELRIDOR20Lib_enumValue1.ijUnChecked
        End If
      End Get
      Set(ByVal value As MELRIDOR20Lib_enumValue1)

        Dim newVal As String = Nothing

        Select Case value
          Case MELRIDOR20Lib_enumValue1.ijChecked
            newVal = "-1"
          Case MELRIDOR20Lib_enumValue1.ijUnChecked
            newVal = "0"
          Case MELRIDOR20Lib_enumValue1.ijUndefined
            newVal = "2"
        End Select

        SetTableValue("AKTE_BV_PRIOAZBER", _
                      idx, _
                      "PRIOBLGVRHBER", _
                      newVal)
      End Set
    End Property

    ''' <summary>
    ''' Row count for AKTE_BV_PRIOAZBER, or -1 without an index.
    ''' </summary>
    Public ReadOnly Property PrioAnz() As Integer
      Get
        Return GetSubTableRowCount(_mr, "AKTE_BV_PRIOAZBER")
      End Get
    End Property

    ''' <summary>
    ''' The Senio* properties read columns of the same row chosen by idx in AKTE_BV_SENIOAZBER.
    ''' Text, date and tri-state columns are handled with the same patterns as the Prio* group.
    ''' </summary>
    Public Property SenioAz(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_BV_SENIOAZBER", _
                             idx, _
                             "SENIOAZBER")
      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_BV_SENIOAZBER", _
                      idx, _
                      "SENIOAZBER", _
                      value)
      End Set
    End Property

    Public Property SenioAnmAZ(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_BV_SENIOAZBER", _
                             idx, _
                             "SENIOANMAZBER")
      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_BV_SENIOAZBER", _
                      idx, _
                      "SENIOANMAZBER", _
                      value)
      End Set
    End Property

    ''' <summary>
    ''' Date column SENIODTBER, converted with BerDateConverter. SenioAnmDt and SenioPriDt below do
    ''' the same for their columns.
    ''' </summary>
    Public Property SenioDt(ByVal idx As Integer) As DateTime
      Get
        Dim s As String = GetTableValue("AKTE_BV_SENIOAZBER", _
                                        idx, _
                                        "SENIODTBER")
        Return BerDateConverter.ConvertFrom(s)
      End Get
      Set(ByVal value As DateTime)
        Dim s As String = BerDateConverter.ConvertTo(value)
        SetTableValue("AKTE_BV_SENIOAZBER", _
                      idx, _
                      "SENIODTBER", _
                      s)
      End Set
    End Property

    Public Property SenioAnmDt(ByVal idx As Integer) As DateTime
      Get
        Dim s As String = GetTableValue("AKTE_BV_SENIOAZBER", _
                                        idx, _
                                        "SENIOANMDTBER")
        Return BerDateConverter.ConvertFrom(s)
      End Get
      Set(ByVal value As DateTime)
        Dim s As String = BerDateConverter.ConvertTo(value)
        SetTableValue("AKTE_BV_SENIOAZBER", _
                      idx, _
                      "SENIOANMDTBER", _
                      s)
      End Set
    End Property

    Public Property SenioPriDt(ByVal idx As Integer) As DateTime
      Get
        Dim s As String = GetTableValue("AKTE_BV_SENIOAZBER", _
                                        idx, _
                                        "SENIOPRIDTBER")
        Return BerDateConverter.ConvertFrom(s)
      End Get
      Set(ByVal value As DateTime)
        Dim s As String = BerDateConverter.ConvertTo(value)
        SetTableValue("AKTE_BV_SENIOAZBER", _
                      idx, _
                      "SENIOPRIDTBER", _
                      s)
      End Set
    End Property

    Public Property SenioLd(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_BV_SENIOAZBER", _
                             idx, _
                             "SENIOLDBER")
      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_BV_SENIOAZBER", _
                      idx, _
                      "SENIOLDBER", _
                      value)
      End Set
    End Property

    Public Property SenioSt(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_BV_SENIOAZBER", _
                             idx, _
                             "SENIOSTBER")
      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_BV_SENIOAZBER", _
                      idx, _
                      "SENIOSTBER", _
                      value)
      End Set
    End Property

    ''' <summary>
    ''' Column SENIOTEILBER, using the "-1", "0" and "2" tri-state encoding.
    ''' </summary>
    Public Property SenioTeil(ByVal idx As Integer) As MELRIDOR20Lib_enumValue1
      Get
        Dim val As String = GetTableValue("AKTE_BV_SENIOAZBER", _
                                          idx, _
                                          "SENIOTEILBER")

        If Not String.IsNullOrEmpty(val) Then
          If val.Trim() = "0" Then
            Return MELRIDOR20Lib_enumValue1.ijUnChecked
          ElseIf val.Trim() = "2" Then
            Return MELRIDOR20Lib_enumValue1.ijUndefined
          Else
            Return MELRIDOR20Lib_enumValue1.ijChecked
          End If
        Else
          Return MELRIDOR20Lib_enumValue1.ijUnChecked
        End If

      End Get
      Set(ByVal value As MELRIDOR20Lib_enumValue1)

        Dim newVal As String = Nothing

        Select Case value
          Case MELRIDOR20Lib_enumValue1.ijChecked
            newVal = "-1"
          Case MELRIDOR20Lib_enumValue1.ijUnChecked
            newVal = "0"
          Case MELRIDOR20Lib_enumValue1.ijUndefined
            newVal = "2"
        End Select

        SetTableValue("AKTE_BV_SENIOAZBER", _
                      idx, _
                      "SENIOTEILBER", _
                      newVal)

      End Set
    End Property


    ''' <summary>
    ''' Column SENIOAUSWOBER, using the same tri-state encoding as SenioTeil.
    ''' </summary>
    Public Property SenioAusWO(ByVal idx As Integer) As MELRIDOR20Lib_enumValue1
      Get
        Dim val As String = GetTableValue("AKTE_BV_SENIOAZBER", _
                                          idx, _
                                          "SENIOAUSWOBER")
        If Not String.IsNullOrEmpty(val) Then
          If val.Trim() = "0" Then
            Return MELRIDOR20Lib_enumValue1.ijUnChecked
          ElseIf val.Trim() = "2" Then
            Return MELRIDOR20Lib_enumValue1.ijUndefined
          Else
            Return MELRIDOR20Lib_enumValue1.ijChecked
          End If
        Else
          Return MELRIDOR20Lib_enumValue1.ijUnChecked
        End If
      End Get
      Set(ByVal value As MELRIDOR20Lib_enumValue1)

        Dim newVal As String = Nothing

        Select Case value
          Case MELRIDOR20Lib_enumValue1.ijChecked
            newVal = "-1"
          Case MELRIDOR20Lib_enumValue1.ijUnChecked
            newVal = "0"
          Case MELRIDOR20Lib_enumValue1.ijUndefined
            newVal = "2"
        End Select

        SetTableValue("AKTE_BV_SENIOAZBER", _
                      idx, _
                      "SENIOAUSWOBER", _
                      newVal)
      End Set
    End Property

    ''' <summary>
    ''' IDDB of the row at position idx in AKTE_BV_AMTAZIDBER. The id-based AmtAZEl and AmtAZDt find
    ''' their rows through this value.
    ''' </summary>
    Public Property AmtAZId(ByVal idx As Integer) As String
      Get

        Return GetTableValue("AKTE_BV_AMTAZIDBER", _
                             idx, _
                             "IDDB")

      End Get
      Set(ByVal value As String)
        SetTableValue("AKTE_BV_AMTAZIDBER", _
                      idx, _
                      "IDDB", value)

      End Set
    End Property

    ''' <summary>
    ''' Returns True when two rows in AKTE_BV_AMTAZIDBER share a non-empty IDDB, compared
    ''' case-sensitively. Otherwise, and when there is no index, it returns False.
    ''' </summary>
    Public Function AmtAzIdIsBusy() As Boolean
      ' Baue einen Hash aller gültigen Elemente auf
      Dim idHash As New Hashtable
      Dim re As ObroFen.Data.ModelRelation = _mr.Table.Relations("AKTE_BV_AMTAZIDBER")
      Dim index As ObroFen.Data.Indices.Index = _mr.Container.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {re.ChildColumn})

      If (index IsNot Nothing) Then
        For Each r As ObroFen.Data.ModelRow In index.Rows(_mr(re.ParentColumn))
          Dim id As String = r("IDDB")
          If (Not String.IsNullOrEmpty(id)) Then
            If Not idHash.ContainsKey(id) Then
              idHash.Add(id, Nothing)
            Else
              Return True
            End If
          End If
        Next
      End If
      Return False
    End Function

    ''' <summary>
    ''' Column AMTAZIDBER of the row with this id, read as text.
    ''' </summary>
    Public Property AmtAZEl(ByVal id As String) As String
      Get

        Return GetTableValue4Id("AKTE_BV_AMTAZIDBER", _
                                id, _
                                "AMTAZIDBER", _
                                1)

      End Get
      Set(ByVal value As String)

        SetTableValue("AKTE_BV_AMTAZIDBER", _
                      id, _
                      "AMTAZIDBER", _
                      value, _
                      0)

      End Set
    End Property

    Public Property AmtAZEl(ByVal idx As Integer) As String
      Get

        Return GetTableValue("AKTE_BV_AMTAZIDBER", _
                             idx, _
                             "AMTAZIDBER")

      End Get
      Set(ByVal value As String)

        SetTableValue("AKTE_BV_AMTAZIDBER", _
                      idx, _
                      "AMTAZIDBER", _
                      value)

      End Set
    End Property

    Public Property AmtAZDt(ByVal id As String) As DateTime
      Get
        Dim s As String = GetTableValue4Id("AKTE_BV_AMTAZIDBER", _
                                           id, _
                                           "AMTAZDTIDBER", _
                                           1)
        Return BerDateConverter.ConvertFrom(s)
      End Get
      Set(ByVal value As DateTime)
        Dim s As String = BerDateConverter.ConvertTo(value)
        SetTableValue("AKTE_BV_AMTAZIDBER", _
                      id, _
                      "AMTAZDTIDBER", _
                      s, _
                      0)
      End Set
    End Property

    ''' <summary>
    ''' Date column AMTAZDTIDBER of the row at position idx, converted with BerDateConverter.
    ''' </summary>
    Public Property AmtAZDt(ByVal idx As Integer) As DateTime
      Get
        Dim s As String = GetTableValue("AKTE_BV_AMTAZIDBER", _
                                        idx, _
                                        "AMTAZDTIDBER")
        Return BerDateConverter.ConvertFrom(s)
      End Get
      Set(ByVal value As DateTime)
        Dim s As String = BerDateConverter.ConvertTo(value)

        SetTableValue("AKTE_BV_AMTAZIDBER", _
                      idx, _
                      "AMTAZDTIDBER", _
                      s)
      End Set
    End Property

    ''' <summary>
    ''' Always asks GetIdxForId for occurrence 1, so if an id repeats, the first row with that id is
    ''' the one used.
    ''' </summary>
    Public ReadOnly Property IdxAmtAZId(ByVal id As String) As Integer
      Get
        Return GetIdxForId("AKTE_BV_AMTAZIDBER", _
                           id, _
                           1)
      End Get
    End Property

    ''' <summary>
    ''' Meistens nur "1", wenn Amtsaktenzeichen angegeben.
    ''' </summary>
    Public ReadOnly Property AmtAZAnz() As Integer
      Get
        Return GetSubTableRowCount(_mr, "AKTE_BV_AMTAZIDBER")
      End Get
    End Property


    ''' <summary>
    ''' The getter reads without creating rows, so idx must be below VerweiAnz. Otherwise
    ''' AKTEST03Row returns Nothing and reading VERWEIID fails.
    ''' </summary>
    Public Property VerweiId(ByVal idx As Integer) As String
      Get
        Return AKTEST03Row(idx, False).VERWEIID
      End Get
      Set(ByVal value As String)
        ' The setter asks for missing rows to be created, so writing beyond the end adds reference
        ' rows up to idx.
        AKTEST03Row(idx, True).VERWEIID = value
      End Set
    End Property

    ''' <summary>
    ''' The first index selects the reference row and the second selects a nested element row under
    ''' it. The field access goes through Verwei4FieldName.
    ''' </summary>
    Public Property VerweiEl(ByVal idxST03 As Integer, ByVal idxST03ST01 As Integer) As String

      Get
        Return Verwei4FieldName(idxST03, idxST03ST01, "VERWEI")
      End Get
      Set(ByVal value As String)
        Verwei4FieldName(idxST03, idxST03ST01, "VERWEI") = value
      End Set

    End Property

    Public Property VerweiBem(ByVal idxST03 As Integer, ByVal idxST03ST01 As Integer) As String
      Get
        Return Verwei4FieldName(idxST03, idxST03ST01, "BEM")
      End Get
      Set(ByVal value As String)
        Verwei4FieldName(idxST03, idxST03ST01, "BEM") = value
      End Set
    End Property

    Public Property VerweiIPC(ByVal idxST03 As Integer, ByVal idxST03ST01 As Integer) As String
      Get
        Return Verwei4FieldName(idxST03, idxST03ST01, "IPC")
      End Get
      Set(ByVal value As String)
        Verwei4FieldName(idxST03, idxST03ST01, "IPC") = value
      End Set
    End Property

    ''' <summary>
    ''' Reads or writes one column of a nested element row. The getter returns Nothing when the row
    ''' is missing. The setter creates missing rows at both levels before writing.
    ''' </summary>
    Private Property Verwei4FieldName(ByVal idxST03 As Integer, ByVal idxST03ST01 As Integer, ByVal fieldName As String) As String
      Get
        Dim r As ObroFen.Data.ModelRow = AKTEST03ST01Row(idxST03, idxST03ST01, False)
        If (r IsNot Nothing) Then
          Return r(fieldName)
        End If
        Return Nothing
      End Get
      Set(ByVal Value As String)
        Dim r As ObroFen.Data.ModelRow = AKTEST03ST01Row(idxST03, idxST03ST01, True)
        If (r IsNot Nothing) Then
          r(fieldName) = Value
        End If
      End Set
    End Property

    ''' <summary>
    ''' Returns the reference row at position idx. When it does not exist and fillMissingRows is
    ''' False, the result is Nothing, and it is also Nothing when no index exists.
    ''' </summary>
    Public ReadOnly Property AKTEST03Row(ByVal idx As Integer, ByVal fillMissingRows As Boolean) As PO7DataClassLibrary.P6.AKTE.AKTEST03View.AKTEST03Table.AKTEST03Row

      Get

        Dim re As ObroFen.Data.ModelRelation = _mr.Table.Relations("AKTE_AKTEST03")
        Dim index As ObroFen.Data.Indices.Index = _mr.Container.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {re.ChildColumn})

        Dim retRow As ObroFen.Data.ModelRow = Nothing

        If (index IsNot Nothing) Then
          Dim rc As ObroFen.Data.Collections.ModelRowCollection = index.Rows(_mr(re.ParentColumn))
          ' A position equal to or beyond the row count means the row does not exist yet.
          If rc.Count <= idx Then
            If (fillMissingRows) Then
              ' One row is added for each missing position up to idx. With 2 existing rows and idx
              ' 4, three rows are created and the last of them is returned.
              For m As Integer = rc.Count To idx
                retRow = re.ChildTable.NewRow()
                retRow.SetParentRow(_mr)
                retRow("IDX") = rc.Count
                re.ChildTable.AddRow(retRow)
              Next
              Return retRow
            End If
          Else
            Return rc(idx)
          End If
        End If

        Return Nothing

      End Get

    End Property

    ''' <summary>
    ''' Returns the nested element row idxST03ST01 under reference row idxST03, creating rows at
    ''' either level when fillMissingRows is True.
    ''' </summary>
    Public ReadOnly Property AKTEST03ST01Row(ByVal idxST03 As Integer, ByVal idxST03ST01 As Integer, ByVal fillMissingRows As Boolean) As PO7DataClassLibrary.P6.AKTE.AKTEST03ST01View.AKTEST03ST01Table.AKTEST03ST01Row

      Get

        ' The same flag is passed to the parent lookup, so a write can create the reference row as
        ' well as the element row.
        Dim st03Row As ObroFen.Data.ModelRow = AKTEST03Row(idxST03, fillMissingRows)

        If (st03Row IsNot Nothing) Then

          Dim re As ObroFen.Data.ModelRelation = st03Row.Table.Relations("AKTEST03_AKTEST03ST01")
          Dim index As ObroFen.Data.Indices.Index = st03Row.Container.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {re.ChildColumn})
          Dim retRow As ObroFen.Data.ModelRow = Nothing
          If (index IsNot Nothing) Then
            Dim rc As ObroFen.Data.Collections.ModelRowCollection = index.Rows(st03Row(re.ParentColumn))
            If rc.Count <= idxST03ST01 Then
              If (fillMissingRows) Then
                For m As Integer = rc.Count To idxST03ST01
                  retRow = re.ChildTable.NewRow()
                  retRow.SetParentRow(st03Row)
                  retRow("IDX") = rc.Count
                  re.ChildTable.AddRow(retRow)
                Next
              End If
            Else
              retRow = rc(idxST03ST01)
            End If
            ' When fillMissingRows is True, retRow holds the last row created. When it is False
            ' and the row is missing, retRow is still Nothing.
            Return retRow
          End If

        End If

        Return Nothing

      End Get

    End Property

    ''' <summary>
    ''' Returns the zero-based position of the first reference row whose VERWEIID matches, ignoring
    ''' case. It also returns 0 when nothing matches, so a result of 0 by itself does not show that
    ''' a match was found.
    ''' </summary>
    Public ReadOnly Property IdxVerweiId(ByVal id As String) As Integer
      Get
        Dim result As Integer = 0
        Dim re As ObroFen.Data.ModelRelation = _mr.Table.Relations("AKTE_AKTEST03")
        Dim index As ObroFen.Data.Indices.Index = _mr.Container.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {re.ChildColumn})
        Dim retRow As ObroFen.Data.ModelRow = Nothing
        If (index IsNot Nothing) Then
          Dim rc As ObroFen.Data.Collections.ModelRowCollection = index.Rows(_mr(re.ParentColumn))
          For idx As Integer = 0 To rc.Count - 1
            If String.Equals(rc(idx).Item("VERWEIID"), id, StringComparison.OrdinalIgnoreCase) Then
              result = idx
              Exit For
            End If
          Next
        End If
        Return result
      End Get
    End Property

    ''' <summary>
    ''' Count of reference rows, or -1 without an index.
    ''' </summary>
    Public ReadOnly Property VerweiAnz() As Integer
      Get
        Return GetSubTableRowCount(_mr, "AKTE_AKTEST03")
      End Get
    End Property

    ''' <summary>
    ''' Counts the element rows under one reference row without creating any. It returns 0 when the
    ''' reference row or the index is missing.
    ''' </summary>
    Public ReadOnly Property VerweiElAnz(ByVal idxST03 As Integer) As Integer
      Get
        Dim st03Row As ObroFen.Data.ModelRow = AKTEST03Row(idxST03, False)

        If (st03Row IsNot Nothing) Then

          Dim re As ObroFen.Data.ModelRelation = st03Row.Table.Relations("AKTEST03_AKTEST03ST01")
          Dim index As ObroFen.Data.Indices.Index = st03Row.Container.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {re.ChildColumn})

          If (index IsNot Nothing) Then
            Return index.Rows(st03Row(re.ParentColumn)).Count
          End If

        End If

        Return 0

      End Get
    End Property

    ''' <summary>
    ''' Packs five values into each child row. The position idx selects row idx \ 5 and column idx
    ''' Mod 5, where column 0 is "VALUE" and columns 1 to 4 are "VALUE1" to "VALUE4".
    ''' </summary>
    Public Property KlassPtEl(ByVal idx As Integer) As String
      Get

        ' For example, idx 7 maps to row 1 and column VALUE2. The getter returns Nothing when that
        ' row does not exist.
        Dim subIdx As Integer = idx \ 5

        Dim re As ObroFen.Data.ModelRelation = _mr.Table.Relations("AKTE_KLASSPATENTBER")
        Dim index As ObroFen.Data.Indices.Index = _mr.Container.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {re.ChildColumn})
        Dim retRow As ObroFen.Data.ModelRow = Nothing

        If (index IsNot Nothing) Then
          Dim rc As ObroFen.Data.Collections.ModelRowCollection = index.Rows(_mr(re.ParentColumn))
          If rc.Count > subIdx Then
            retRow = rc(subIdx)
          End If
          If (retRow IsNot Nothing) Then
            Dim valueColumnIdx As Integer = idx Mod 5
            Dim fieldName As String = "VALUE" & If(valueColumnIdx = 0, "", CStr(valueColumnIdx))
            Return retRow(fieldName)
          End If
        End If

        Return Nothing

      End Get

      Set(ByVal Value As String)

        Dim subIdx As Integer = idx \ 5

        Dim re As ObroFen.Data.ModelRelation = _mr.Table.Relations("AKTE_KLASSPATENTBER")
        Dim index As ObroFen.Data.Indices.Index = _mr.Container.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {re.ChildColumn})
        Dim retRow As ObroFen.Data.ModelRow = Nothing

        If (index IsNot Nothing) Then
          Dim rc As ObroFen.Data.Collections.ModelRowCollection = index.Rows(_mr(re.ParentColumn))
          ' Only one row is appended per call, at position rc.Count. That position equals subIdx
          ' only when rows are filled in order.
          If rc.Count <= subIdx Then
            retRow = re.ChildTable.NewRow()
            retRow.SetParentRow(_mr)
            retRow("IDX") = rc.Count
            re.ChildTable.AddRow(retRow)
          Else
            retRow = rc(subIdx)
          End If

          If (retRow IsNot Nothing) Then
            Dim valueColumnIdx As Integer = idx Mod 5
            Dim fieldName As String = "VALUE" & If(valueColumnIdx = 0, "", CStr(valueColumnIdx))
            retRow(fieldName) = Value
          End If

        End If

      End Set
    End Property

    ''' <summary>
    ''' The KlassMr* properties read columns of the same row chosen by idx in AKTE_BV_KLASSMRBER,
    ''' and KlassMrAnz gives the row count.
    ''' </summary>
    Public Property KlassMrEl(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_BV_KLASSMRBER", _
                             idx, _
                             "KLASSMRBER")
      End Get

      Set(ByVal Value As String)
        SetTableValue("AKTE_BV_KLASSMRBER", _
                      idx, _
                      "KLASSMRBER", _
                      Value)
      End Set
    End Property

    Public Property KlassMrLandEl(ByVal idx As Integer) As String
      Get
        Return GetTableValue("AKTE_BV_KLASSMRBER", _
                             idx, _
                             "IDDB")
      End Get

      Set(ByVal Value As String)
        SetTableValue("AKTE_BV_KLASSMRBER", _
                      idx, _
                      "IDDB", _
                      Value)
      End Set
    End Property

    ''' <summary>
    ''' KLASSMRANZBER is converted implicitly to Integer in both directions.
    ''' </summary>
    Public Property KlassMrAnzEl(ByVal idx As Integer) As Integer
      Get
        Return GetTableValue("AKTE_BV_KLASSMRBER", _
                             idx, _
                             "KLASSMRANZBER")
      End Get

      Set(ByVal Value As Integer)
        SetTableValue("AKTE_BV_KLASSMRBER", _
                      idx, _
                      "KLASSMRANZBER", _
                      Value)
      End Set
    End Property

    ''' <summary>
    ''' Column KLASSMRANZMANBER as a two-state flag: "1" and "-1" read as True. The setter writes
    ''' "1" for True and an empty string for False.
    ''' </summary>
    Public Property KlassMrAnzManEl(ByVal idx As Integer) As Boolean
      Get
        Dim s As String = GetTableValue("AKTE_BV_KLASSMRBER", _
                                        idx, _
                                        "KLASSMRANZMANBER")
        ' A missing value compares like an empty string in Visual Basic, so it reads as False
        ' rather than failing.
        Return (s = "1") Or (s = "-1")
      End Get
      Set(ByVal Value As Boolean)
        SetTableValue("AKTE_BV_KLASSMRBER", _
                      idx, _
                      "KLASSMRANZMANBER", _
                      If(Value, "1", ""))
      End Set
    End Property

    ''' <summary>
    ''' Column KLASSMRNATBER, using the same "1"/"-1" reading and "1"/empty writing as
    ''' KlassMrAnzManEl.
    ''' </summary>
    Public Property KlassMrNatEl(ByVal idx As Integer) As Boolean
      Get
        Dim s As String = GetTableValue("AKTE_BV_KLASSMRBER", _
                                        idx, _
                                        "KLASSMRNATBER")
        Return (s = "1") Or (s = "-1")
      End Get

      Set(ByVal Value As Boolean)
        SetTableValue("AKTE_BV_KLASSMRBER", _
                      idx, _
                      "KLASSMRNATBER", _
                      If(Value, "1", ""))
      End Set
    End Property

    Public ReadOnly Property KlassMrAnz() As Integer
      Get
        Return GetSubTableRowCount(_mr, "AKTE_BV_KLASSMRBER")
      End Get
    End Property

#End Region

#Region "Benennung"

    ''' <summary>
    ''' Row count for AKTE_BV_BENLNDBER, or -1 without an index.
    ''' </summary>
    Public ReadOnly Property BenLndAnz() As Integer
      Get
        Return GetSubTableRowCount(_mr, "AKTE_BV_BENLNDBER")
      End Get
    End Property

    ''' <summary>
    ''' Passes GetTableValue a path of relation names, each paired with a row position: row idx
    ''' under AKTE_BV_BENLNDBER, then row 0 under the nested relation. The value is read from
    ''' VALUEDB there, and BenStatBer and BenLndBer follow the same path with their own nested
    ''' relation.
    ''' </summary>
    Public Property BenAbkommBer(ByVal idx As Integer) As String
      Get
        Return GetTableValue("VALUEDB", New KeyValuePair(Of String, Integer)() {New KeyValuePair(Of String, Integer)("AKTE_BV_BENLNDBER", idx), New KeyValuePair(Of String, Integer)("BV_BENLNDBER_BENABKOMMBER", 0)})
      End Get
      Set(ByVal Value As String)
        SetTableValue("VALUEDB", Value, New KeyValuePair(Of String, Integer)() {New KeyValuePair(Of String, Integer)("AKTE_BV_BENLNDBER", idx), New KeyValuePair(Of String, Integer)("BV_BENLNDBER_BENABKOMMBER", 0)})
      End Set
    End Property

    Public Property BenStatBer(ByVal idx As Integer) As String
      Get
        Return GetTableValue("VALUEDB", New KeyValuePair(Of String, Integer)() {New KeyValuePair(Of String, Integer)("AKTE_BV_BENLNDBER", idx), New KeyValuePair(Of String, Integer)("BV_BENLNDBER_BENSTATBER", 0)})
      End Get
      Set(ByVal Value As String)
        SetTableValue("VALUEDB", Value, New KeyValuePair(Of String, Integer)() {New KeyValuePair(Of String, Integer)("AKTE_BV_BENLNDBER", idx), New KeyValuePair(Of String, Integer)("BV_BENLNDBER_BENSTATBER", 0)})
      End Set
    End Property


    Public Property BenLndBer(ByVal idx As Integer) As String
      Get
        Return GetTableValue("VALUEDB", New KeyValuePair(Of String, Integer)() {New KeyValuePair(Of String, Integer)("AKTE_BV_BENLNDBER", idx), New KeyValuePair(Of String, Integer)("BV_BENLNDBER_BENLNDBER", 0)})
      End Get
      Set(ByVal Value As String)
        SetTableValue("VALUEDB", Value, New KeyValuePair(Of String, Integer)() {New KeyValuePair(Of String, Integer)("AKTE_BV_BENLNDBER", idx), New KeyValuePair(Of String, Integer)("BV_BENLNDBER_BENLNDBER", 0)})
      End Set
    End Property
#End Region

#Region "Adressen"

    ''' <summary>
    ''' Read-only holder for three rows given at construction, exposed as H, A and V. It does no
    ''' checks, so any of the three may be Nothing.
    ''' </summary>
    Public Class ADRSInfo

      Private _rowH As ObroFen.Data.ModelRow
      Private _rowA As ObroFen.Data.ModelRow
      Private _rowV As ObroFen.Data.ModelRow

      Public Sub New(ByVal rowH As ObroFen.Data.ModelRow, _
                     ByVal rowA As ObroFen.Data.ModelRow, _
                     ByVal rowV As ObroFen.Data.ModelRow)

        _rowH = rowH
        _rowA = rowA
        _rowV = rowV

      End Sub

      Public ReadOnly Property H() As ObroFen.Data.ModelRow
        Get
          Return _rowH
        End Get
      End Property

      Public ReadOnly Property A() As ObroFen.Data.ModelRow
        Get
          Return _rowA
        End Get
      End Property

      Public ReadOnly Property V() As ObroFen.Data.ModelRow
        Get
          Return _rowV
        End Get
      End Property

    End Class

    Private _adrs As List(Of ADRSInfo) = Nothing

    ''' <summary>
    ''' Row count for AKTE_BV_ADRSBER, or -1 without an index.
    ''' </summary>
    Public ReadOnly Property ADRSAnz() As Integer
      Get
        Return GetSubTableRowCount(_mr, "AKTE_BV_ADRSBER")
      End Get
    End Property

    Public Function IsPersInFGErfin(ByVal adrsId As String) As Boolean

      Dim result As Boolean = False

      Dim re As ObroFen.Data.ModelRelation = _mr.Table.Relations("AKTE_BV_ERFBER")
      Dim index As ObroFen.Data.Indices.Index = _mr.Container.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {re.ChildColumn})

      If (index IsNot Nothing) Then
        Dim rc As ObroFen.Data.Collections.ModelRowCollection = index.Rows(_mr(re.ParentColumn))

      End If

      Return result

    End Function

    ''' <summary>
    ''' Returns the zero-based position of the first row in AKTE_UZBER whose VALUEDB equals uz. It
    ''' returns -1 when nothing matches or no index exists.
    ''' </summary>
    Public Function IdxUZ(ByVal uz As String) As Integer

      Dim re As ObroFen.Data.ModelRelation = _mr.Table.Relations("AKTE_UZBER")
      Dim index As ObroFen.Data.Indices.Index = _mr.Container.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {re.ChildColumn})

      If (index IsNot Nothing) Then
        Dim rc As ObroFen.Data.Collections.ModelRowCollection = index.Rows(_mr(re.ParentColumn))

        For idx As Integer = 0 To rc.Count - 1
          ' The column value is an Object, so this equality is resolved at run time rather than as
          ' a typed string comparison.
          If rc(idx).Item("VALUEDB") = uz Then
            Return idx
          End If

        Next

      End If

      Return -1

    End Function

    ''' <summary>
    ''' Returns the zero-based position of the row whose numeric VALUEDB is closest to gj without
    ''' going above it, or -1. With exact True, only a value equal to gj counts.
    ''' </summary>
    Public Function IdxGJ(ByVal gj As Integer, Optional ByVal exact As Boolean = True) As Integer

      Dim result As Integer = -1
      Dim boundary As Integer = 0

      ' With exact set, the lower bound starts at gj, so only values both at most gj and at least
      ' gj, that is equal to gj, can match. Otherwise the bound starts at 0, so negative values
      ' are never chosen.
      If exact Then
        boundary = gj
      End If

      ' Alle Datenwerte der Tabelle AKTE_GJBER durchgehen
      Dim re As ObroFen.Data.ModelRelation = _mr.Table.Relations("AKTE_GJBER")
      Dim index As ObroFen.Data.Indices.Index = _mr.Container.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {re.ChildColumn})

      If (index IsNot Nothing) Then
        Dim rc As ObroFen.Data.Collections.ModelRowCollection = index.Rows(_mr(re.ParentColumn))

        For idx As Integer = 0 To rc.Count - 1
          ' Each accepted value raises the bound, so the result follows the largest value seen so
          ' far. For values 3, 7, 5 and gj 8, row 1 is returned, and a tie with the current best
          ' moves the result to the later row.
          If IsNumeric(rc(idx).Item("VALUEDB")) AndAlso _
            CInt(rc(idx).Item("VALUEDB")) <= gj AndAlso _
            CInt(rc(idx).Item("VALUEDB")) >= boundary Then
            result = idx
            boundary = CInt(rc(idx).Item("VALUEDB"))
            ' A value equal to gj cannot be beaten, so the search stops there.
            If CInt(rc(idx).Item("VALUEDB")) = gj Then Return result
          End If
        Next
      End If

      Return result
    End Function
#End Region

#Region "Lookups"

    ''' <summary>
    ''' Loads the P6.VGAR record for VGART through the general data provider on first access. Once
    ''' loaded, it stays cached for the object's lifetime, even if VGART changes afterwards.
    ''' </summary>
    Public ReadOnly Property VGAR() As ObroFen.Data.ModelRow

      Get
        If (_VGAR Is Nothing) Then
          ' An empty VGART leaves the cache at Nothing, so the lookup is attempted again on the
          ' next call.
          If Not String.IsNullOrEmpty(_mr.VGART) Then
            _VGAR = _generalDataProvider.ReadRecord("P6.VGAR", _mr.VGART)
          End If
        End If
        Return _VGAR
      End Get

    End Property
#End Region

#Region "Private Functions"
    ''' <summary>
    ''' Counts the child rows of any row through the named relation, using the container's index on
    ''' the child column with the parent column's value as the key. It returns -1 when no such index
    ''' exists.
    ''' </summary>
    Private Function GetSubTableRowCount(ByVal row As ObroFen.Data.ModelRow, _
                                         ByVal relationName As String) As Integer

      With row

        Dim re As ObroFen.Data.ModelRelation = .Table.Relations(relationName)
        Dim index As ObroFen.Data.Indices.Index = .Container.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {re.ChildColumn})

        If (index IsNot Nothing) Then
          Dim rc As ObroFen.Data.Collections.ModelRowCollection = index.Rows(.Item(re.ParentColumn))
          Return rc.Count
        End If

      End With

      Return -1

    End Function

    ''' <summary>
    ''' Prüfen ob ein Key einer Gruppe von Adressinformationen angehört. Die Adressinformationen, die mit einer
    ''' Personennummer arbeiten, sind in der Regel in drei Tabellen aufgeteilt: Haupt-, Anmelder- und Vertreter-
    ''' daten.
    ''' </summary>
    ''' <param name="kySub">Der zu prüfende Key.</param>
    ''' <returns>True, wenn es sich bei dem übergebenen Key tatsächlich um einen Gruppen-Key handelt (jeweils
    ''' drei Datensätze je H-A-V-Muster), ansonsten False.</returns>
    ''' <remarks>Ein Gruppen-Key hat die Eigenschaft, dass vor der Zahl ein Zeichen steht, das keine Ziffer ist,
    ''' und er so immer eine Länge von 2 Zeichen hat.</remarks>
    Private Function IsAdrsGroup(ByVal kySub As String) As Boolean

      ' The pattern is not anchored, and the length check makes it cover the whole key: "A1"
      ' passes, while "11", "AB" and "A12" fail.
      Dim regEx As New Regex("\D\d")
      Return ((Not String.IsNullOrEmpty(kySub)) AndAlso regEx.IsMatch(kySub) AndAlso Len(kySub) = 2)

    End Function

    ''' <summary>
    ''' Builds an address key from the main key, cut or padded to csAdrLngMax characters, followed
    ''' directly by the sub key. With an empty sub key, the main key is cut but not padded.
    ''' </summary>
    Private Function AdrsPKey(ByVal kyHaupt As String, ByVal kySub As String) As String

      Dim pkey As String = kyHaupt
      ' For example, "123456789" is cut to "123456" before the sub key is appended.
      If (Not String.IsNullOrEmpty(pkey)) AndAlso (pkey.Length > csAdrLngMax) Then
        pkey = pkey.Substring(0, csAdrLngMax)
      End If

      If (Not String.IsNullOrEmpty(kySub)) Then
        ' For example, "12" with "A1" gives "12    A1". When a sub key is given, kyHaupt must not
        ' be Nothing, because its length is read here.
        pkey = pkey & Space(csAdrLngMax - pkey.Length) & kySub
      End If

      Return pkey

    End Function

#End Region

  End Class

End Namespace
