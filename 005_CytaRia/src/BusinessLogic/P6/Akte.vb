Imports CytaRia.GALBETOBaseDlg.Entity
Imports Int02
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports StringHlp

Namespace BusinessLogic.P6
  ''' <summary>
  ''' Business logic for P6.AKTE rows, built on Base.Base with the AKTERow type; the checker classes
  ''' are nested inside it as private classes.
  ''' </summary>
  Public Class Akte
    Inherits Base.Base(Of PO7DataClassLibrary.P6.AKTE.AKTEView.AKTETable.AKTERow)

    ''' <summary>
    ''' Wraps the passed data provider in a GeneralDataProvider bound to the language and firm
    ''' before handing it to the base class; the checkers reach that wrapped provider through GDP.
    ''' </summary>
    Public Sub New(firm As String, galbeto As String, transid As String, twoLetterIsoLanguageName As String, generalDataProvider As Contracts.IGeneralDataProvider, userInteractionProvider As Contracts.IUserInteractionProvider)
      MyBase.New(firm, galbeto, transid, New GeneralDataProvider(generalDataProvider, twoLetterIsoLanguageName, firm), userInteractionProvider)
    End Sub
    ''' <summary>
    ''' Creates a fresh instance of each checker and calls it in a fixed order, with
    ''' ValidateStatusSach of the C01 instance called after C18. No call depends on an earlier
    ''' result, so every checker called here runs even after errors and the feedback gathers all
    ''' problems found. Each result is merged with Or, so bits set by any checker's code stay set in
    ''' the returned value.
    ''' </summary>
    Public Overrides Function Validate(mainRow As PO7DataClassLibrary.P6.AKTE.AKTEView.AKTETable.AKTERow, feedBack As IFeedBack) As PatConstants.enumReturnCode
      Dim returnValue As enumReturnCode = enumReturnCode.OK
      Dim message As String = Nothing

      ' One entity wraps mainRow for all checkers, so values written by an earlier checker
      ' (trimmed HERKUNFT, rewritten country lists, priority data) are what later checkers see.
      Dim akte As New Entities.Akte(_firm, mainRow, "P6.AKTE", GDP)

      Dim c01 = New C01(Me)
      returnValue = returnValue Or c01.Validate(akte, feedBack)

      Dim c02 = New C02(Me)
      returnValue = returnValue Or c02.Validate(akte, feedBack)

      Dim c17 As New C17(Me)
      returnValue = returnValue Or c17.Validate(akte, feedBack)

      Dim c03 = New C03(Me)
      returnValue = returnValue Or c03.Validate(akte, feedBack)

      Dim c11 = New C11(Me)
      returnValue = returnValue Or c11.Validate(akte, feedBack)

      Dim c15 = New C15(Me)
      returnValue = returnValue Or c15.Validate(akte, feedBack)

      Dim c04 = New C04(Me)
      returnValue = returnValue Or c04.Validate(akte, feedBack)

      Dim c18 = New C18(Me)
      returnValue = returnValue Or c18.Validate(akte, feedBack)

      returnValue = returnValue Or c01.ValidateStatusSach(akte, feedBack)


      Dim c06 = New C06(Me)
      returnValue = returnValue Or c06.Validate(akte, feedBack)

      Dim c07 = New C07(Me)
      returnValue = returnValue Or c07.Validate(akte, feedBack)

      Dim c08 = New C08(Me)
      returnValue = returnValue Or c08.Validate(akte, feedBack)

      Dim c10 = New C10(Me)
      returnValue = returnValue Or c10.Validate(akte, feedBack)

      Dim c12 = New C12(Me)
      returnValue = returnValue Or c12.Validate(akte, feedBack)

      Dim c14 = New C14(Me)
      returnValue = returnValue Or c14.Validate(akte, feedBack)

      Dim c16 = New C16(Me)
      returnValue = returnValue Or c16.Validate(akte, feedBack)

      Dim c19 = New C19(Me)
      returnValue = returnValue Or c19.Validate(akte, feedBack)

      Dim c20 = New C20(Me)
      returnValue = returnValue Or c20.Validate(akte, feedBack)

      Dim auswgr2 As String = akte.VGAR?("AUSWGR")
      Dim stw2 As String = akte.C01TexteEl("STW")
      Dim inland As String = GDP.GetP6Environment.InLandSl


      Return returnValue
    End Function

    ''' <summary>
    ''' Checks the file head: the VGART, LANDSL and HERKUNFT lookups, the coded texts, the UIDBEABER
    ''' entries, and STATUSAKT, STATUSTX, LAGORT and STANDORT. It also derives STATUSSACH in
    ''' ValidateStatusSach.
    ''' </summary>
    Private Class C01
      Public Sub New(akte As Akte)
        _blP6Akte = akte
        _gdp = akte.GDP
      End Sub
      Private _blP6Akte As Akte
      Private _gdp As GeneralDataProvider

      ''' <summary>
      ''' Each block adds its own feedback and sets DatenFehler without returning early, so several
      ''' errors can be reported in one run.
      ''' </summary>
      Public Function Validate(akte As Entities.Akte, feedBack As IFeedBack) As enumReturnCode
        Dim returnValue As enumReturnCode = enumReturnCode.OK
        Dim message As String = Nothing

        ' The check runs only when the AllowEdit bit is clear in the VGART element's constraints
        ' for VALUEDB. The same mask test gates the LANDSL, HERKUNFT, coded text, STATUSAKT,
        ' STATUSTX, LAGORT, STANDORT and STATUSSACH checks in this class.
        If (akte.MainRow.VGART_Row.ColumnConstraints("VALUEDB") And enumColumnConstraints.AllowEdit) = enumColumnConstraints.None Then
          If Not String.IsNullOrEmpty(akte.MainRow.VGART) Then
            'check if row exist
            If akte.VGAR Is Nothing Then
              ' MFNAID gets the unknown value and the translated table caption; only this VGART
              ' variant passes a further translated text as second argument, where the others pass
              ' Nothing.
              message = _gdp.GetTransMessage("~~~~~~~~MFNAID", akte.MainRow.VGART, _gdp.GetTransMessage("~~~~~~~~A00235"), _gdp.GetTransMessage("~~~~~~~~M~~~VGAR"))
              ' The VGART error is attached to the VGART_Row element, column VALUEDB, while the
              ' LANDSL and HERKUNFT errors below go to the main row's own columns.
              _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), akte.MainRow.VGART_Row, "VALUEDB", message, enumMessageType.Fehler)
              returnValue = enumReturnCode.DatenFehler
            End If
          End If
        End If

        If (akte.MainRow.LANDSL_Row.ColumnConstraints("VALUEDB") And enumColumnConstraints.AllowEdit) = enumColumnConstraints.None Then
          Dim row As ModelRow = _gdp.ReadRecord("P6.LAND", akte.MainRow.LANDSL)
          'check if row exist
          If row Is Nothing Then
            message = _gdp.GetTransMessage("~~~~~~~~MFNAID", akte.MainRow("LANDSL"), Nothing, _gdp.GetTransMessage("~~~~~~~~M~~~LAND"))
            _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), akte.MainRow, "LANDSL", message, enumMessageType.Fehler)
            returnValue = enumReturnCode.DatenFehler
          End If
        End If

        If (akte.MainRow.ColumnConstraints("HERKUNFT") And enumColumnConstraints.AllowEdit) = enumColumnConstraints.None Then
          Dim rowVgAr As ModelRow = _gdp.ReadRecord("P6.VGAR", akte.MainRow.VGART)

          ' The origin country is only checked for LANDSL "WO", a non-empty HERKUNFT and a VGAR
          ' record whose AUSWGR is "MK"; a missing VGAR record skips the check.
          If akte.MainRow.LANDSL = "WO" AndAlso Not String.IsNullOrEmpty(akte.MainRow.HERKUNFT) AndAlso rowVgAr IsNot Nothing AndAlso rowVgAr("AUSWGR") = "MK" Then
            ' The trimmed value is written back into the row, so HERKUNFT is stored trimmed even
            ' when the lookup then succeeds.
            akte.MainRow.HERKUNFT = akte.MainRow.HERKUNFT.Trim
            Dim row As ModelRow = _gdp.ReadRecord("P6.LAND", akte.MainRow.HERKUNFT)
            'check if row exist
            If row Is Nothing Then
              message = _gdp.GetTransMessage("~~~~~~~~MFNAID", akte.MainRow.HERKUNFT, Nothing, _gdp.GetTransMessage("~~~~~~~~M~~~LAND"))
              _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), akte.MainRow, "HERKUNFT", message, enumMessageType.Fehler)
              returnValue = enumReturnCode.DatenFehler
            End If
          End If
        End If

        ' i runs from 1 through C01TexteEff inclusive and indexes both the AKTE_C01TEXTEIDBER
        ' child rows and C01TexteEl, so each text is paired with the child row at the same
        ' position.
        For i As Integer = 1 To akte.C01TexteEff
          If (akte.MainRow.GetChildRows(akte.MainRow.Table.Relations("AKTE_C01TEXTEIDBER"))(i).ColumnConstraints("VALUEDB") And enumColumnConstraints.AllowEdit) = enumColumnConstraints.None Then
            Dim idber As String = akte.MainRow.GetChildRows(akte.MainRow.Table.Relations("AKTE_C01TEXTEIDBER"))(i)("ID1")
            ' ID2 converts to Boolean. When it is true the whole text is one code; otherwise the
            ' text is split on single spaces, and empty pieces from repeated spaces are dropped by
            ' the IsNullOrEmpty test after trimming.
            Dim wholeTextIsOneValue As Boolean = akte.MainRow.GetChildRows(akte.MainRow.Table.Relations("AKTE_C01TEXTEIDBER"))(i)("ID2")
            ' Texts are checked only when the text and ID1 are both filled and ID1 is not "KYR".
            If Not String.IsNullOrEmpty(akte.C01TexteEl(i)) AndAlso Not String.IsNullOrEmpty(idber) AndAlso idber.Length > 0 AndAlso Not idber = "KYR" Then
              Dim list As New List(Of String)
              If wholeTextIsOneValue Then
                list.Add(akte.C01TexteEl(i))
              Else
                list = akte.C01TexteEl(i).Split(" ").ToList
              End If
              For Each itemId As String In list
                Dim itemId2 As String = Nothing

                itemId = itemId.Trim
                If Not String.IsNullOrEmpty(itemId) Then
                  ' The length of the ID1 code picks the check. A three-letter code is tested only
                  ' when it is "NUZ". A five-letter code gets no check. Any other length is looked
                  ' up in a table named "P6." plus the upper-cased code: ID1 "k012" reads table
                  ' "P6.K012" with the item as key.
                  Select Case idber.Length
                    Case Is = 3
                      Select Case idber
                        Case Is = "NUZ"
                          ' The pattern is not anchored, so Match succeeds when any part of the
                          ' item fits. "12/J" and "--/-" pass and "12J" fails, while "x12/Nx" also
                          ' passes because the match may start inside the item.
                          Dim regex As New Text.RegularExpressions.Regex("(([0-9][0-9])|--)\/(J|N|-)")
                          Dim match As Text.RegularExpressions.Match = regex.Match(itemId)
                          If Not match.Success Then
                            ' MFNAWERTFELDUNG gets the item and the child row's ID column; the
                            ' error is attached to that child row's VALUEDB column.
                            message = _gdp.GetTransMessage("~~~~~~~~MFNAWERTFELDUNG", itemId, akte.MainRow.GetChildRows(akte.MainRow.Table.Relations("AKTE_C01TEXTEIDBER"))(i)("ID"))
                            _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), akte.MainRow.GetChildRows(akte.MainRow.Table.Relations("AKTE_C01TEXTEIDBER"))(i), "VALUEDB", message, enumMessageType.Fehler)
                            returnValue = enumReturnCode.DatenFehler
                          End If
                      End Select
                    Case Is = 5

                    Case Else
                      Dim row As ModelRow = _gdp.ReadRecord("P6." & idber.ToUpper, itemId)
                      If row Is Nothing Then
                        message = _gdp.GetTransMessage("~~~~~~~~MFNAWERTFELDUNG", itemId, akte.MainRow.GetChildRows(akte.MainRow.Table.Relations("AKTE_C01TEXTEIDBER"))(i)("ID"))
                        _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), akte.MainRow.GetChildRows(akte.MainRow.Table.Relations("AKTE_C01TEXTEIDBER"))(i), "VALUEDB", message, enumMessageType.Fehler)
                        returnValue = enumReturnCode.DatenFehler
                      End If

                  End Select

                End If

              Next
            End If
          End If
        Next


        ' Becomes True once at least one AKTE_UIDBEABER entry is either not editable or holds a
        ' code found in K067, even one that fails the ERLAUBTINC01 test. If it stays False, for
        ' example with no entries or with only editable empty ones, MFNAKTE_003 is reported on the
        ' main row's PKEY.
        Dim uidBeabercheck As Boolean = False
        For i As Integer = 0 To akte.UidBeaCount - 1
          ' Entries for which AllowEditColumn returns True are looked up; the others only set the
          ' flag.
          If akte.AllowEditColumn("VALUEDB", New KeyValuePair(Of String, Integer)("AKTE_UIDBEABER", i)) Then
            If Not String.IsNullOrEmpty(akte.UidBeaEl(i)) Then
              Dim rowdef As ModelRow = _gdp.ReadRecord("P6.K067", akte.UidBeaEl(i))
              'check if row exist
              If rowdef Is Nothing Then
                message = _gdp.GetTransMessage("~~~~~~~~MFNAID", akte.UidBeaEl(i), Nothing, _gdp.GetTransMessage("~~~~~~~~M~~~K067"))
                _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), akte.MainRow.GetChildRows(akte.MainRow.Table.Relations("AKTE_UIDBEABER"))(i), "VALUEDB", message, enumMessageType.Fehler)
                returnValue = enumReturnCode.DatenFehler
              Else
                'check if permitted
                If Not CBool(rowdef("ERLAUBTINC01")) Then
                  message = _gdp.GetTransMessage("AKTEP00 MEABASISBEAERL", akte.UidBeaEl(i))
                  _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), akte.MainRow.GetChildRows(akte.MainRow.Table.Relations("AKTE_UIDBEABER"))(i), "VALUEDB", message, enumMessageType.Fehler)
                  returnValue = enumReturnCode.DatenFehler
                End If
                uidBeabercheck = True
              End If
            End If
          Else
            uidBeabercheck = True
          End If
        Next

        If Not uidBeabercheck Then
          message = _gdp.GetTransMessage("~~~~~~~~MFNAKTE_003")
          _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), akte.MainRow, "PKEY", message, enumMessageType.Fehler)
          returnValue = enumReturnCode.DatenFehler
        End If

        ' A filled STATUSAKT must exist in K493; the error goes to the STATUSAKT_Row element.
        If (akte.MainRow.STATUSAKT_Row.ColumnConstraints("VALUEDB") And enumColumnConstraints.AllowEdit) = enumColumnConstraints.None Then
          If Not String.IsNullOrEmpty(akte.MainRow.STATUSAKT) Then
            Dim statusAktRow As ModelRow = _gdp.ReadRecord("P6.K493", akte.MainRow.STATUSAKT)
            'check if row exist
            If statusAktRow Is Nothing Then
              message = _gdp.GetTransMessage("~~~~~~~~MFNAID", akte.MainRow.STATUSAKT, Nothing, _gdp.GetTransMessage("~~~~~~~~M~~~K493"))
              _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), akte.MainRow.STATUSAKT_Row, "VALUEDB", message, enumMessageType.Fehler)
              returnValue = enumReturnCode.DatenFehler
            End If
          End If
        End If

        If (akte.MainRow.ColumnConstraints("STATUSTX") And enumColumnConstraints.AllowEdit) = enumColumnConstraints.None Then
          ' STATUSTX is only looked up in K499 when the P6 environment enables StatusTx.
          If _gdp.GetP6Environment.StatusTx Then
            If Not String.IsNullOrEmpty(akte.MainRow.STATUSTX) Then
              Dim row As ModelRow = _gdp.ReadRecord("P6.K499", akte.MainRow.STATUSTX)
              'check if row exist
              If row Is Nothing Then
                message = _gdp.GetTransMessage("~~~~~~~~MFNAID", akte.MainRow.STATUSTX, Nothing, _gdp.GetTransMessage("~~~~~~~~M~~~K499"))
                _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), akte.MainRow, "STATUSTX", message, enumMessageType.Fehler)
                returnValue = enumReturnCode.DatenFehler
              End If
            End If
          End If
        End If

        If (akte.MainRow.LAGORT_Row.ColumnConstraints("VALUEDB") And enumColumnConstraints.AllowEdit) = enumColumnConstraints.None Then
          ' LAGORT is only looked up in K500 when the P6 environment enables LagOrt.
          If _gdp.GetP6Environment.LagOrt Then
            If Not String.IsNullOrEmpty(akte.MainRow.LAGORT) Then
              Dim row As ModelRow = _gdp.ReadRecord("P6.K500", akte.MainRow.LAGORT)
              'check if row exist
              If row Is Nothing Then
                message = _gdp.GetTransMessage("~~~~~~~~MFNAID", akte.MainRow.LAGORT, Nothing, _gdp.GetTransMessage("~~~~~~~~M~~~K500"))
                _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), akte.MainRow.LAGORT_Row, "VALUEDB", message, enumMessageType.Fehler)
                returnValue = enumReturnCode.DatenFehler
              End If
            End If
          End If
        End If

        ' A filled STANDORT must exist in K185; there is no environment switch for it.
        If (akte.MainRow.STANDORT_Row.ColumnConstraints("VALUEDB") And enumColumnConstraints.AllowEdit) = enumColumnConstraints.None Then
          If Not String.IsNullOrEmpty(akte.MainRow.STANDORT) Then
            Dim row As ModelRow = _gdp.ReadRecord("P6.K185", akte.MainRow.STANDORT)
            'check if row exist
            If row Is Nothing Then
              message = _gdp.GetTransMessage("~~~~~~~~MFNAID", akte.MainRow.STANDORT, Nothing, _gdp.GetTransMessage("~~~~~~~~M~~~K185"))
              _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), akte.MainRow.STANDORT_Row, "VALUEDB", message, enumMessageType.Fehler)
              returnValue = enumReturnCode.DatenFehler
            End If
          End If
        End If

        Return returnValue
      End Function

      ''' <summary>
      ''' Derives STATUSSACH from the SSTIDBER list of the VGAR record and then checks the result in
      ''' K494. The derivation only runs when the AllowEdit bit is clear for the STATUSSACH element.
      ''' </summary>
      Public Function ValidateStatusSach(akte As Entities.Akte, feedBack As IFeedBack) As enumReturnCode
        Dim returnValue As enumReturnCode = enumReturnCode.OK
        Dim message As String = Nothing

        If (akte.MainRow.STATUSSACH_Row.ColumnConstraints("VALUEDB") And enumColumnConstraints.AllowEdit) = enumColumnConstraints.None Then
          Dim vgar_Row As ModelRow = _gdp.ReadRecord("P6.VGAR", akte.MainRow.VGART)
          Dim sstIdBer As New Bereich(3)
          ' SSTIDBER of the VGAR record is parsed into a Bereich; with no VGAR record, Nothing is
          ' passed in.
          sstIdBer.BerString(Nothing) = If(vgar_Row IsNot Nothing, vgar_Row("SSTIDBER"), Nothing)
          ' The list counts as empty when every item id is null or whitespace; the first non-blank
          ' id ends the scan.
          Dim allStatusSachEmpty As Boolean = True
          For Each sstId As String In sstIdBer.ItemIds
            If Not String.IsNullOrEmpty(sstId?.Trim) Then
              allStatusSachEmpty = False
              Exit For
            End If
          Next

          ' With no usable ids an existing STATUSSACH is kept and only an empty one gets Item(1).
          ' With ids present, SetStatusSach recomputes the value and replaces whatever the row
          ' held.
          If allStatusSachEmpty Then
            If String.IsNullOrEmpty(akte.MainRow.STATUSSACH) Then
              akte.MainRow.STATUSSACH = sstIdBer.Item(1)
            End If
          Else
            SetStatusSach(akte, sstIdBer, vgar_Row("SSTVERKN"), vgar_Row("SSTWENNNURDATUM"))
          End If

          ' The value is trimmed only for the lookup; the row keeps its value untrimmed.
          Dim statusSach As String = akte.MainRow.STATUSSACH?.Trim
          If Not String.IsNullOrEmpty(statusSach) Then
            Dim statusAktRow As ModelRow = _gdp.ReadRecord("P6.K494", statusSach)
            'check if row exist
            If statusAktRow Is Nothing Then
              message = _gdp.GetTransMessage("~~~~~~~~MFNAID", statusSach, Nothing, _gdp.GetTransMessage("~~~~~~~~M~~~K494"))
              ' The unknown status is posted as a Warning, yet the method returns DatenFehler, so
              ' Validate's combined code carries that flag.
              _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), akte.MainRow.STATUSSACH_Row, "VALUEDB", message, enumMessageType.Warning)
              returnValue = enumReturnCode.DatenFehler
            End If
          End If

        End If


        Return returnValue
      End Function  'ValidateStatusSach

      ''' <summary>
      ''' Walks the SSTIDBER entries from position 0 and stores the Item of the first entry whose id
      ''' qualifies. The id is used as the AmtAZ key, or it is "C18" for result dates. With sstVerkn
      ''' "+" both the number and the date of that AmtAZ entry are needed; any other link also
      ''' accepts a date alone when sstWennNurDatum is set.
      ''' </summary>
      Private Sub SetStatusSach(akte As Entities.Akte, sstIdBer As Bereich, sstVerkn As String, sstWennNurDatum As Boolean)
        ' Cleared first so that the later IsNullOrEmpty tests can tell whether the C18 scan found
        ' a date and whether the fallback is needed.
        akte.MainRow.STATUSSACH = Nothing

        For entree As Integer = 0 To sstIdBer.Count - 1
          Dim sstId As String = sstIdBer.ItemIds(entree)
          If Not String.IsNullOrEmpty(sstId) Then
            ' Example with "+" and entries ANM then C18: if ANM has a number but no date it is
            ' skipped; if any result has a date, STATUSSACH becomes the C18 entry's Item; with
            ' neither, the fallback picks Item(0).
            If String.Equals(sstVerkn, "+") Then
              If Not String.IsNullOrEmpty(akte.AmtAZEl(sstId)) AndAlso akte.AmtAZDt(sstId) > Date.MinValue Then
                akte.MainRow.STATUSSACH = sstIdBer.Item(entree)
                Exit For
              ElseIf sstId = "C18" Then
                '20200714 anders als NOVA. In NOVA wird Statusdatum für Ergebnis immer berücksichtigt, wenn  Verknüpfung "+" ist. 
                For i = 0 To akte.ErgAnz - 1
                  If akte.ErgDatEinr(i) > Date.MinValue Then
                    akte.MainRow.STATUSSACH = sstIdBer.Item(entree)
                    Exit For
                  End If
                Next
                ' Exit For inside the result scan leaves only that inner loop, so this test stops
                ' the walk over the entries once a status was set.
                If Not String.IsNullOrEmpty(akte.MainRow.STATUSSACH) Then Exit For

              End If
            Else
              ' Without "+" the same number-and-date test comes first, so a fully filled AmtAZ
              ' entry wins over the date-only rule.
              If Not String.IsNullOrEmpty(akte.AmtAZEl(sstId)) AndAlso akte.AmtAZDt(sstId) > Date.MinValue Then
                akte.MainRow.STATUSSACH = sstIdBer.Item(entree)
                Exit For
              ElseIf sstWennNurDatum AndAlso akte.AmtAZDt(sstId) > Date.MinValue Then
                akte.MainRow.STATUSSACH = sstIdBer.Item(entree)
                Exit For
              ElseIf sstId = "C18" Then
                '20200714 anders als NOVA. In NOVA wird Statusdatum für Ergebnis immer berücksichtigt, wenn  Verknüpfung "+" ist. 
                For i = 0 To akte.ErgAnz - 1
                  If akte.ErgDatEinr(i) > Date.MinValue Then
                    akte.MainRow.STATUSSACH = sstIdBer.Item(entree)
                    Exit For
                  End If
                Next
                If Not String.IsNullOrEmpty(akte.MainRow.STATUSSACH) Then Exit For
              End If
            End If
          End If
        Next

        ' Fallback when no entry qualified: the Item at position 0 of the list.
        If String.IsNullOrEmpty(akte.MainRow.STATUSSACH) Then
          akte.MainRow.STATUSSACH = sstIdBer.Item(0)
        End If


      End Sub
    End Class
    Private Class C02
      Public Sub New(akte As Akte)
        _blP6Akte = akte
        _gdp = akte.GDP
      End Sub
      Private _blP6Akte As Akte
      Private _gdp As GeneralDataProvider

      Public Function Validate(akte As Entities.Akte, feedBack As IFeedBack) As enumReturnCode
        Dim returnValue As enumReturnCode = enumReturnCode.OK

        Return returnValue
      End Function

    End Class

    ''' <summary>
    ''' Checks each Menge entry's IDDB in K021. Entries whose IDDB is not editable according to
    ''' AllowEditColumn are skipped, and errors go to that entry's IDDB column.
    ''' </summary>
    Private Class C03
      Public Sub New(akte As Akte)
        _blP6Akte = akte
        _gdp = akte.GDP
      End Sub
      Private _blP6Akte As Akte
      Private _gdp As GeneralDataProvider

      Public Function Validate(akte As Entities.Akte, feedBack As IFeedBack) As enumReturnCode
        Dim returnValue As enumReturnCode = enumReturnCode.OK
        Dim message As String

        For i As Integer = 0 To akte.MengeAnz - 1
          Dim menge As ModelRow = akte(New KeyValuePair(Of String, Integer)("AKTE_MENGEIDBER", i))

          If Not akte.AllowEditColumn("IDDB", menge) Then
            Continue For
          End If
          Dim mengeIdDb As String = menge("IDDB")?.Trim
          If Not String.IsNullOrEmpty(mengeIdDb) Then
            Dim row As ModelRow = _gdp.ReadRecord("P6.K021", mengeIdDb)
            'check if row exist
            If row Is Nothing Then
              message = _gdp.GetTransMessage("~~~~~~~~MFNAID", mengeIdDb, Nothing, _gdp.GetTransMessage("~~~~~~~~M~~~K021"))
              _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), menge, "IDDB", message, enumMessageType.Fehler)
              returnValue = enumReturnCode.DatenFehler
            End If
          End If


        Next

        Return returnValue
      End Function

    End Class

    ''' <summary>
    ''' Checks the benefit rows: the agreement code in K070, the status in K040, and the country
    ''' list, which is parsed, normalized and cross-checked between rows and against the agreement.
    ''' </summary>
    Private Class C04
      Public Sub New(akte As Akte)
        _blP6Akte = akte
        _gdp = akte.GDP
      End Sub
      Private _blP6Akte As Akte
      Private _gdp As GeneralDataProvider

      ''' <summary>
      ''' Three passes over the rows: the per-row checks, which also build the group list; a
      ''' duplicate test across rows; and a warning-only agreement coverage test over the same
      ''' groups.
      ''' </summary>
      Public Function Validate(akte As Entities.Akte, feedBack As IFeedBack) As enumReturnCode
        Dim returnValue As enumReturnCode = enumReturnCode.OK
        Dim message As String

        ' Holds only groups whose country text parsed without error; the cross check and the
        ' agreement check below work on these groups alone.
        Dim benLndGroupList As New List(Of BenLndGroup)

        For i As Integer = 0 To akte.BenLndAnz - 1
          ' The indexer with two relation/index pairs picks the agreement element of benefit row
          ' i; the status and country elements are picked the same way further down.
          Dim benLandEl As ModelRow = akte(New KeyValuePair(Of String, Integer)("AKTE_BV_BENLNDBER", i), New KeyValuePair(Of String, Integer)("BV_BENLNDBER_BENABKOMMBER", 0))
          'Abkommen
          If akte.AllowEditColumn("VALUEDB", benLandEl) Then
            If Not String.IsNullOrEmpty(akte.BenAbkommBer(i)) Then
              ' K070Entity instances are cached by code, so each agreement record is read once and
              ' reused by the country step below.
              Dim abkommen = K070Entity.GetInstance(_gdp, akte.BenAbkommBer(i))
              If Not abkommen.Exists Then
                message = _gdp.GetTransMessage("~~~~~~~~MFNAID", akte.BenAbkommBer(i), Nothing, _gdp.GetTransMessage("~~~~~~~~M~~~K070"))
                _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), benLandEl, "VALUEDB", message, enumMessageType.Fehler)
                returnValue = enumReturnCode.DatenFehler
              End If
            End If
          End If

          'Beziehung
          benLandEl = akte(New KeyValuePair(Of String, Integer)("AKTE_BV_BENLNDBER", i), New KeyValuePair(Of String, Integer)("BV_BENLNDBER_BENSTATBER", 0))
          If akte.AllowEditColumn("VALUEDB", benLandEl) Then
            If Not String.IsNullOrEmpty(akte.BenStatBer(i)) Then
              Dim row As ModelRow = _gdp.ReadRecord("P6.K040", akte.BenStatBer(i))
              'check if row exist
              If row Is Nothing Then
                message = _gdp.GetTransMessage("~~~~~~~~MFNAID", akte.BenStatBer(i), Nothing, _gdp.GetTransMessage("~~~~~~~~M~~~K040"))
                _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), benLandEl, "VALUEDB", message, enumMessageType.Fehler)
                returnValue = enumReturnCode.DatenFehler
              End If
            End If
          End If

          'Länder
          benLandEl = akte(New KeyValuePair(Of String, Integer)("AKTE_BV_BENLNDBER", i), New KeyValuePair(Of String, Integer)("BV_BENLNDBER_BENLNDBER", 0))
          If akte.AllowEditColumn("VALUEDB", benLandEl) Then
            ' For an empty BenAbkommBer GetInstance returns Nothing, so the group has no agreement
            ' and AbkommenExist is False.
            Dim abkommen As K070Entity = K070Entity.GetInstance(_gdp, akte.BenAbkommBer(i))
            Dim benLandGroup As New BenLndGroup(akte.BenLndBer(i), akte.BenStatBer(i), abkommen, i, akte)
            'Länge prüfen
            If benLandGroup.ErrLndLength.Count > 0 Then
              For Each item As String In benLandGroup.ErrLndLength
                message = _gdp.GetTransMessage("~~~~~~~~MFNAKTE_013", item)
                _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), benLandEl, "VALUEDB", message, enumMessageType.Fehler)
                returnValue = enumReturnCode.DatenFehler
              Next
            Else
              ' Writes the parsed codes back joined by single spaces; because they are kept in a
              ' set, a code given twice in the row is written once.
              akte.BenLndBer(i) = benLandGroup.toString
              benLndGroupList.Add(benLandGroup)
            End If
          End If
        Next

        'Test ob Bezugsart <> Wohnsitz bzw. Markenkurs -------------------
        Dim vgarRow As ModelRow = _gdp.ReadRecord("P6.VGAR", akte.MainRow.VGART)
        ' The cross check is skipped for LANDSL "WO" and for a VGAR AUSWGR of "MK", the same pair
        ' of values that C01 uses to enable the HERKUNFT check.
        If (akte.MainRow.LANDSL <> "WO") AndAlso (vgarRow?("AUSWGR") <> "MK") Then
          'Cross check check benötigt Daten aus 2 Status
          If benLndGroupList.Count > 0 Then

            Dim benLandList As New List(Of BenLand)

            For Each benLndGroup As BenLndGroup In benLndGroupList
              benLandList.AddRange(BenLand.CreateInstanceList(benLndGroup))
            Next

            ' A country listed in two groups with the same non-empty status gives one error per
            ' later occurrence. The error is reported on the benefit row of the first occurrence,
            ' with both row numbers counted from 1: DE with equal status in rows 0 and 2 gives 1
            ' and 3.
            For Each crossCheckError As Tuple(Of BenLand, BenLand) In BenLand.GetDuplicatesWithEqualStatus(benLandList)
              message = _gdp.GetTransMessage("~~~~~~~~MFNAKTE_010", {crossCheckError.Item1.Land, crossCheckError.Item1.RowNum + 1, crossCheckError.Item2.RowNum + 1})
              _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), akte.MainRow.GetChildRows(akte.MainRow.Table.Relations("AKTE_BV_BENLNDBER"))(crossCheckError.Item1.RowNum), "BENLNDBER", message, enumMessageType.Fehler)
              returnValue = enumReturnCode.DatenFehler
            Next
          End If
        End If

        'Abkommen Prüfung
        'Es werden erst alle Länder eingelesen und zum Schluss geprüft, ob
        'Original in Code angelegt ist für jedes Land
        For index As Integer = 0 To benLndGroupList.Count - 1
          Dim benLndGroup As BenLndGroup = benLndGroupList(index)
          'Bedingung: Abkommen != nix
          If benLndGroup.AbkommenExist Then
            ' Collects the countries that are missing from the agreement or fail its ANM date
            ' test; the message joins them with spaces and adds their count, the row number
            ' counted from 1 and the agreement key.
            Dim notAbkommenLandSet As HashSet(Of String) = benLndGroup.GetLandNotInAbkommen()
            If notAbkommenLandSet.Count > 0 Then
              message = _gdp.GetTransMessage("~~~~~~~~MFNAKTE_011", {String.Join(" ", notAbkommenLandSet), notAbkommenLandSet.Count, benLndGroup.RowNum + 1, benLndGroup.Abkommen})
              ' Only a Warning: returnValue is not changed, so an agreement mismatch by itself
              ' leaves the code OK.
              _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), akte.MainRow.GetChildRows(akte.MainRow.Table.Relations("AKTE_BV_BENLNDBER"))(benLndGroup.RowNum), "BENLNDBER", message, enumMessageType.Warning)
            End If
          End If
        Next

        Return returnValue
      End Function

      ''' <summary>
      ''' Parses one benefit row's country text into a set of codes and a list of tokens that do not
      ''' fit, and keeps the row's status, agreement and index for the later checks.
      ''' </summary>
      Private Class BenLndGroup
        Public Sub New(benLnd As String, status As String, abkommen As K070Entity, rowNum As Integer, akte As Entities.Akte)

          _abkommen = abkommen
          _status = status
          _rowNum = rowNum
          _akte = akte
          If Not String.IsNullOrEmpty(benLnd) Then
            benLnd = benLnd.Trim
            '20201216 Test für 2stellige Länderkennung ein wenig strenger
            '5141110: 1) Länderkennungen BENLNDBER ist Mehrfachbereich, getrennt durch Leerzeichen oder Slash hier entweder Slash oder  Leerzeichen muessen getrennt werden, also nur eins von beiden.  z.B. AT/DE/CH oder AT DE CH Leerzeichen und Slash bitte nicht mischen, also AT/DE CH, das ist ungültig!
            Dim pattern As String = "(?!\s+)(?<LND>\b[A-Z]{2}(\/[A-Z]{2})?\b)|(?<NoMatch>\S+)"
            ' A token is either two capitals, optionally followed by a slash and two more, between
            ' word boundaries, or else any other run of non-space characters caught by NoMatch.
            ' The pattern is case sensitive, so "AT DEU ch" gives the code "AT" and the error
            ' tokens "DEU" and "ch".
            Dim regex As New Text.RegularExpressions.Regex(pattern, Text.RegularExpressions.RegexOptions.Multiline)
            Dim matches As Text.RegularExpressions.MatchCollection = regex.Matches(benLnd)

            For Each match As Text.RegularExpressions.Match In matches
              If match.Groups("NoMatch").Success AndAlso Not match.Groups("LND").Success Then
                _errLndLength.Add(match.Groups("NoMatch").Value)
              Else
                _benLnd.Add(Trim(match.Groups("LND").Value).ToUpper)
              End If
            Next
          End If
        End Sub
        ''' <summary>
        ''' Lists the countries that fail the agreement. Called only for groups whose agreement
        ''' exists, so _abkommen and its record are present.
        ''' </summary>
        Public Function GetLandNotInAbkommen() As HashSet(Of String)
          Dim returnValue As New HashSet(Of String)

          If _benLnd.Count > 0 Then
            For Each land As String In _benLnd
              ' Or evaluates both sides, so CheckANMDate runs for every country; a country fails
              ' when it is not in LandAll or its dates do not fit the file's ANM date.
              If Not _abkommen.LandAll.Contains(land) Or Not _abkommen.CheckANMDate(land, _akte.AmtAZDt("ANM")) Then
                returnValue.Add(land)
              End If
            Next
          End If

          Return returnValue
        End Function

        ''' <summary>
        ''' A set, so a code that appears twice in one row is kept once.
        ''' </summary>
        Private _benLnd As New HashSet(Of String)
        Private _errLndLength As New List(Of String)
        Private _akte As Entities.Akte

        Private _abkommen As K070Entity
        Private _status As String
        Private _rowNum As Integer

        Public ReadOnly Property ErrLndLength() As List(Of String)
          Get
            Return _errLndLength
          End Get
        End Property
        Public ReadOnly Property Status() As String
          Get
            Return _status
          End Get
        End Property
        Public ReadOnly Property Abkommen() As String
          Get
            Return _abkommen.PKey
          End Get
        End Property
        Public ReadOnly Property AbkommenExist() As Boolean
          Get
            Return (Not _abkommen Is Nothing) AndAlso _abkommen.Exists
          End Get
        End Property
        Public ReadOnly Property RowNum() As Integer
          Get
            Return _rowNum
          End Get
        End Property
        Public ReadOnly Property Lands() As HashSet(Of String)
          Get
            Return _benLnd
          End Get
        End Property
        ''' <summary>
        ''' The codes joined by single spaces; C04 uses this to rewrite BenLndBer.
        ''' </summary>
        Public ReadOnly Property toString() As String
          Get
            Return String.Join(" ", _benLnd)
          End Get
        End Property

      End Class
      ''' <summary>
      ''' One country of one group with its status and row index, used to find the same country with
      ''' the same status in different benefit rows.
      ''' </summary>
      Private Class BenLand

        Public ReadOnly Property Land As String
        Public ReadOnly Property Status As String
        Public ReadOnly Property RowNum As Integer

        Private Sub New()
        End Sub

        Public Shared Function CreateInstanceList(benLandSort As BenLndGroup) As List(Of BenLand)
          Dim list As New List(Of BenLand)

          For Each benLand As String In benLandSort.Lands
            ' The set-only backing fields are filled directly, because the read-only properties
            ' have no setters.
            list.Add(New BenLand With {._Land = benLand, ._Status = benLandSort.Status, ._RowNum = benLandSort.RowNum})
          Next

          CreateInstanceList = list

        End Function
        ' query gefunderne gleiche Status in Listy und returned dupliziertes Objekt in Tuple
        Public Shared Function GetDuplicatesWithEqualStatus(list As List(Of BenLand)) As List(Of Tuple(Of BenLand, BenLand))
          Dim returnValue As New List(Of Tuple(Of BenLand, BenLand))
          Dim dictionary As New Dictionary(Of String, BenLand)
          Dim tuple As Tuple(Of BenLand, BenLand)


          ' The dictionary key is the country followed by the status, and entries with an empty
          ' status are ignored. The first entry for each key stays in the dictionary, and each
          ' later match becomes a pair of that first entry and the later one.
          For Each item As BenLand In list
            If Not String.IsNullOrEmpty(item.Status) Then
              If dictionary.ContainsKey(item.Land & item.Status) Then
                Dim benlandExists As BenLand = dictionary(item.Land & item.Status)
                tuple = New Tuple(Of BenLand, BenLand)(benlandExists, item)
                returnValue.Add(tuple)
              Else
                dictionary.Add(item.Land & item.Status, item)
              End If
            End If
          Next

          GetDuplicatesWithEqualStatus = returnValue

        End Function

      End Class


      ''' <summary>
      ''' Wraps one P6.K070 agreement record, with a lazily built country set and a date test.
      ''' Instances live in a Shared dictionary keyed by agreement code, so they are reused across
      ''' calls and across files.
      ''' </summary>
      Private Class K070Entity
        Public Shared Function GetInstance(gdp As GeneralDataProvider, pKey As String) As K070Entity
          Dim instance As K070Entity = Nothing

          ' The Shared provider is replaced on every call and is used only by the constructor when
          ' a new key has to be read.
          _gdp = gdp

          ' An empty key returns Nothing without touching the cache.
          If Not String.IsNullOrEmpty(pKey) Then
            If Not _instances.TryGetValue(pKey, instance) Then
              instance = New K070Entity(pKey)
              _instances.Add(pKey, instance)
            End If
          End If

          Return instance
        End Function
        Private Sub New(pKey As String)
          _pKey = pKey
          ' Exists is False when ReadRecord finds no row; the instance is cached anyway, so that
          ' code is not read again.
          _row = _gdp.ReadRecord("P6.K070", pKey)
        End Sub
        Private Shared _gdp As GeneralDataProvider
        Private Shared _instances As Dictionary(Of String, K070Entity) = New Dictionary(Of String, K070Entity)
        Private _row As ModelRow = Nothing
        Private _landAll As HashSet(Of String) = Nothing
        Public ReadOnly Property Exists As Boolean
          Get
            Return _row IsNot Nothing
          End Get
        End Property
        ''' <summary>
        ''' Built on first access from the space-separated BLAND codes plus every id in LANDSLDTBER,
        ''' so a country with a date entry counts as covered even if BLAND lacks it. Without a
        ''' record the set stays empty.
        ''' </summary>
        Public ReadOnly Property LandAll As HashSet(Of String)
          Get
            If _landAll Is Nothing Then
              _landAll = New HashSet(Of String)
              If _row IsNot Nothing Then
                Dim landSl As String = _row("BLAND")
                If Not String.IsNullOrEmpty(landSl) Then
                  _landAll = landSl.Split(" ").ToHashSet
                End If

                'until
                Dim landSlDtBerTo As New Bereich(2)
                landSlDtBerTo.BerString(Nothing) = _row("LANDSLDTBER")

                For Each land As String In landSlDtBerTo.ItemIds
                  _landAll.Add(land)
                Next

              End If
            End If
            Return _landAll
          End Get
        End Property
        ''' <summary>
        ''' Returns False when a dated country is not valid at the reference day. Nothing is tested
        ''' when PRÜFNOTANMDAT is true or when the country equals LNDKOMBI or LNDKOMBI2, ignoring
        ''' case. CDate(Nothing) is Date.MinValue, so an unset date never counts as later than it.
        ''' </summary>
        Public Function CheckANMDate(land As String, anmDate As Date) As Boolean
          Dim returnValue As Boolean = True
          ' Called only for groups whose agreement exists, so _row is set here.
          If CBool(_row("PRÜFNOTANMDAT")) = False Then
            If Not String.Equals(land, _row("LNDKOMBI"), StringComparison.OrdinalIgnoreCase) AndAlso Not String.Equals(land, _row("LNDKOMBI2"), StringComparison.OrdinalIgnoreCase) Then
              Dim landSlDtBerTo As New Bereich(2)
              landSlDtBerTo.BerString(Nothing) = _row("LANDSLDTBER")
              Dim landSlDtBerFrom As New Bereich(2)
              landSlDtBerFrom.BerString(Nothing) = _row("LANDSLDTAUSBER")

              Dim dateConverter As New Lib04.Convert.BerDateConvert
              ' dateTo is this country's entry in LANDSLDTBER and dateFrom its entry in
              ' LANDSLDTAUSBER, both converted from their stored text form.
              Dim dateTo As Date = dateConverter.ConvertFrom(landSlDtBerTo.Item(land, 0))
              Dim dateFrom As Date = dateConverter.ConvertFrom(landSlDtBerFrom.Item(land, 0))

              ' With ANMDATVRHENTF the reference is today, and the test only runs when dateTo is
              ' set. The country fails if dateTo is later than today, or if dateFrom is set and
              ' earlier than today.
              If CBool(_row("ANMDATVRHENTF")) Then
                If dateTo > CDate(Nothing) Then
                  If dateTo > Date.Today OrElse (dateFrom > CDate(Nothing) AndAlso dateFrom < Date.Today) Then
                    returnValue = False
                  End If
                End If
              Else
                ' Otherwise the file's ANM date is the reference when it is set, else today. A
                ' country whose dateTo is after the ANM date fails, and so does one whose dateFrom
                ' lies before it.
                If anmDate > CDate(Nothing) Then
                  If dateTo > anmDate OrElse (dateFrom > CDate(Nothing) AndAlso dateFrom < anmDate) Then
                    returnValue = False
                  End If
                Else
                  If dateTo > Date.Today OrElse (dateFrom > CDate(Nothing) AndAlso dateFrom < Date.Today) Then
                    returnValue = False
                  End If
                End If
              End If
            End If

          End If
          Return returnValue
        End Function
        Public ReadOnly Property PKey As String
          Get
            Return _pKey
          End Get
        End Property
        Private _pKey As String

      End Class


    End Class

    ''' <summary>
    ''' Checks each amount's currency code in K016. "%" and empty values are accepted without a
    ''' lookup, and currency elements that are not editable are skipped.
    ''' </summary>
    Private Class C06
      Public Sub New(akte As Akte)
        _blP6Akte = akte
        _gdp = akte.GDP
      End Sub
      Private _blP6Akte As Akte
      Private _gdp As GeneralDataProvider

      Public Function Validate(akte As Entities.Akte, feedBack As IFeedBack) As enumReturnCode
        Dim returnValue As enumReturnCode = enumReturnCode.OK
        Dim message As String

        For i As Integer = 0 To akte.BetragAnz - 1
          Dim wsl As ModelRow = akte(New KeyValuePair(Of String, Integer)("AKTE_BV_BETRAGIDBER", i), New KeyValuePair(Of String, Integer)("BV_BETRAGIDBER_BETRAGWSLIDBER", 0))

          If Not akte.AllowEditColumn("VALUEDB", wsl) Then
            Continue For
          End If

          Dim betragWSl As String = akte.BetragWSl(i)?.Trim
          If Not String.IsNullOrEmpty(betragWSl) AndAlso Not String.Equals(betragWSl, "%") Then
            Dim row As ModelRow = _gdp.ReadRecord("P6.K016", betragWSl)
            'check if row exist
            If row Is Nothing Then
              message = _gdp.GetTransMessage("~~~~~~~~MFNAID", betragWSl, Nothing, _gdp.GetTransMessage("~~~~~~~~M~~~K016"))
              _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), wsl, "VALUEDB", message, enumMessageType.Fehler)
              returnValue = enumReturnCode.DatenFehler
            End If
          End If

        Next

        Return returnValue
      End Function
    End Class

    ''' <summary>
    ''' Checks the reference rows: the reference type in K012, a topography prefix for types
    ''' starting with "1" under GrafikPrAlgo "01", and unique values across all 2DEPAR elements.
    ''' </summary>
    Private Class C07
      Public Sub New(akte As Akte)
        _blP6Akte = akte
        _gdp = akte.GDP
      End Sub
      Private _blP6Akte As Akte
      Private _gdp As GeneralDataProvider

      Public Function Validate(akte As Entities.Akte, feedBack As IFeedBack) As enumReturnCode
        Dim returnValue As enumReturnCode = enumReturnCode.OK
        Dim message As String = Nothing
        ' GrafikPrAlgo from VGAR decides whether the prefix test applies; without a VGAR record it
        ' stays Nothing and the test is off.
        Dim vgartRow As ModelRow = _gdp.ReadRecord("P6.VGAR", akte.MainRow.VGART)
        Dim grafikPrAlgo As String = Nothing

        If vgartRow IsNot Nothing Then
          grafikPrAlgo = vgartRow("GrafikPrAlgo")?.trim
        End If

        ' Values of every 2DEPAR element seen so far, across all reference rows, so a value
        ' repeated in a second 2DEPAR row is also reported.
        Dim akteVerwei As New Dictionary(Of String, Object)
        For akteST03 As Integer = 0 To akte.VerweiAnz - 1

          Dim akteST03Row As ModelRow = akte(New KeyValuePair(Of String, Integer)("AKTE_AKTEST03", akteST03), New KeyValuePair(Of String, Integer)("AKTEST03_VERWEIID", 0))
          Dim verweiDb As String = akteST03Row("VALUEDB")?.trim
          If String.IsNullOrEmpty(verweiDb) = False Then
            ' Only the K012 lookup depends on this permission; the element checks below run even
            ' when the type itself is not editable.
            If akte.AllowEditColumn("VALUEDB", akteST03Row) Then
              Dim row As ModelRow = _gdp.ReadRecord("P6.K012", verweiDb)
              'check if row exist
              If row Is Nothing Then
                message = _gdp.GetTransMessage("~~~~~~~~MFNAID", verweiDb, Nothing, _gdp.GetTransMessage("~~~~~~~~M~~~K012"))
                _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), akteST03Row, "VALUEDB", message, enumMessageType.Fehler)
                returnValue = enumReturnCode.DatenFehler
              End If
            End If

            '1DEPAR ist Liste aus ST01
            If verweiDb.Substring(0, 1) = "1" OrElse String.Equals(verweiDb, "2DEPAR", StringComparison.OrdinalIgnoreCase) Then
              ' verweiDb is non-empty here, so the Substring(0, 1) test above cannot fail;
              ' VerweiElAnz gives the element count of this reference row.
              Dim count As Integer = akte.VerweiElAnz(akteST03) - 1
              For i As Integer = 0 To count
                Dim verwei As ModelRow = akte.AKTEST03ST01Row(akteST03, i, False)
                Dim verweiVal As String = verwei("VERWEI")?.trim
                If String.IsNullOrEmpty(verweiVal) = False Then
                  If akte.AllowEditColumn("VALUEDB", verwei) Then
                    ' The prefix test applies only for GrafikPrAlgo "01" and types starting with
                    ' "1"; for "2DEPAR" only duplicates are checked.
                    If grafikPrAlgo = "01" AndAlso verweiDb.Substring(0, 1) = "1" Then
                      'Prüfen ob Wert mit einem gültigen Topographie-Kz im KY beginnt
                      Dim topographyPrefix As String = Left(verweiVal, 5)
                      Dim result As Double
                      ' The first five characters must parse as a number in the current culture
                      ' and appear somewhere in KyHaupt. "12345-7" passes only if KyHaupt contains
                      ' "12345", and a value shorter than five characters is tested whole.
                      If Not Double.TryParse(topographyPrefix, Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture.NumberFormat, result) OrElse InStr(akte.KyHaupt, topographyPrefix) = 0 Then
                        message = _gdp.GetTransMessage("AKTEP00 MEAVERWEISEL_002", verweiVal)
                        _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), verwei, "VALUEDB", message, enumMessageType.Fehler)
                        returnValue = enumReturnCode.DatenFehler
                      End If
                    End If
                    If String.Equals(verweiDb, "2DEPAR", StringComparison.OrdinalIgnoreCase) Then
                      ' A repeated value gets MEAVERWEISEL_001 with the value and the type row's
                      ' VALUE text; the first occurrence is not reported.
                      If akteVerwei.ContainsKey(verweiVal) Then
                        message = _gdp.GetTransMessage("AKTEP00 MEAVERWEISEL_001", {verweiVal, akteST03Row("VALUE")})
                        _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), akte.AKTEST03ST01Row(akteST03, i, False), "VALUEDB", message, enumMessageType.Fehler)
                        returnValue = enumReturnCode.DatenFehler
                      Else
                        akteVerwei.Add(verweiVal, Nothing)
                      End If
                    End If
                  End If
                End If
              Next
            End If
          End If
        Next

        Return returnValue
      End Function
    End Class
    Private Class C08
      Public Sub New(akte As Akte)
        _blP6Akte = akte
        _gdp = akte.GDP
      End Sub
      Private _blP6Akte As Akte
      Private _gdp As GeneralDataProvider

      Public Function Validate(akte As Entities.Akte, feedBack As IFeedBack) As enumReturnCode
        Dim returnValue As enumReturnCode = enumReturnCode.OK

        Return returnValue
      End Function
    End Class

    ''' <summary>
    ''' Checks each variable field's IDDB in K099 and skips entries whose IDDB is not editable.
    ''' </summary>
    Private Class C10
      Public Sub New(akte As Akte)
        _blP6Akte = akte
        _gdp = akte.GDP
      End Sub
      Private _blP6Akte As Akte
      Private _gdp As GeneralDataProvider

      Public Function Validate(akte As Entities.Akte, feedBack As IFeedBack) As enumReturnCode
        Dim returnValue As enumReturnCode = enumReturnCode.OK
        Dim message As String = Nothing

        For i As Integer = 0 To akte.VarFldAnz - 1

          Dim varFld As ModelRow = akte(New KeyValuePair(Of String, Integer)("AKTE_VARFLDIDBER", i))
          If Not akte.AllowEditColumn("IDDB", varFld) Then
            Continue For
          End If

          Dim varFldIdDb As String = varFld("IDDB")?.trim
          If Not String.IsNullOrEmpty(varFldIdDb) Then
            Dim row As ModelRow = _gdp.ReadRecord("P6.K099", varFldIdDb)
            'check if row exist
            If row Is Nothing Then
              message = _gdp.GetTransMessage("~~~~~~~~MFNAID", varFldIdDb, Nothing, _gdp.GetTransMessage("~~~~~~~~M~~~K099"))
              _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), varFld, "IDDB", message, enumMessageType.Fehler)
              returnValue = enumReturnCode.DatenFehler
            End If
          End If

        Next

        Return returnValue
      End Function
    End Class

    ''' <summary>
    ''' Checks the remark ids in K095AKTE, rejects codes whose OHNEDATUM flag is false, and forbids
    ''' duplicates.
    ''' </summary>
    Private Class C11
      Public Sub New(akte As Akte)
        _blP6Akte = akte
        _gdp = akte.GDP
      End Sub
      Private _blP6Akte As Akte
      Private _gdp As GeneralDataProvider

      Public Function Validate(akte As Entities.Akte, feedBack As IFeedBack) As enumReturnCode
        Dim returnValue As enumReturnCode = enumReturnCode.OK
        Dim message As String

        For i As Integer = 0 To akte.BMerkAnz - 1
          ' Bemerkung
          Dim bMerk As ModelRow = akte(New KeyValuePair(Of String, Integer)("AKTE_BMERKIDBER", i))
          If Not akte.AllowEditColumn("IDDB", bMerk) Then
            Continue For
          End If

          Dim bemerkung As String = akte.BMerkId(i)
          If Not String.IsNullOrEmpty(bemerkung) Then
            Dim row As ModelRow = _gdp.ReadRecord("P6.K095AKTE", bemerkung)
            If row Is Nothing Then
              message = _gdp.GetTransMessage("~~~~~~~~MFNAID", bemerkung, Nothing, _gdp.GetTransMessage("~~~~~~~~M~~~K095AKTE"))
              _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), bMerk, "IDDB", message, enumMessageType.Fehler)
              returnValue = enumReturnCode.DatenFehler
            Else
              'Prüfen: Wenn über Tabelle kein Datum erlaubt dann Fehler '190722
              If CBool(row("OHNEDATUM")) = False Then
                message = _gdp.GetTransMessage("~~~~~~~~MFNAKTE_016", bemerkung)
                _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), bMerk, "IDDB", message, enumMessageType.Fehler)
                returnValue = enumReturnCode.DatenFehler
              End If
            End If
          End If
        Next
        'Doppelte Bemerkungen nicht erlaubt
        If akte.BMerkIdHasDuplicates Then
          ' Duplicates are reported once, on the main row's PKEY, whichever entries repeat; this
          ' test does not depend on edit permission.
          message = _gdp.GetTransMessage("~~~~~~~~MFNAKTE_026", _gdp.GetTransMessage("~~~~~~~~A00012"))
          _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), akte.MainRow, "PKEY", message, enumMessageType.Fehler)
          returnValue = enumReturnCode.DatenFehler
        End If
        Return returnValue
      End Function
    End Class

    Private Class C12
      Public Sub New(akte As Akte)
        _blP6Akte = akte
        _gdp = akte.GDP
      End Sub
      Private _blP6Akte As Akte
      Private _gdp As GeneralDataProvider

      Public Function Validate(akte As Entities.Akte, feedBack As IFeedBack) As enumReturnCode
        Dim returnValue As enumReturnCode = enumReturnCode.OK

        Return returnValue
      End Function

    End Class

    ''' <summary>
    ''' Handles the priority rows. It keeps each row in step with the follow-up file it names,
    ''' checks the land and the required date, counts the complete rows into PRIOANZ, and can
    ''' reorder the rows by date.
    ''' </summary>
    Private Class C14
      Public Sub New(akte As Akte)
        _blP6Akte = akte
        _gdp = akte.GDP
      End Sub
      Private _blP6Akte As Akte
      Private _gdp As GeneralDataProvider

      ''' <summary>
      ''' Per row, the follow-up id is checked first, then the land, number and date are
      ''' synchronized, possibly after a dialog, and then re-read and validated. A second pass
      ''' compares the dates in row order and, after the user agrees, renumbers RowIndex in date
      ''' order.
      ''' </summary>
      Public Function Validate(akte As Entities.Akte, feedBack As IFeedBack) As enumReturnCode
        Dim returnValue As enumReturnCode = enumReturnCode.OK
        Dim message As String = Nothing

        ' Prio

        Dim dtBer As New Lib04.Convert.BerDateConvert
        ' Counts only rows that end up with land, number and date all set; the count is written to
        ' PRIOANZ unless PrioAnzMan is set.
        Dim prioCount As Integer = 0

        For pindex As Integer = 0 To akte.PrioAnz - 1
          Dim prio As ModelRow = akte(New KeyValuePair(Of String, Integer)("AKTE_BV_PRIOAZBER", pindex))
          ' Each priority row has child elements for the follow-up file id, the land, the number
          ' and the date, all read and written through VALUEDB.
          Dim uifolgeRow As ModelRow = akte(prio, New KeyValuePair(Of String, Integer)("BV_PRIOAZBER_PRIOUZBER", 0))

          Dim amtLandRow As ModelRow = akte(prio, New KeyValuePair(Of String, Integer)("BV_PRIOAZBER_PRIOLDBER", 0))
          Dim amtArtRow As ModelRow = akte(prio, New KeyValuePair(Of String, Integer)("BV_PRIOAZBER_PRIOAZBER", 0))
          Dim amtArtDtRow As ModelRow = akte(prio, New KeyValuePair(Of String, Integer)("BV_PRIOAZBER_PRIODTBER", 0))

          Dim ld As String = Nothing
          Dim az As String = Nothing
          Dim azDt As Date = Nothing

          ' When a follow-up file id is given, its record supplies the land and the ANM number and
          ' date that the priority row is compared with.
          Dim aktId As String = uifolgeRow("VALUEDB")?.Trim
          If Not String.IsNullOrEmpty(aktId) Then
            Dim folgeAkte As ModelRow = _gdp.ReadRecord("P6.AKTE", aktId)

            'Check if AKTE exist
            If folgeAkte Is Nothing Then
              message = _gdp.GetTransMessage("~~~~~~~~MFNAID", aktId, Nothing, _gdp.GetTransMessage("~~~~~~~~M~~~AKTE"))
              _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), uifolgeRow, "VALUEDB", message, enumMessageType.Fehler)
              returnValue = enumReturnCode.DatenFehler
            Else


              Dim folgeAkteLand As String = folgeAkte("LANDSL")

              ' Synchronization runs when at least one of land, number and date is editable; each
              ' comparison below checks its own column's permission.
              If akte.AllowEditColumn("VALUEDB", amtLandRow) OrElse akte.AllowEditColumn("VALUEDB", amtArtRow) OrElse akte.AllowEditColumn("VALUEDB", amtArtDtRow) Then

                ld = amtLandRow("VALUEDB")?.trim
                az = amtArtRow("VALUEDB")?.trim
                azDt = dtBer.ConvertFrom(amtArtDtRow("VALUEDB")?.trim)


                Dim amtArtIdBer As New Bereich(3)
                amtArtIdBer.BerString(Nothing) = folgeAkte("AMTAZIDBER")
                Dim amtArtIdDtBer As New Bereich(3)
                amtArtIdDtBer.BerString(Nothing) = folgeAkte("AMTAZDTIDBER")

                ' The ANM entries of the follow-up file's AMTAZIDBER and AMTAZDTIDBER lists; these
                ' are the values written into the row on override.
                Dim amtAZId As String = amtArtIdBer.Item("ANM", 0)
                Dim amtAZDate As Date = dtBer.ConvertFrom(amtArtIdDtBer.Item("ANM", 0))
                Dim reWriteAmtAz As Boolean = False
                If akte.AllowEditColumn("VALUEDB", amtArtRow) Then
                  If Not String.IsNullOrEmpty(az) Then
                    If Not String.Equals(az, amtAZId, StringComparison.OrdinalIgnoreCase) Then
                      reWriteAmtAz = True
                      ' The character class matches word characters, '|', '.' and spaces, and
                      ' Match takes the first run of them. For a follow-up number "EP 1.2/3" this
                      ' gives "EP 1.2", so an entered "ep 1.2" counts as equal and amtAZId keeps
                      ' the shorter text, which is then written. On a real difference the full
                      ' number is restored.
                      Dim regex As New Text.RegularExpressions.Regex("[\w|\.| ]+")
                      If regex.IsMatch(amtAZId) Then
                        Dim cachamtAZId As String = amtAZId
                        amtAZId = regex.Match(amtAZId).ToString
                        reWriteAmtAz = Not String.Equals(az, amtAZId, StringComparison.OrdinalIgnoreCase)
                        If reWriteAmtAz Then amtAZId = cachamtAZId
                      End If
                    End If
                  End If
                End If

                If akte.AllowEditColumn("VALUEDB", amtLandRow) Then
                  If Not String.IsNullOrEmpty(ld) Then
                    ' A land that differs from the follow-up file's LANDSL, ignoring case, also
                    ' marks a difference.
                    If Not String.Equals(ld, folgeAkteLand, StringComparison.OrdinalIgnoreCase) Then
                      reWriteAmtAz = True
                    End If
                  End If
                End If

                ' The date is only compared when number and land agreed, and an empty entered date
                ' never counts as a difference.
                If Not reWriteAmtAz Then
                  If akte.AllowEditColumn("VALUEDB", amtArtDtRow) Then
                    If azDt > CDate(Nothing) Then
                      If azDt <> amtAZDate Then
                        reWriteAmtAz = True
                      End If
                    End If
                  End If
                End If


                Dim override As Boolean = False
                If reWriteAmtAz Then
                  ' On any difference the user is asked whether the row should take the follow-up
                  ' file's values; answering No leaves the entered values as they are.
                  message = _gdp.GetTransMessage("AKTEP00 MEAPRIOEL_01", {_gdp.GetTransMessage("AKTEC89 MKONDENNEPRIODATUM"), _gdp.GetTransMessage("AKTEC89 MKONDENNEPRIOLAND"), _gdp.GetTransMessage("AKTEC89 MKONDENNEPRIONUMMER"), aktId})
                  override = _blP6Akte._userInterActionProvider.MessageBox(message, Nothing, enumButtonMode.YesNo) = enumDialogResult.YES
                Else
                  ' Without a difference the follow-up values are still written, which fills empty
                  ' land, number or date fields from the follow-up file.
                  override = True
                End If


                If override Then
                  reWriteAmtAz = True

                  ' The writes are not gated by edit permission. The date goes back in its stored
                  ' text form, or as Nothing when the follow-up has no ANM date.
                  amtArtRow("VALUEDB") = amtAZId
                  amtLandRow("VALUEDB") = folgeAkteLand
                  amtArtDtRow("VALUEDB") = IIf(amtAZDate = Nothing, Nothing, dtBer.ConvertTo(amtAZDate, Nothing))
                End If

              End If
            End If
          End If

          ' Re-read after any write, so the checks below see the synchronized values.
          ld = amtLandRow("VALUEDB")?.Trim
          az = amtArtRow("VALUEDB")?.Trim
          azDt = dtBer.ConvertFrom(amtArtDtRow("VALUEDB")?.Trim)

          If Not String.IsNullOrEmpty(ld) Then
            Dim landRow As ModelRow = _gdp.ReadRecord("P6.LAND", ld)
            If landRow Is Nothing Then
              message = _gdp.GetTransMessage("~~~~~~~~MFNAID", ld, Nothing, _gdp.GetTransMessage("~~~~~~~~M~~~LAND"))
              _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), amtLandRow, "VALUEDB", message, enumMessageType.Fehler)
              returnValue = enumReturnCode.DatenFehler
            End If
          End If

          If akte.AllowEditColumn("VALUEDB", amtArtDtRow) Then
            ' A date is required when the date is editable and empty while a number, a follow-up
            ' id or a land is set. A land "DE" alone without a date gives MFNAKTE_040.
            If azDt = Date.MinValue AndAlso (Not (String.IsNullOrEmpty(az) AndAlso String.IsNullOrEmpty(aktId)) OrElse Not String.IsNullOrEmpty(ld)) Then
              message = _gdp.GetTransMessage("~~~~~~~~MFNAKTE_040", {_gdp.GetTransMessage("AKTEC89 MKONDENNEPRIODATUM"), _gdp.GetTransMessage("AKTE    MPRIO")})
              _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), amtArtDtRow, "VALUEDB", message, enumMessageType.Fehler)
              returnValue = enumReturnCode.DatenFehler
            End If
          End If

          If Not String.IsNullOrEmpty(ld) AndAlso
             Not String.IsNullOrEmpty(az) AndAlso
             azDt > Date.MinValue Then
            prioCount += 1
          End If

        Next

        'prioCount in Feld schreiben:
        If Not akte.PrioAnzMan Then
          akte.MainRow.PRIOANZ = CDbl(prioCount)
        End If

        ' Shows the out-of-order question and returns True for Yes; it is invoked at most once per
        ' run.
        Dim cachNotAskMoreOnce As System.Func(Of Boolean) = Function()
                                                              message = _gdp.GetTransMessage("~~~~~~~~MFNAKTE_039", {_gdp.GetTransMessage("AKTEC89 MKONDENNEPRIODATUM"), _gdp.GetTransMessage("AKTE    MPRIO")})
                                                              message &= vbNewLine & _gdp.GetTransMessage("AKTEP00 MBUBBLESORTC14_1")
                                                              Return _blP6Akte._userInterActionProvider.MessageBox(message, Nothing, enumButtonMode.YesNo) = enumDialogResult.YES
                                                            End Function

        Dim isChronologischesDatum As Boolean = False
        Dim rowDatePairs As New Dictionary(Of ModelRow, Date)
        Dim previousPrioDate As Date = Nothing

        ' 1st run: generate dictionary with <ModelRow, Date> pairs, abort if dates are not in order
        For pindex As Integer = 0 To akte.PrioAnz - 1
          Dim prio As ModelRow = akte(New KeyValuePair(Of String, Integer)("AKTE_BV_PRIOAZBER", pindex))
          Dim prioDateRow As ModelRow = akte(prio, New KeyValuePair(Of String, Integer)("BV_PRIOAZBER_PRIODTBER", 0))
          ' Rows without a date get Date.MaxValue, so they sort last, and a dated row after an
          ' undated one counts as out of order.
          Dim priodate As Date = Date.MaxValue
          If Not String.IsNullOrEmpty(prioDateRow("VALUEDB")) Then
            priodate = dtBer.ConvertFrom(prioDateRow("VALUEDB"))
          End If
          rowDatePairs.Add(prio, priodate)
          ' previousPrioDate starts at Date.MinValue, so the first row never triggers the
          ' question. After one Yes no more questions follow; No stops the scan and nothing is
          ' reordered.
          If Not isChronologischesDatum AndAlso priodate < previousPrioDate Then
            If cachNotAskMoreOnce.Invoke() = False Then
              Exit For
            End If
            isChronologischesDatum = True
          End If
          previousPrioDate = priodate
        Next

        ' 2nd run: sort dictionary and write new row indexes
        If isChronologischesDatum Then
          Dim i As Integer = 0
          ' OrderBy is stable, so rows with equal dates keep their order. RowIndex is renumbered
          ' from 0: a later date followed by an earlier one becomes indexes 1 and 0.
          For Each rowDatePair As KeyValuePair(Of ModelRow, Date) In rowDatePairs.OrderBy(Function(row) row.Value)
            rowDatePair.Key.RowIndex = i
            i += 1
          Next
        End If

        Return returnValue

      End Function
    End Class

    ''' <summary>
    ''' Checks the official number entries: the id in K090AKTE, the number against the masks held in
    ''' the file's LAND record, and the AmtAzIdIsBusy flag.
    ''' </summary>
    Private Class C15
      Public Sub New(akte As Akte)
        _blP6Akte = akte
        _gdp = akte.GDP
      End Sub
      Private _blP6Akte As Akte
      Private _gdp As GeneralDataProvider
      ''' <summary>
      ''' Cache of masks per number id, filled on the first LandAmtAzMask access of this instance.
      ''' </summary>
      Private _landAmtAzMasks As Dictionary(Of String, List(Of LandAmtAzMaskInfo)) = Nothing

      Public Function Validate(akte As Entities.Akte, feedBack As IFeedBack) As enumReturnCode
        Dim returnValue As enumReturnCode = enumReturnCode.OK
        Dim message As String

        Dim vgartRow As ModelRow = _gdp.ReadRecord("P6.VGAR", akte.MainRow.VGART)
        ' PRÜFALGO of VGAR; a mask applies only when its own PruefAlgo equals this value.
        Dim pruefAlgo As String = vgartRow?("PRÜFALGO")

        For i As Integer = 0 To akte.AmtAZAnz - 1
          Dim sysid As String = akte.AmtAZId(i)?.Trim

          Dim amtAzRow As ModelRow = _gdp.ReadRecord("P6.K090AKTE", sysid)
          Dim amtAz As ModelRow = akte(New KeyValuePair(Of String, Integer)("AKTE_BV_AMTAZIDBER", i))

          ' Unknown ids are reported only when the id is editable and non-empty. An id without a
          ' K090AKTE record, an empty one included, skips the mask test.
          If akte.AllowEditColumn("IDDB", amtAz) AndAlso amtAzRow Is Nothing AndAlso Not String.IsNullOrEmpty(sysid) Then
            message = _gdp.GetTransMessage("~~~~~~~~MFNAID", sysid, Nothing, _gdp.GetTransMessage("~~~~~~~~M~~~K090AKTE"))
            _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), amtAz, "IDDB", message, enumMessageType.Fehler)
            returnValue = enumReturnCode.DatenFehler
          End If

          If amtAzRow Is Nothing Then
            Continue For
          End If

          ' The element row is the first child of this entry's AMTAZIDBER relation and holds the
          ' number in VALUEDB.
          Dim amtAzEl As ModelRow = amtAz.GetChildRows(amtAz.Table.Relations("BV_AMTAZIDBER_AMTAZIDBER"))(0)
          If akte.AllowEditColumn("VALUEDB", amtAzEl) Then
            If Not String.IsNullOrEmpty(akte.AmtAZEl(i)) Then
              If Not String.IsNullOrEmpty(akte.MainRow.LANDSL) Then
                For Each maskInfo As LandAmtAzMaskInfo In LandAmtAzMask(akte.MainRow.LANDSL, sysid)
                  If maskInfo.IsValid Then
                    If pruefAlgo = maskInfo.PruefAlgo AndAlso Not maskInfo.Mask Is Nothing Then
                      ' A mask applies to undated numbers and to dated ones from StartTime through
                      ' EndTime inclusive; an EndTime that could not be parsed stays
                      ' Date.MaxValue, so the window stays open.
                      If akte.AmtAZDt(i) = Date.MinValue OrElse (akte.AmtAZDt(i) >= maskInfo.StartTime AndAlso Not akte.AmtAZDt(i) > maskInfo.EndTime) Then
                        ' IsMatch finds a match anywhere in the number unless the mask itself is
                        ' anchored; each mask that fails adds its own error, showing the FNMask
                        ' text.
                        If Not maskInfo.Mask.IsMatch(akte.AmtAZEl(i)) Then
                          'AKTEP00 MEAAMTZEI_01,~~~~~~~~A03553,~~~~~~~~A00072,"Maskenprüfung fehlgeschlagen für AmtAzNr.  für Kopf-Staatengruppenkz. |M=~~~LAND| |V=| und Maske |V=|"
                          message = _gdp.GetTransMessage("AKTEP00 MEAAMTZEI_01", {akte.AmtAZEl(i), _gdp.GetTransMessage("~~~~~~~~M~~~LAND"), akte.MainRow.LANDSL, maskInfo.FNMask})
                          _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), amtAzEl, "VALUEDB", message, enumMessageType.Fehler)
                          returnValue = enumReturnCode.DatenFehler
                        End If
                      End If
                    End If
                  End If
                Next
              End If
            End If
          End If
        Next

        If akte.AmtAzIdIsBusy Then
          ' Reported on the main row's PKEY with MFNAKTE_026, the key C11 uses for duplicate
          ' remarks, but with a different argument text.
          message = _gdp.GetTransMessage("~~~~~~~~MFNAKTE_026", _gdp.GetTransMessage("AKTEC95 MCREATEDICTFEGRUS_C15"))
          _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), akte.MainRow, "PKEY", message, enumMessageType.Fehler)
          returnValue = enumReturnCode.DatenFehler
        End If


        Return returnValue
      End Function

      ''' <summary>
      ''' Builds the lookup on first access from the LAND record of the land passed at that time.
      ''' Later calls reuse the cached dictionary whatever land they pass; within Validate the land
      ''' passed is always the file's LANDSL.
      ''' </summary>
      Private ReadOnly Property LandAmtAzMask(land As String, amtAzId As String) As List(Of LandAmtAzMaskInfo)
        Get

          If _landAmtAzMasks Is Nothing Then
            _landAmtAzMasks = New Dictionary(Of String, List(Of LandAmtAzMaskInfo))

            Dim landRow As ModelRow = _gdp.ReadRecord("P6.LAND", land)
            ' Without a LAND record, or with an empty AMTAZIDBER, the dictionary stays empty and
            ' every lookup returns an empty list, so no mask is checked.
            If landRow IsNot Nothing AndAlso Not String.IsNullOrEmpty(CStr(landRow("AMTAZIDBER"))) Then

              ' The six lists are parallel: position i of AMTAZIDBER pairs with position i of
              ' PRUEFALGOBER, ZEITSTARTBER, ZEITENDEBER, MASKEBER and FNMASKEBER.
              Dim amtAzBerId As New Bereich(0)
              amtAzBerId.BerString(Nothing) = CStr(landRow("AMTAZIDBER"))

              Dim pruefAlgoBer As New Bereich(0)
              pruefAlgoBer.BerString(Nothing) = CStr(landRow("PRUEFALGOBER"))

              Dim startTimeBer As New Bereich(0)
              startTimeBer.BerString(Nothing) = CStr(landRow("ZEITSTARTBER"))

              Dim endTimeBer As New Bereich(0)
              endTimeBer.BerString(Nothing) = CStr(landRow("ZEITENDEBER"))

              Dim maskeBer As New Bereich(0)
              maskeBer.BerString(Nothing) = CStr(landRow("MASKEBER"))

              Dim fnMaskeBer As New Bereich(0)
              fnMaskeBer.BerString(Nothing) = CStr(landRow("FNMASKEBER"))

              For i As Integer = 0 To amtAzBerId.Count - 1
                If Not String.IsNullOrEmpty(amtAzBerId.Item(i)) Then

                  Dim maskInfo As New LandAmtAzMaskInfo(pruefAlgoBer.Item(i),
                                                    startTimeBer.Item(i),
                                                   endTimeBer.Item(i),
                                                   maskeBer.Item(i),
                                                   fnMaskeBer.Item(i))

                  ' An id may occur at several positions; each occurrence adds one more mask to
                  ' the same list.
                  If _landAmtAzMasks.ContainsKey(amtAzBerId.Item(i)) Then
                    _landAmtAzMasks(amtAzBerId.Item(i)).Add(maskInfo)
                  Else
                    _landAmtAzMasks.Add(amtAzBerId.Item(i), New List(Of LandAmtAzMaskInfo)({maskInfo}))
                  End If
                End If
              Next
            End If

          End If

          Dim maskList As List(Of LandAmtAzMaskInfo) = Nothing

          _landAmtAzMasks.TryGetValue(amtAzId, maskList)

          ' An id with no masks gets a new empty list, so the caller's loop simply does nothing.
          Return If(maskList, New List(Of LandAmtAzMaskInfo))

        End Get
      End Property
      ''' <summary>
      ''' One mask rule. The start date and the mask are required: if either cannot be built, the
      ''' constructor returns early and IsValid stays False. Dates are read as yyyyMMdd from the
      ''' first eight characters.
      ''' </summary>
      Private Class LandAmtAzMaskInfo
        Public Sub New(pruefAlgo As String,
                 startTime As String,
                 endTime As String,
                 mask As String,
                 fnMask As String)

          _PruefAlgo = pruefAlgo
          _FNMask = fnMask
          Try
            ' Substring throws for short or Nothing text, and the implicit string-to-Integer
            ' conversion throws for non-digits; any such failure, or an invalid pattern, ends
            ' construction here.
            _StartTime = New Date(startTime.Substring(0, 4), startTime.Substring(4, 2), startTime.Substring(6, 2))
            _Mask = New Text.RegularExpressions.Regex(mask)
          Catch ex As Exception
            Exit Sub
          End Try
          _IsValid = True
          Try
            ' The end date is optional; if it cannot be parsed, EndTime keeps its Date.MaxValue
            ' default.
            _EndTime = New Date(endTime.Substring(0, 4), endTime.Substring(4, 2), endTime.Substring(6, 2))
          Catch ex As Exception
          End Try
        End Sub
        Public ReadOnly Property IsValid As Boolean
        Public ReadOnly Property PruefAlgo As String
        Public ReadOnly Property StartTime As Date
        Public ReadOnly Property EndTime As Date = Date.MaxValue
        Public ReadOnly Property Mask As Text.RegularExpressions.Regex
        Public ReadOnly Property FNMask As String
      End Class
    End Class

    Private Class C16
      Public Sub New(akte As Akte)
        _blP6Akte = akte
        _gdp = akte.GDP
      End Sub
      Private _blP6Akte As Akte
      Private _gdp As GeneralDataProvider

      Public Function Validate(akte As Entities.Akte, feedBack As IFeedBack) As enumReturnCode
        Dim returnValue As enumReturnCode = enumReturnCode.OK


        Return returnValue
      End Function
    End Class

    Private Class C17
      Public Sub New(akte As Akte)
        _blP6Akte = akte
        _gdp = akte.GDP
      End Sub
      Private _blP6Akte As Akte
      Private _gdp As GeneralDataProvider
      Public Function Validate(akte As Entities.Akte, feedBack As IFeedBack) As enumReturnCode
        Dim returnValue As enumReturnCode = enumReturnCode.OK


        Return returnValue
      End Function
    End Class

    ''' <summary>
    ''' Checks each result entry's court in K097, procedure type in K062, text in K061 and ZNr in
    ''' K060, each only when its element is editable.
    ''' </summary>
    Private Class C18
      Public Sub New(akte As Akte)
        _blP6Akte = akte
        _gdp = akte.GDP
      End Sub
      Private _blP6Akte As Akte
      Private _gdp As GeneralDataProvider

      Public Function Validate(akte As Entities.Akte, feedBack As IFeedBack) As enumReturnCode
        Dim returnValue As enumReturnCode = enumReturnCode.OK
        Dim message As String


        For i As Integer = 0 To akte.ErgAnz - 1
          Dim gericht As ModelRow = akte(New KeyValuePair(Of String, Integer)("AKTE_BV_ERGGERICHTBER", i), New KeyValuePair(Of String, Integer)("BV_ERGGERICHTBER_ERGGERICHTBER", 0))
          If akte.AllowEditColumn("VALUEDB", gericht) Then
            Dim gerichtId As String = akte.ErgGericht(i)?.Trim
            If Not String.IsNullOrEmpty(gerichtId) Then
              Dim row As ModelRow = _gdp.ReadRecord("P6.K097", gerichtId)
              'check if row exist
              If row Is Nothing Then
                message = _gdp.GetTransMessage("~~~~~~~~MFNAID", gerichtId, Nothing, _gdp.GetTransMessage("~~~~~~~~M~~~K097"))
                _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), gericht, "VALUEDB", message, enumMessageType.Fehler)
                returnValue = enumReturnCode.DatenFehler
              End If
            End If
          End If

          gericht = akte(New KeyValuePair(Of String, Integer)("AKTE_BV_ERGGERICHTBER", i), New KeyValuePair(Of String, Integer)("BV_ERGGERICHTBER_ERGVERFARTBER", 0))
          If akte.AllowEditColumn("VALUEDB", gericht) Then
            Dim ergVerfArt As String = akte.ErgVerfArt(i)?.Trim
            If Not String.IsNullOrEmpty(ergVerfArt) Then
              Dim row As ModelRow = _gdp.ReadRecord("P6.K062", ergVerfArt)
              'check if row exist
              If row Is Nothing Then
                message = _gdp.GetTransMessage("~~~~~~~~MFNAID", ergVerfArt, Nothing, _gdp.GetTransMessage("~~~~~~~~M~~~K062"))
                _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), gericht, "VALUEDB", message, enumMessageType.Fehler)
                returnValue = enumReturnCode.DatenFehler
              End If
            End If
          End If

          gericht = akte(New KeyValuePair(Of String, Integer)("AKTE_BV_ERGGERICHTBER", i), New KeyValuePair(Of String, Integer)("BV_ERGGERICHTBER_ERGTXTBER", 0))
          If akte.AllowEditColumn("VALUEDB", gericht) Then
            Dim ergTxt As String = akte.ErgTxt(i)?.Trim
            If Not String.IsNullOrEmpty(ergTxt) Then
              Dim row As ModelRow = _gdp.ReadRecord("P6.K061", ergTxt)
              'check if row exist
              If row Is Nothing Then
                message = _gdp.GetTransMessage("~~~~~~~~MFNAID", ergTxt, Nothing, _gdp.GetTransMessage("~~~~~~~~M~~~K061"))
                _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), gericht, "VALUEDB", message, enumMessageType.Fehler)
                returnValue = enumReturnCode.DatenFehler
              End If
            End If
          End If

          ' The ZNr is only checked when a court is given for that result, whether or not the
          ' court element is editable.
          If Not String.IsNullOrEmpty(akte.ErgGericht(i)?.Trim) Then
            gericht = akte(New KeyValuePair(Of String, Integer)("AKTE_BV_ERGGERICHTBER", i), New KeyValuePair(Of String, Integer)("BV_ERGGERICHTBER_ERGZNRBER", 0))
            If akte.AllowEditColumn("VALUEDB", gericht) Then
              Dim ergZnr As String = akte.ErgZNr(i)?.Trim
              If Not String.IsNullOrEmpty(ergZnr) Then
                Dim row As ModelRow = _gdp.ReadRecord("P6.K060", ergZnr)
                'check if row exist
                If row Is Nothing Then
                  message = _gdp.GetTransMessage("~~~~~~~~MFNAID", ergZnr, Nothing, _gdp.GetTransMessage("~~~~~~~~M~~~K060"))
                  _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), gericht, "VALUEDB", message, enumMessageType.Fehler)
                  returnValue = enumReturnCode.DatenFehler
                End If
              End If
            End If
          End If
        Next

        Return returnValue
      End Function
    End Class

    ''' <summary>
    ''' Checks the land prefix of each class entry and, unless the count is set by hand, normalizes
    ''' the class list and writes its count.
    ''' </summary>
    Private Class C19
      Public Sub New(akte As Akte)
        _blP6Akte = akte
        _gdp = akte.GDP
      End Sub
      Private _blP6Akte As Akte
      Private _gdp As GeneralDataProvider

      Public Function Validate(akte As Entities.Akte, feedBack As IFeedBack) As enumReturnCode
        Dim returnValue As enumReturnCode = enumReturnCode.OK
        Dim message As String

        ' AUSWGR of VGAR; for "GS" and "DS" class ranges are not expanded.
        Dim vgartRow As ModelRow = _gdp.ReadRecord("P6.VGAR", akte.MainRow.VGART)
        Dim auswgr As String = Nothing

        If vgartRow IsNot Nothing Then
          auswgr = vgartRow("AUSWGR")?.trim
        End If

        For i As Integer = 0 To akte.KlassMrAnz - 1
          Dim kmr As ModelRow = akte(New KeyValuePair(Of String, Integer)("AKTE_BV_KLASSMRBER", i))
          Dim kmrk As ModelRow = akte(kmr, New KeyValuePair(Of String, Integer)("BV_KLASSMRBER_KLASSMRBER", 0))
          Dim kmrAnz As ModelRow = akte(kmr, New KeyValuePair(Of String, Integer)("BV_KLASSMRBER_KLASSMRANZBER", 0))
          Dim kmrAnzMan As ModelRow = akte(kmr, New KeyValuePair(Of String, Integer)("BV_KLASSMRBER_KLASSMRANZMANBER", 0))
          ' Nothing in this entry is checked or changed unless the class element is editable.
          If akte.AllowEditColumn("VALUEDB", kmrk) Then
            Dim kmrVal As String = kmrk("VALUEDB")
            Dim land As String = ""
            Dim klasse As String = Nothing
            If Not String.IsNullOrEmpty(kmrVal) Then
              ' The first two characters are the land and the rest is the class list: "DE1-3 5"
              ' gives land "DE" and classes "1-3 5". A value of two characters or fewer has no
              ' classes.
              land = Left(kmrVal, 2).Trim
              If String.IsNullOrEmpty(land) Then land = ""
              If kmrVal.Length > 2 Then klasse = kmrVal.Substring(2)?.Trim
            End If
            If Not String.IsNullOrEmpty(land) Then
              Dim row As ModelRow = _gdp.ReadRecord("P6.LAND", land)
              'check if row exist
              If row Is Nothing Then
                message = _gdp.GetTransMessage("~~~~~~~~MFNAID", land, Nothing, _gdp.GetTransMessage("~~~~~~~~M~~~LAND"))
                _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), kmrk, "VALUEDB", message, enumMessageType.Fehler)
                returnValue = enumReturnCode.DatenFehler
              End If
            End If
            ' An empty manual-count flag counts as False, so the class text is normalized and
            ' counted unless KLASSMRANZMANBER is set.
            If Not CBool(IIf(String.IsNullOrEmpty(kmrAnzMan("VALUEDB")), 0, kmrAnzMan("VALUEDB"))) Then
              If auswgr <> "GS" AndAlso auswgr <> "DS" Then
                klasse = ReplaceClassBer(klasse)
              End If

              ' Runs of whitespace collapse to one space and the count is separators plus one: "01
              ' 02 03 5" gives 4, and no classes give 0.
              Dim wordCount As Integer = 0
              Dim regex As New Text.RegularExpressions.Regex("\s+")
              If Not String.IsNullOrEmpty(klasse) Then
                klasse = regex.Replace(klasse, " ")?.Trim
                wordCount = regex.Matches(klasse).Count + 1
              End If

              ' The land is padded to two characters before the classes, so "DE" and "01 02 03 5"
              ' become "DE01 02 03 5", and an empty land gives two leading spaces.
              kmrk("VALUEDB") = land + Space(2 - land.Length) + klasse
              If akte.AllowEditColumn("VALUEDB", kmrAnz) Then
                kmrAnz("VALUEDB") = wordCount
              End If
            End If
          End If
        Next 'KlassMrAnz


        Return returnValue
      End Function

      ''' <summary>
      ''' Replaces each range of number, "bis", "-" or "to", number (ignoring case and spaces) with
      ''' its classes as two-digit numbers. "1-3 5" becomes "01 02 03 5" and "5 bis 3" becomes "03
      ''' 04 05"; numbers outside ranges keep their form.
      ''' </summary>
      Private Function ReplaceClassBer(ByVal value As String) As String
        Dim returnValue As String = value
        If Not String.IsNullOrEmpty(returnValue) Then
          ' Any exception, such as a number too large for CInt, ends the loop; replacements made
          ' before it remain in returnValue.
          Try
            Dim rgx As New Text.RegularExpressions.Regex("(\s*(?<von>\d+)(\s*)(bis|\-|to)(\s*)(?<bis>\d+)\s*)", Text.RegularExpressions.RegexOptions.IgnoreCase)
            Dim shift As Integer = 0
            For Each m As Text.RegularExpressions.Match In rgx.Matches(returnValue)
              If m.Success Then
                Dim newValue As String = ""
                Dim firstClass As Integer = CInt(m.Groups("von").Value)
                Dim lastClass As Integer = CInt(m.Groups("bis").Value)
                ' Reversed bounds are swapped, so the range is always expanded upwards.
                If firstClass > lastClass Then
                  firstClass = CInt(m.Groups("bis").Value)
                  lastClass = CInt(m.Groups("von").Value)
                End If
                ' Equal bounds give a single class: "4-4" becomes "04".
                If Not firstClass = lastClass Then
                  For i As Integer = firstClass To lastClass
                    newValue &= String.Format(" {0:00}", i)
                  Next
                Else
                  newValue = String.Format(" {0:00} ", firstClass)
                End If

                ' Only the text of this match is replaced. Its position is moved by the length
                ' change of the earlier replacements.
                Dim start As Integer = m.Index + shift + m.Value.Length - m.Value.TrimStart.Length
                returnValue = returnValue.Remove(start, m.Value.Trim.Length).Insert(start, newValue.Trim)
                shift += newValue.Trim.Length - m.Value.Trim.Length
              End If
            Next
          Catch
          End Try
        End If

        Return returnValue
      End Function
    End Class

    ''' <summary>
    ''' Checks AKFAMSLUEBW against the file's own PKEY, depending on the AUSWGR of the VGAR record.
    ''' </summary>
    Private Class C20
      Public Sub New(akte As Akte)
        _blP6Akte = akte
        _gdp = akte.GDP
      End Sub
      Private _blP6Akte As Akte
      Private _gdp As GeneralDataProvider

      Public Function Validate(akte As Entities.Akte, feedBack As IFeedBack) As enumReturnCode
        Dim returnValue As enumReturnCode = enumReturnCode.OK
        Dim message As String = Nothing

        Dim vgartRow As ModelRow = _gdp.ReadRecord("P6.VGAR", akte.MainRow.VGART)
        Dim auswgr As String = Nothing

        If vgartRow IsNot Nothing Then
          auswgr = vgartRow("AUSWGR")?.trim
        End If

        'Anlegen für FMLT, kondeAm, Ummeldung
        If String.Equals(auswgr, "UA", StringComparison.OrdinalIgnoreCase) Then
          ' For AUSWGR "UA" an empty AKFAMSLUEBW defaults to the file's own PKEY, and any other
          ' value is an error, so the field must name the file itself.
          If String.IsNullOrEmpty(akte.MainRow.AKFAMSLUEBW) Then
            akte.MainRow.AKFAMSLUEBW = akte.MainRow.PKEY
          End If
          If Not String.Equals(akte.MainRow.AKFAMSLUEBW, akte.MainRow.PKEY, StringComparison.OrdinalIgnoreCase) Then
            message = _gdp.GetTransMessage("~~~~~~~~MFNAKTE_044")
            _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), akte.MainRow, "AKFAMSLUEBW", message, enumMessageType.Fehler)
            returnValue = enumReturnCode.DatenFehler
          End If
        ElseIf String.Equals(auswgr, "UG", StringComparison.OrdinalIgnoreCase) Then
          ' For "UG" the field must be filled; other AUSWGR values leave it unchecked.
          If String.IsNullOrEmpty(akte.MainRow.AKFAMSLUEBW) Then
            message = _gdp.GetTransMessage("~~~~~~~~MFNAKTE_045")
            _blP6Akte.AddFeedback(feedBack, akte.MainRow.PKEY(), akte.MainRow, "AKFAMSLUEBW", message, enumMessageType.Fehler)
            returnValue = enumReturnCode.DatenFehler
          End If
        End If

        Return returnValue
      End Function
    End Class

    Private Class C21
      Public Sub New(akte As Akte)
        _blP6Akte = akte
        _gdp = akte.GDP
      End Sub
      Private _blP6Akte As Akte
      Private _gdp As GeneralDataProvider

      Public Function Validate(akte As Entities.Akte, feedBack As IFeedBack) As enumReturnCode
        Dim returnValue As enumReturnCode = enumReturnCode.OK
        Dim message As String = Nothing

        Return returnValue
      End Function
    End Class

  End Class


End Namespace
