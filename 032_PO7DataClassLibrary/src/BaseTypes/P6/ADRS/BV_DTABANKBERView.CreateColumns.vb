' Builds the flat column set of a view over twelve typed source tables, each reached by a string
' key in the inherited `_Tables` collection. `CreateColumns` first resolves all twelve tables. It
' then, table by table, wraps five columns of each: VALUE, VALUEFIC, VALUEQMODE,
' VALUEINFOCONDPARAM and VALUEDB. Each wrapper is a `ModelColumn(Of String, String)` named after
' its table and column, kept in a field and added to the inherited `Columns`, giving 12 × 5 = 60
' columns. The table entries must already be in `_Tables` under these keys before this method
' runs.
Imports ObroFen.Data
Imports ObroFen.Collections.Generic
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.ADRS
Partial Public Class BV_DTABANKBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Overrides the base `ModelView` hook, so the base class decides when this runs. Every lookup
    ''' here reads `_Tables`, so that collection must be filled first.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

    ' `_Tables` is cast to `PeerToPeerDictionary(Of String, ModelTable)` to read an entry by key,
    ' then downcast to the nested table type so its typed column properties can be used. An entry
    ' of the wrong type makes `CType` throw `InvalidCastException` here, before any column is
    ' added.
    Dim ts_DTABANKBEZBER As BV_DTABANKBERView.DTABANKBEZBERTable = CType(CType(_Tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("DTABANKBEZBER"),BV_DTABANKBERView.DTABANKBEZBERTable)
    ' The same two-step cast repeats for each table. The key string must match the one used when
    ' the table was put into `_Tables`, or the wrong entry or none is read.
    Dim ts_DTABANKSTRBER As BV_DTABANKBERView.DTABANKSTRBERTable = CType(CType(_Tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("DTABANKSTRBER"),BV_DTABANKBERView.DTABANKSTRBERTable)
    Dim ts_DTABANKORTBER As BV_DTABANKBERView.DTABANKORTBERTable = CType(CType(_Tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("DTABANKORTBER"),BV_DTABANKBERView.DTABANKORTBERTable)
    Dim ts_DTABANKLANDBER As BV_DTABANKBERView.DTABANKLANDBERTable = CType(CType(_Tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("DTABANKLANDBER"),BV_DTABANKBERView.DTABANKLANDBERTable)
    Dim ts_DTABANKBLZBER As BV_DTABANKBERView.DTABANKBLZBERTable = CType(CType(_Tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("DTABANKBLZBER"),BV_DTABANKBERView.DTABANKBLZBERTable)
    Dim ts_DTABANKKTONRBER As BV_DTABANKBERView.DTABANKKTONRBERTable = CType(CType(_Tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("DTABANKKTONRBER"),BV_DTABANKBERView.DTABANKKTONRBERTable)
    Dim ts_DTABANKWSLBER As BV_DTABANKBERView.DTABANKWSLBERTable = CType(CType(_Tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("DTABANKWSLBER"),BV_DTABANKBERView.DTABANKWSLBERTable)
    Dim ts_DTAZAHLARTBER As BV_DTABANKBERView.DTAZAHLARTBERTable = CType(CType(_Tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("DTAZAHLARTBER"),BV_DTABANKBERView.DTAZAHLARTBERTable)
    Dim ts_DTAWEISUNGBER As BV_DTABANKBERView.DTAWEISUNGBERTable = CType(CType(_Tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("DTAWEISUNGBER"),BV_DTABANKBERView.DTAWEISUNGBERTable)
    Dim ts_DTAKOSTVERBER As BV_DTABANKBERView.DTAKOSTVERBERTable = CType(CType(_Tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("DTAKOSTVERBER"),BV_DTABANKBERView.DTAKOSTVERBERTable)
    Dim ts_DTAMNDNRBER As BV_DTABANKBERView.DTAMNDNRBERTable = CType(CType(_Tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("DTAMNDNRBER"),BV_DTABANKBERView.DTAMNDNRBERTable)
    ' If a lookup yields `Nothing`, `CType` passes it through without error. The failure then
    ' appears only as a `NullReferenceException` when that table's first column is built. For a
    ' missing DTAMNDDTBER, that would come after 55 columns are already in `Columns`.
    Dim ts_DTAMNDDTBER As BV_DTABANKBERView.DTAMNDDTBERTable = CType(CType(_Tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("DTAMNDDTBER"),BV_DTABANKBERView.DTAMNDDTBERTable)

			' Names follow the pattern table key, underscore, source column name. Because every
			' table key differs, all 60 names differ. The constructor receives the source column,
			' so the view column is tied to the table resolved above rather than to a copy of its
			' name.
			_DTABANKBEZBER_VALUEColumn = New ModelColumn(Of String, String)("DTABANKBEZBER_VALUE", ts_DTABANKBEZBER.VALUEColumn)
			' The field is assigned before `Add`, so the field and the `Columns` entry are the
			' same object. Code reading either one sees the same column.
			Columns.Add(_DTABANKBEZBER_VALUEColumn)

			' Second of five per table. The name pairs the table prefix with the suffix, for
			' example "DTABANKBEZBER" + "_" + "VALUEFIC" gives "DTABANKBEZBER_VALUEFIC".
			_DTABANKBEZBER_VALUEFICColumn = New ModelColumn(Of String, String)("DTABANKBEZBER_VALUEFIC", ts_DTABANKBEZBER.VALUEFICColumn)
			Columns.Add(_DTABANKBEZBER_VALUEFICColumn)

			' Third of the five, wrapping the table's VALUEQMODE column under the same naming
			' pattern.
			_DTABANKBEZBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("DTABANKBEZBER_VALUEQMODE", ts_DTABANKBEZBER.VALUEQMODEColumn)
			Columns.Add(_DTABANKBEZBER_VALUEQMODEColumn)

			' Fourth of the five. The view name repeats the source suffix unchanged, so a renamed
			' source property needs the matching string changed here too.
			_DTABANKBEZBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DTABANKBEZBER_VALUEINFOCONDPARAM", ts_DTABANKBEZBER.VALUEINFOCONDPARAMColumn)
			Columns.Add(_DTABANKBEZBER_VALUEINFOCONDPARAMColumn)

			' Last of the five for this table, so columns 1 to 5 of the 60 are now in `Columns`.
			_DTABANKBEZBER_VALUEDBColumn = New ModelColumn(Of String, String)("DTABANKBEZBER_VALUEDB", ts_DTABANKBEZBER.VALUEDBColumn)
			Columns.Add(_DTABANKBEZBER_VALUEDBColumn)

			' Second table block, adding columns 6 to 10. It reads `ts_DTABANKSTRBER`, so that
			' lookup must have succeeded.
			_DTABANKSTRBER_VALUEColumn = New ModelColumn(Of String, String)("DTABANKSTRBER_VALUE", ts_DTABANKSTRBER.VALUEColumn)
			Columns.Add(_DTABANKSTRBER_VALUEColumn)

			_DTABANKSTRBER_VALUEFICColumn = New ModelColumn(Of String, String)("DTABANKSTRBER_VALUEFIC", ts_DTABANKSTRBER.VALUEFICColumn)
			Columns.Add(_DTABANKSTRBER_VALUEFICColumn)

			_DTABANKSTRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("DTABANKSTRBER_VALUEQMODE", ts_DTABANKSTRBER.VALUEQMODEColumn)
			Columns.Add(_DTABANKSTRBER_VALUEQMODEColumn)

			_DTABANKSTRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DTABANKSTRBER_VALUEINFOCONDPARAM", ts_DTABANKSTRBER.VALUEINFOCONDPARAMColumn)
			Columns.Add(_DTABANKSTRBER_VALUEINFOCONDPARAMColumn)

			_DTABANKSTRBER_VALUEDBColumn = New ModelColumn(Of String, String)("DTABANKSTRBER_VALUEDB", ts_DTABANKSTRBER.VALUEDBColumn)
			Columns.Add(_DTABANKSTRBER_VALUEDBColumn)

			' Third block, columns 11 to 15. The name here is "DTABANKORTBER_VALUE", and the other
			' four in this block add their suffixes to the same prefix.
			_DTABANKORTBER_VALUEColumn = New ModelColumn(Of String, String)("DTABANKORTBER_VALUE", ts_DTABANKORTBER.VALUEColumn)
			Columns.Add(_DTABANKORTBER_VALUEColumn)

			_DTABANKORTBER_VALUEFICColumn = New ModelColumn(Of String, String)("DTABANKORTBER_VALUEFIC", ts_DTABANKORTBER.VALUEFICColumn)
			Columns.Add(_DTABANKORTBER_VALUEFICColumn)

			_DTABANKORTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("DTABANKORTBER_VALUEQMODE", ts_DTABANKORTBER.VALUEQMODEColumn)
			Columns.Add(_DTABANKORTBER_VALUEQMODEColumn)

			_DTABANKORTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DTABANKORTBER_VALUEINFOCONDPARAM", ts_DTABANKORTBER.VALUEINFOCONDPARAMColumn)
			Columns.Add(_DTABANKORTBER_VALUEINFOCONDPARAMColumn)

			_DTABANKORTBER_VALUEDBColumn = New ModelColumn(Of String, String)("DTABANKORTBER_VALUEDB", ts_DTABANKORTBER.VALUEDBColumn)
			Columns.Add(_DTABANKORTBER_VALUEDBColumn)

			' Fourth block, columns 16 to 20, drawn from `ts_DTABANKLANDBER`.
			_DTABANKLANDBER_VALUEColumn = New ModelColumn(Of String, String)("DTABANKLANDBER_VALUE", ts_DTABANKLANDBER.VALUEColumn)
			Columns.Add(_DTABANKLANDBER_VALUEColumn)

			_DTABANKLANDBER_VALUEFICColumn = New ModelColumn(Of String, String)("DTABANKLANDBER_VALUEFIC", ts_DTABANKLANDBER.VALUEFICColumn)
			Columns.Add(_DTABANKLANDBER_VALUEFICColumn)

			_DTABANKLANDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("DTABANKLANDBER_VALUEQMODE", ts_DTABANKLANDBER.VALUEQMODEColumn)
			Columns.Add(_DTABANKLANDBER_VALUEQMODEColumn)

			_DTABANKLANDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DTABANKLANDBER_VALUEINFOCONDPARAM", ts_DTABANKLANDBER.VALUEINFOCONDPARAMColumn)
			Columns.Add(_DTABANKLANDBER_VALUEINFOCONDPARAMColumn)

			_DTABANKLANDBER_VALUEDBColumn = New ModelColumn(Of String, String)("DTABANKLANDBER_VALUEDB", ts_DTABANKLANDBER.VALUEDBColumn)
			Columns.Add(_DTABANKLANDBER_VALUEDBColumn)

			' Fifth block, columns 21 to 25. "DTABANKBLZBER" + "_" + "VALUEDB" further down gives
			' "DTABANKBLZBER_VALUEDB".
			_DTABANKBLZBER_VALUEColumn = New ModelColumn(Of String, String)("DTABANKBLZBER_VALUE", ts_DTABANKBLZBER.VALUEColumn)
			Columns.Add(_DTABANKBLZBER_VALUEColumn)

			_DTABANKBLZBER_VALUEFICColumn = New ModelColumn(Of String, String)("DTABANKBLZBER_VALUEFIC", ts_DTABANKBLZBER.VALUEFICColumn)
			Columns.Add(_DTABANKBLZBER_VALUEFICColumn)

			_DTABANKBLZBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("DTABANKBLZBER_VALUEQMODE", ts_DTABANKBLZBER.VALUEQMODEColumn)
			Columns.Add(_DTABANKBLZBER_VALUEQMODEColumn)

			_DTABANKBLZBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DTABANKBLZBER_VALUEINFOCONDPARAM", ts_DTABANKBLZBER.VALUEINFOCONDPARAMColumn)
			Columns.Add(_DTABANKBLZBER_VALUEINFOCONDPARAMColumn)

			_DTABANKBLZBER_VALUEDBColumn = New ModelColumn(Of String, String)("DTABANKBLZBER_VALUEDB", ts_DTABANKBLZBER.VALUEDBColumn)
			Columns.Add(_DTABANKBLZBER_VALUEDBColumn)

			' Sixth block, columns 26 to 30, drawn from `ts_DTABANKKTONRBER`. Each block must pass
			' its own table variable; copying a block without changing that variable would wrap
			' the wrong table under a new name.
			_DTABANKKTONRBER_VALUEColumn = New ModelColumn(Of String, String)("DTABANKKTONRBER_VALUE", ts_DTABANKKTONRBER.VALUEColumn)
			Columns.Add(_DTABANKKTONRBER_VALUEColumn)

			_DTABANKKTONRBER_VALUEFICColumn = New ModelColumn(Of String, String)("DTABANKKTONRBER_VALUEFIC", ts_DTABANKKTONRBER.VALUEFICColumn)
			Columns.Add(_DTABANKKTONRBER_VALUEFICColumn)

			_DTABANKKTONRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("DTABANKKTONRBER_VALUEQMODE", ts_DTABANKKTONRBER.VALUEQMODEColumn)
			Columns.Add(_DTABANKKTONRBER_VALUEQMODEColumn)

			_DTABANKKTONRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DTABANKKTONRBER_VALUEINFOCONDPARAM", ts_DTABANKKTONRBER.VALUEINFOCONDPARAMColumn)
			Columns.Add(_DTABANKKTONRBER_VALUEINFOCONDPARAMColumn)

			_DTABANKKTONRBER_VALUEDBColumn = New ModelColumn(Of String, String)("DTABANKKTONRBER_VALUEDB", ts_DTABANKKTONRBER.VALUEDBColumn)
			Columns.Add(_DTABANKKTONRBER_VALUEDBColumn)

			' Seventh block, columns 31 to 35, drawn from `ts_DTABANKWSLBER`.
			_DTABANKWSLBER_VALUEColumn = New ModelColumn(Of String, String)("DTABANKWSLBER_VALUE", ts_DTABANKWSLBER.VALUEColumn)
			Columns.Add(_DTABANKWSLBER_VALUEColumn)

			_DTABANKWSLBER_VALUEFICColumn = New ModelColumn(Of String, String)("DTABANKWSLBER_VALUEFIC", ts_DTABANKWSLBER.VALUEFICColumn)
			Columns.Add(_DTABANKWSLBER_VALUEFICColumn)

			_DTABANKWSLBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("DTABANKWSLBER_VALUEQMODE", ts_DTABANKWSLBER.VALUEQMODEColumn)
			Columns.Add(_DTABANKWSLBER_VALUEQMODEColumn)

			_DTABANKWSLBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DTABANKWSLBER_VALUEINFOCONDPARAM", ts_DTABANKWSLBER.VALUEINFOCONDPARAMColumn)
			Columns.Add(_DTABANKWSLBER_VALUEINFOCONDPARAMColumn)

			_DTABANKWSLBER_VALUEDBColumn = New ModelColumn(Of String, String)("DTABANKWSLBER_VALUEDB", ts_DTABANKWSLBER.VALUEDBColumn)
			Columns.Add(_DTABANKWSLBER_VALUEDBColumn)

			' Eighth block, columns 36 to 40. This prefix starts with DTAZAHLART rather than
			' DTABANK, but the five suffixes and their order stay the same.
			_DTAZAHLARTBER_VALUEColumn = New ModelColumn(Of String, String)("DTAZAHLARTBER_VALUE", ts_DTAZAHLARTBER.VALUEColumn)
			Columns.Add(_DTAZAHLARTBER_VALUEColumn)

			_DTAZAHLARTBER_VALUEFICColumn = New ModelColumn(Of String, String)("DTAZAHLARTBER_VALUEFIC", ts_DTAZAHLARTBER.VALUEFICColumn)
			Columns.Add(_DTAZAHLARTBER_VALUEFICColumn)

			_DTAZAHLARTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("DTAZAHLARTBER_VALUEQMODE", ts_DTAZAHLARTBER.VALUEQMODEColumn)
			Columns.Add(_DTAZAHLARTBER_VALUEQMODEColumn)

			_DTAZAHLARTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DTAZAHLARTBER_VALUEINFOCONDPARAM", ts_DTAZAHLARTBER.VALUEINFOCONDPARAMColumn)
			Columns.Add(_DTAZAHLARTBER_VALUEINFOCONDPARAMColumn)

			_DTAZAHLARTBER_VALUEDBColumn = New ModelColumn(Of String, String)("DTAZAHLARTBER_VALUEDB", ts_DTAZAHLARTBER.VALUEDBColumn)
			Columns.Add(_DTAZAHLARTBER_VALUEDBColumn)

			' Ninth block, columns 41 to 45, drawn from `ts_DTAWEISUNGBER`.
			_DTAWEISUNGBER_VALUEColumn = New ModelColumn(Of String, String)("DTAWEISUNGBER_VALUE", ts_DTAWEISUNGBER.VALUEColumn)
			Columns.Add(_DTAWEISUNGBER_VALUEColumn)

			_DTAWEISUNGBER_VALUEFICColumn = New ModelColumn(Of String, String)("DTAWEISUNGBER_VALUEFIC", ts_DTAWEISUNGBER.VALUEFICColumn)
			Columns.Add(_DTAWEISUNGBER_VALUEFICColumn)

			_DTAWEISUNGBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("DTAWEISUNGBER_VALUEQMODE", ts_DTAWEISUNGBER.VALUEQMODEColumn)
			Columns.Add(_DTAWEISUNGBER_VALUEQMODEColumn)

			_DTAWEISUNGBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DTAWEISUNGBER_VALUEINFOCONDPARAM", ts_DTAWEISUNGBER.VALUEINFOCONDPARAMColumn)
			Columns.Add(_DTAWEISUNGBER_VALUEINFOCONDPARAMColumn)

			_DTAWEISUNGBER_VALUEDBColumn = New ModelColumn(Of String, String)("DTAWEISUNGBER_VALUEDB", ts_DTAWEISUNGBER.VALUEDBColumn)
			Columns.Add(_DTAWEISUNGBER_VALUEDBColumn)

			' Tenth block, columns 46 to 50, drawn from `ts_DTAKOSTVERBER`.
			_DTAKOSTVERBER_VALUEColumn = New ModelColumn(Of String, String)("DTAKOSTVERBER_VALUE", ts_DTAKOSTVERBER.VALUEColumn)
			Columns.Add(_DTAKOSTVERBER_VALUEColumn)

			_DTAKOSTVERBER_VALUEFICColumn = New ModelColumn(Of String, String)("DTAKOSTVERBER_VALUEFIC", ts_DTAKOSTVERBER.VALUEFICColumn)
			Columns.Add(_DTAKOSTVERBER_VALUEFICColumn)

			_DTAKOSTVERBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("DTAKOSTVERBER_VALUEQMODE", ts_DTAKOSTVERBER.VALUEQMODEColumn)
			Columns.Add(_DTAKOSTVERBER_VALUEQMODEColumn)

			_DTAKOSTVERBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DTAKOSTVERBER_VALUEINFOCONDPARAM", ts_DTAKOSTVERBER.VALUEINFOCONDPARAMColumn)
			Columns.Add(_DTAKOSTVERBER_VALUEINFOCONDPARAMColumn)

			_DTAKOSTVERBER_VALUEDBColumn = New ModelColumn(Of String, String)("DTAKOSTVERBER_VALUEDB", ts_DTAKOSTVERBER.VALUEDBColumn)
			Columns.Add(_DTAKOSTVERBER_VALUEDBColumn)

			' Eleventh block, columns 51 to 55, drawn from `ts_DTAMNDNRBER`.
			_DTAMNDNRBER_VALUEColumn = New ModelColumn(Of String, String)("DTAMNDNRBER_VALUE", ts_DTAMNDNRBER.VALUEColumn)
			Columns.Add(_DTAMNDNRBER_VALUEColumn)

			_DTAMNDNRBER_VALUEFICColumn = New ModelColumn(Of String, String)("DTAMNDNRBER_VALUEFIC", ts_DTAMNDNRBER.VALUEFICColumn)
			Columns.Add(_DTAMNDNRBER_VALUEFICColumn)

			_DTAMNDNRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("DTAMNDNRBER_VALUEQMODE", ts_DTAMNDNRBER.VALUEQMODEColumn)
			Columns.Add(_DTAMNDNRBER_VALUEQMODEColumn)

			_DTAMNDNRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DTAMNDNRBER_VALUEINFOCONDPARAM", ts_DTAMNDNRBER.VALUEINFOCONDPARAMColumn)
			Columns.Add(_DTAMNDNRBER_VALUEINFOCONDPARAMColumn)

			_DTAMNDNRBER_VALUEDBColumn = New ModelColumn(Of String, String)("DTAMNDNRBER_VALUEDB", ts_DTAMNDNRBER.VALUEDBColumn)
			Columns.Add(_DTAMNDNRBER_VALUEDBColumn)

			' Twelfth and last block, columns 56 to 60. It is the last place a `Nothing` table
			' from the lookups would surface.
			_DTAMNDDTBER_VALUEColumn = New ModelColumn(Of String, String)("DTAMNDDTBER_VALUE", ts_DTAMNDDTBER.VALUEColumn)
			Columns.Add(_DTAMNDDTBER_VALUEColumn)

			_DTAMNDDTBER_VALUEFICColumn = New ModelColumn(Of String, String)("DTAMNDDTBER_VALUEFIC", ts_DTAMNDDTBER.VALUEFICColumn)
			Columns.Add(_DTAMNDDTBER_VALUEFICColumn)

			_DTAMNDDTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("DTAMNDDTBER_VALUEQMODE", ts_DTAMNDDTBER.VALUEQMODEColumn)
			Columns.Add(_DTAMNDDTBER_VALUEQMODEColumn)

			_DTAMNDDTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DTAMNDDTBER_VALUEINFOCONDPARAM", ts_DTAMNDDTBER.VALUEINFOCONDPARAMColumn)
			Columns.Add(_DTAMNDDTBER_VALUEINFOCONDPARAMColumn)

			' Final column: after this `Add`, `Columns` holds all 60 wrappers in the order the
			' blocks appear. A new table needs its own lookup above and a five-column block in
			' this pattern.
			_DTAMNDDTBER_VALUEDBColumn = New ModelColumn(Of String, String)("DTAMNDDTBER_VALUEDB", ts_DTAMNDDTBER.VALUEDBColumn)
			Columns.Add(_DTAMNDDTBER_VALUEDBColumn)

    End Sub
End Class
End Namespace
