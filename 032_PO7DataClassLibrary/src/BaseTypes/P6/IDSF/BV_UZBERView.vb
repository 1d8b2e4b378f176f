Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.IDSF
  Partial Public Class BV_UZBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' CreateColumns assigns these fields, and the read-only ...Column properties below return
    ''' them.
    ''' </summary>
    Protected _UZBER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' CreateColumns adds the same column object to Columns and stores it here. BV_UZBERRowView can
    ''' then reach a column through its typed property and does not look it up by name.
    ''' </summary>
    Protected _UZBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _UZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _UZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _UZBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The UZLDBER group runs from this field through _UZLDBER_VALUE2Column. That is seven fields,
    ''' where every other group has five.
    ''' </summary>
    Protected _UZLDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _UZLDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _UZLDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _UZLDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _UZLDBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _UZLDBER_VALUE1Column As ModelColumn(Of String, String)
    Protected _UZLDBER_VALUE2Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' The groups for UZPKUBER, UZARTBER, UZDATVOMBER and UZBEMERKBER repeat the five suffixes of
    ''' the UZBER group in the same order: VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and
    ''' VALUEDB.
    ''' </summary>
    Protected _UZPKUBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _UZPKUBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _UZPKUBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _UZPKUBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _UZPKUBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _UZARTBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _UZARTBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _UZARTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _UZARTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _UZARTBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _UZDATVOMBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _UZDATVOMBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _UZDATVOMBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _UZDATVOMBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _UZDATVOMBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _UZBEMERKBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _UZBEMERKBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _UZBEMERKBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _UZBEMERKBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _UZBEMERKBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' All constructors pass the same view name, "IDSF_BV_UZBER", and differ only in the parent
    ''' they hang from. This one builds a view over the table with no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As BV_UZBERView.BV_UZBERTable)
      ' CreateColumns later reads six child tables by name from _tables. The protected
      ' BV_UZBERTable constructor used by Clone creates no child tables, while the public one
      ' does.
      MyBase.New("IDSF_BV_UZBER", mt)
    End Sub
    ''' <summary>
    ''' The parent may be an IDSF row or row view, or a BV_UZBER row or row view.
    ''' BV_UZBERTable.CreateView picks the matching overload.
    ''' </summary>
    Public Sub New(ByVal parentRow As IDSFView.IDSFRowView, ByVal relation As ModelRelation)
      ' CreateView passes its parentRelation to this overload unchanged when parentRow is an
      ' IDSFRowView.
      MyBase.New("IDSF_BV_UZBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' This overload takes the IDSF table row itself rather than a row view of it. The view name
    ''' and relation are passed through in the same way.
    ''' </summary>
    Public Sub New(ByVal parentRow As IDSFView.IDSFTable.IDSFRow, ByVal relation As ModelRelation)
      MyBase.New("IDSF_BV_UZBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' A BV_UZBER view can hang from a row view of its own kind. CreateView reaches this overload
    ''' when parentRow is a BV_UZBERRowView.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_UZBERView.BV_UZBERRowView, ByVal relation As ModelRelation)
      MyBase.New("IDSF_BV_UZBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' This overload takes the plain BV_UZBERRow. CreateView tests for it last among the four
    ''' parent types.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_UZBERView.BV_UZBERTable.BV_UZBERRow, ByVal relation As ModelRelation)
      MyBase.New("IDSF_BV_UZBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' The method first resolves all six child tables into locals, then runs one assign-and-add
    ''' pair for each view column. Each view column wraps a column object of a child table, so the
    ''' child table must be resolved before any of its columns is built. The fields it fills are
    ''' what the ...Column properties and the row view's typed accessors return.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' Each child table is fetched from _tables by name and cast. A table of another type under
      ' that name throws InvalidCastException here.
      Dim t_UZBER As UZBERTable = DirectCast(CType(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("UZBER"), UZBERTable)
      ' Each of these lines casts _tables to PeerToPeerDictionary(Of String, ModelTable) again. If
      ' _tables holds an object of another type, CType throws InvalidCastException before any
      ' table is read.
      Dim t_UZLDBER As UZLDBERTable = DirectCast(CType(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("UZLDBER"), UZLDBERTable)
      Dim t_UZPKUBER As UZPKUBERTable = DirectCast(CType(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("UZPKUBER"), UZPKUBERTable)
      Dim t_UZARTBER As UZARTBERTable = DirectCast(CType(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("UZARTBER"), UZARTBERTable)
      Dim t_UZDATVOMBER As UZDATVOMBERTable = DirectCast(CType(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("UZDATVOMBER"), UZDATVOMBERTable)
      Dim t_UZBEMERKBER As UZBEMERKBERTable = DirectCast(CType(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("UZBEMERKBER"), UZBEMERKBERTable)
      ' Each view column is named <child table>_<child column> and bound to that child column, for
      ' example "UZBER_VALUE" to UZBER.VALUE. Columns are added in this order: 5 for each child
      ' table and 7 for UZLDBER, 32 in all.
      _UZBER_VALUEColumn = New ModelColumn(Of String, String)("UZBER_VALUE", t_UZBER.VALUEColumn, Nothing, Nothing)
      ' The field is assigned before Columns.Add, so the field and the entry in Columns are the
      ' same object. The order of the Add calls fixes the order of columns in the view.
      Columns.Add(_UZBER_VALUEColumn)
      ' The last two constructor arguments are Nothing for all 32 columns built here. A view
      ' column is defined only by its name and its source column.
      _UZBER_VALUEFICColumn = New ModelColumn(Of String, String)("UZBER_VALUEFIC", t_UZBER.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_UZBER_VALUEFICColumn)
      _UZBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("UZBER_VALUEQMODE", t_UZBER.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_UZBER_VALUEQMODEColumn)
      _UZBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UZBER_VALUEINFOCONDPARAM", t_UZBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_UZBER_VALUEINFOCONDPARAMColumn)
      _UZBER_VALUEDBColumn = New ModelColumn(Of String, String)("UZBER_VALUEDB", t_UZBER.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_UZBER_VALUEDBColumn)
      ' From here the source columns come from t_UZLDBER. In each group the name prefix and the
      ' table local change together, and they must stay paired for the row view to read the right
      ' child table.
      _UZLDBER_VALUEColumn = New ModelColumn(Of String, String)("UZLDBER_VALUE", t_UZLDBER.VALUEColumn, Nothing, Nothing)
      Columns.Add(_UZLDBER_VALUEColumn)
      _UZLDBER_VALUEFICColumn = New ModelColumn(Of String, String)("UZLDBER_VALUEFIC", t_UZLDBER.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_UZLDBER_VALUEFICColumn)
      _UZLDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("UZLDBER_VALUEQMODE", t_UZLDBER.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_UZLDBER_VALUEQMODEColumn)
      _UZLDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UZLDBER_VALUEINFOCONDPARAM", t_UZLDBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_UZLDBER_VALUEINFOCONDPARAMColumn)
      _UZLDBER_VALUEDBColumn = New ModelColumn(Of String, String)("UZLDBER_VALUEDB", t_UZLDBER.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_UZLDBER_VALUEDBColumn)
      ' Only UZLDBER adds VALUE1 and VALUE2, matching the two extra columns in its table.
      _UZLDBER_VALUE1Column = New ModelColumn(Of String, String)("UZLDBER_VALUE1", t_UZLDBER.VALUE1Column, Nothing, Nothing)
      Columns.Add(_UZLDBER_VALUE1Column)
      _UZLDBER_VALUE2Column = New ModelColumn(Of String, String)("UZLDBER_VALUE2", t_UZLDBER.VALUE2Column, Nothing, Nothing)
      Columns.Add(_UZLDBER_VALUE2Column)
      ' The UZPKUBER group uses t_UZPKUBER as its source. Its VALUE column is the one
      ' BV_UZBERRowView shows under the display name UZPKUBER_DESC.
      _UZPKUBER_VALUEColumn = New ModelColumn(Of String, String)("UZPKUBER_VALUE", t_UZPKUBER.VALUEColumn, Nothing, Nothing)
      Columns.Add(_UZPKUBER_VALUEColumn)
      _UZPKUBER_VALUEFICColumn = New ModelColumn(Of String, String)("UZPKUBER_VALUEFIC", t_UZPKUBER.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_UZPKUBER_VALUEFICColumn)
      _UZPKUBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("UZPKUBER_VALUEQMODE", t_UZPKUBER.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_UZPKUBER_VALUEQMODEColumn)
      _UZPKUBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UZPKUBER_VALUEINFOCONDPARAM", t_UZPKUBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_UZPKUBER_VALUEINFOCONDPARAMColumn)
      _UZPKUBER_VALUEDBColumn = New ModelColumn(Of String, String)("UZPKUBER_VALUEDB", t_UZPKUBER.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_UZPKUBER_VALUEDBColumn)
      ' The UZARTBER group binds to t_UZARTBER. Its VALUEDB column is the one BV_UZBERRowView
      ' shows under the bare name UZARTBER.
      _UZARTBER_VALUEColumn = New ModelColumn(Of String, String)("UZARTBER_VALUE", t_UZARTBER.VALUEColumn, Nothing, Nothing)
      Columns.Add(_UZARTBER_VALUEColumn)
      _UZARTBER_VALUEFICColumn = New ModelColumn(Of String, String)("UZARTBER_VALUEFIC", t_UZARTBER.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_UZARTBER_VALUEFICColumn)
      _UZARTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("UZARTBER_VALUEQMODE", t_UZARTBER.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_UZARTBER_VALUEQMODEColumn)
      _UZARTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UZARTBER_VALUEINFOCONDPARAM", t_UZARTBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_UZARTBER_VALUEINFOCONDPARAMColumn)
      _UZARTBER_VALUEDBColumn = New ModelColumn(Of String, String)("UZARTBER_VALUEDB", t_UZARTBER.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_UZARTBER_VALUEDBColumn)
      ' The UZDATVOMBER group binds to t_UZDATVOMBER and follows the same five-column pattern as
      ' UZBER.
      _UZDATVOMBER_VALUEColumn = New ModelColumn(Of String, String)("UZDATVOMBER_VALUE", t_UZDATVOMBER.VALUEColumn, Nothing, Nothing)
      Columns.Add(_UZDATVOMBER_VALUEColumn)
      _UZDATVOMBER_VALUEFICColumn = New ModelColumn(Of String, String)("UZDATVOMBER_VALUEFIC", t_UZDATVOMBER.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_UZDATVOMBER_VALUEFICColumn)
      _UZDATVOMBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("UZDATVOMBER_VALUEQMODE", t_UZDATVOMBER.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_UZDATVOMBER_VALUEQMODEColumn)
      _UZDATVOMBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UZDATVOMBER_VALUEINFOCONDPARAM", t_UZDATVOMBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_UZDATVOMBER_VALUEINFOCONDPARAMColumn)
      _UZDATVOMBER_VALUEDBColumn = New ModelColumn(Of String, String)("UZDATVOMBER_VALUEDB", t_UZDATVOMBER.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_UZDATVOMBER_VALUEDBColumn)
      ' The UZBEMERKBER group is the last one and binds to t_UZBEMERKBER.
      _UZBEMERKBER_VALUEColumn = New ModelColumn(Of String, String)("UZBEMERKBER_VALUE", t_UZBEMERKBER.VALUEColumn, Nothing, Nothing)
      Columns.Add(_UZBEMERKBER_VALUEColumn)
      _UZBEMERKBER_VALUEFICColumn = New ModelColumn(Of String, String)("UZBEMERKBER_VALUEFIC", t_UZBEMERKBER.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_UZBEMERKBER_VALUEFICColumn)
      _UZBEMERKBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("UZBEMERKBER_VALUEQMODE", t_UZBEMERKBER.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_UZBEMERKBER_VALUEQMODEColumn)
      _UZBEMERKBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UZBEMERKBER_VALUEINFOCONDPARAM", t_UZBEMERKBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_UZBEMERKBER_VALUEINFOCONDPARAMColumn)
      _UZBEMERKBER_VALUEDBColumn = New ModelColumn(Of String, String)("UZBEMERKBER_VALUEDB", t_UZBEMERKBER.VALUEDBColumn, Nothing, Nothing)
      ' This is the last Add, so UZBEMERKBER_VALUEDB is the final column of the view.
      Columns.Add(_UZBEMERKBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Returns the field CreateColumns assigned; it is Nothing until that has run.
    ''' </summary>
    Public ReadOnly Property UZBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        ' BV_UZBERRowView.UZBER_VALUE goes through this column, which is bound to
        ' UZBERTable.VALUE, the field BV_UZBERRow.UZ_DESC also returns.
        Return _UZBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property UZBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        ' BV_UZBERRowView.UZBER_VALUEFIC goes through this column, which is bound to
        ' UZBERTable.VALUEFIC. No BV_UZBERRow accessor reads that child column.
        Return _UZBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property UZBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZBERTable.VALUEQMODE and used by BV_UZBERRowView.UZBER_VALUEQMODE.
        Return _UZBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property UZBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZBERTable.VALUEINFOCONDPARAM and used by
        ' BV_UZBERRowView.UZBER_VALUEINFOCONDPARAM.
        Return _UZBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property UZBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZBERTable.VALUEDB, the field BV_UZBERRow.UZ returns.
        ' BV_UZBERRowView.UZBER_VALUEDB writes through this column without the compare-and-copy
        ' that UZ does.
        Return _UZBER_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property UZLDBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZLDBERTable.VALUE, which BV_UZBERRow.UZLD_DESC returns.
        ' BV_UZBERRowView.UZLDBER_VALUE uses it.
        Return _UZLDBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property UZLDBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZLDBERTable.VALUEFIC and used by BV_UZBERRowView.UZLDBER_VALUEFIC.
        Return _UZLDBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property UZLDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZLDBERTable.VALUEQMODE and used by BV_UZBERRowView.UZLDBER_VALUEQMODE.
        Return _UZLDBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property UZLDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZLDBERTable.VALUEINFOCONDPARAM and used by
        ' BV_UZBERRowView.UZLDBER_VALUEINFOCONDPARAM.
        Return _UZLDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property UZLDBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZLDBERTable.VALUEDB, the field BV_UZBERRow.UZLD compares against before it
        ' writes.
        Return _UZLDBER_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property UZLDBER_VALUE1Column() As ModelColumn(Of String, String)
      Get
        ' Bound to UZLDBERTable.VALUE1, one of the two columns the UZLD setter clears when VALUEDB
        ' changes.
        Return _UZLDBER_VALUE1Column
      End Get
    End Property
    Public ReadOnly Property UZLDBER_VALUE2Column() As ModelColumn(Of String, String)
      Get
        ' Bound to UZLDBERTable.VALUE2, the second column the UZLD setter clears when VALUEDB
        ' changes.
        Return _UZLDBER_VALUE2Column
      End Get
    End Property
    Public ReadOnly Property UZPKUBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZPKUBERTable.VALUE, which BV_UZBERRow.UZPKU_DESC returns.
        Return _UZPKUBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property UZPKUBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZPKUBERTable.VALUEFIC and used by BV_UZBERRowView.UZPKUBER_VALUEFIC.
        Return _UZPKUBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property UZPKUBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZPKUBERTable.VALUEQMODE and used by BV_UZBERRowView.UZPKUBER_VALUEQMODE.
        Return _UZPKUBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property UZPKUBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZPKUBERTable.VALUEINFOCONDPARAM and used by
        ' BV_UZBERRowView.UZPKUBER_VALUEINFOCONDPARAM.
        Return _UZPKUBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property UZPKUBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZPKUBERTable.VALUEDB, which BV_UZBERRow.UZPKU returns.
        Return _UZPKUBER_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property UZARTBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZARTBERTable.VALUE, which BV_UZBERRow.UZART_DESC returns.
        Return _UZARTBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property UZARTBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZARTBERTable.VALUEFIC and used by BV_UZBERRowView.UZARTBER_VALUEFIC.
        Return _UZARTBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property UZARTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZARTBERTable.VALUEQMODE and used by BV_UZBERRowView.UZARTBER_VALUEQMODE.
        Return _UZARTBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property UZARTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZARTBERTable.VALUEINFOCONDPARAM and used by
        ' BV_UZBERRowView.UZARTBER_VALUEINFOCONDPARAM.
        Return _UZARTBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property UZARTBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZARTBERTable.VALUEDB, which BV_UZBERRow.UZART returns.
        Return _UZARTBER_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property UZDATVOMBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZDATVOMBERTable.VALUE, which BV_UZBERRow.UZDATVOM_DESC returns.
        Return _UZDATVOMBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property UZDATVOMBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZDATVOMBERTable.VALUEFIC and used by BV_UZBERRowView.UZDATVOMBER_VALUEFIC.
        Return _UZDATVOMBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property UZDATVOMBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZDATVOMBERTable.VALUEQMODE and used by BV_UZBERRowView.UZDATVOMBER_VALUEQMODE.
        Return _UZDATVOMBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property UZDATVOMBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZDATVOMBERTable.VALUEINFOCONDPARAM and used by
        ' BV_UZBERRowView.UZDATVOMBER_VALUEINFOCONDPARAM.
        Return _UZDATVOMBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property UZDATVOMBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZDATVOMBERTable.VALUEDB, which BV_UZBERRow.UZDATVOM returns.
        Return _UZDATVOMBER_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property UZBEMERKBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZBEMERKBERTable.VALUE, which BV_UZBERRow.UZBEMERK_DESC returns.
        Return _UZBEMERKBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property UZBEMERKBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZBEMERKBERTable.VALUEFIC and used by BV_UZBERRowView.UZBEMERKBER_VALUEFIC.
        Return _UZBEMERKBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property UZBEMERKBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZBEMERKBERTable.VALUEQMODE and used by BV_UZBERRowView.UZBEMERKBER_VALUEQMODE.
        Return _UZBEMERKBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property UZBEMERKBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZBEMERKBERTable.VALUEINFOCONDPARAM and used by
        ' BV_UZBERRowView.UZBEMERKBER_VALUEINFOCONDPARAM.
        Return _UZBEMERKBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property UZBEMERKBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        ' Bound to UZBEMERKBERTable.VALUEDB, which BV_UZBERRow.UZBEMERK returns. It is the last
        ' column CreateColumns adds.
        Return _UZBEMERKBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' innerRow must be a BV_UZBERRow; DirectCast throws InvalidCastException for any other row
    ''' type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' The row view receives this view and the inner row. Its typed properties cast _container to
      ' BV_UZBERView to reach the column fields filled by CreateColumns.
      Return New BV_UZBERRowView(Me, DirectCast(innerRow, BV_UZBERView.BV_UZBERTable.BV_UZBERRow))
    End Function
    ''' <summary>
    ''' Names BV_UZBERRowView, the type NewRow returns for this view.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        ' This must name the same type NewRow constructs. If the two disagree, callers that check
        ' RowType would expect a different class from the one they get.
        Return GetType(BV_UZBERView.BV_UZBERRowView)
      End Get
    End Property

#Region "Table"
    ''' <summary>
    ''' The table holds three own columns. Its public constructor attaches six child tables and
    ''' links each one by PKEY to REFPKEY. Its rows expose accessors that find or create the
    ''' matching child row on demand.
    ''' </summary>
    Public Class BV_UZBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the primary key. Child rows point to it through their REFPKEY.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' No relation in this file uses the REFPKEY of BV_UZBER itself. The six relations below use
      ''' each child table's REFPKEY instead.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' IDX is the only Integer column here. Its row accessor uses Get(Of Integer), while the
      ''' other two use Get(Of String).
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
      ''' <summary>
      ''' Clone uses this constructor. It builds only the three own columns, with no child tables
      ''' and no relations.
      ''' </summary>
      Protected Sub New()
        ' No parent table is passed, so this instance is not attached under an IDSF table.
        MyBase.New("BV_UZBER")
        AddColumns()
        ' InitClass runs after AddColumns in both constructors, so it sees the three own columns
        ' already in Columns.
        InitClass()
      End Sub
      ''' <summary>
      ''' The order is own columns, then child tables, then the relations that need those tables,
      ''' then InitClass.
      ''' </summary>
      Public Sub New(ByVal parentTable As IDSFView.IDSFTable)
        ' The parent table passed here is the one CreateView's IDSF overloads relate to through
        ' the parentRelation they receive.
        MyBase.New("BV_UZBER", parentTable)
        AddColumns()
        CreateChildTables()
        ' Column("UZBER", "REFPKEY") names a child table, so the child tables from
        ' CreateChildTables must exist first; keep this call after it. Each relation links PKEY of
        ' this table to REFPKEY of one child, the same pair the row-level lookups search by.
        CreateRelation("BV_UZBER_UZBER", Columns.Column("PKEY"), Column("UZBER", "REFPKEY"), True)
        ' Relation names follow the pattern BV_UZBER_<child table name>. There is one relation per
        ' child table built in CreateChildTables, six in all, and each passes True as its last
        ' argument.
        CreateRelation("BV_UZBER_UZLDBER", Columns.Column("PKEY"), Column("UZLDBER", "REFPKEY"), True)
        CreateRelation("BV_UZBER_UZPKUBER", Columns.Column("PKEY"), Column("UZPKUBER", "REFPKEY"), True)
        CreateRelation("BV_UZBER_UZARTBER", Columns.Column("PKEY"), Column("UZARTBER", "REFPKEY"), True)
        CreateRelation("BV_UZBER_UZDATVOMBER", Columns.Column("PKEY"), Column("UZDATVOMBER", "REFPKEY"), True)
        CreateRelation("BV_UZBER_UZBEMERKBER", Columns.Column("PKEY"), Column("UZBEMERKBER", "REFPKEY"), True)
        ' InitClass comes last, so it runs after the columns, the child tables and the relations
        ' are all in place.
        InitClass()
      End Sub
      ''' <summary>
      ''' Hands a table built with the parameterless constructor to InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The new instance comes from the protected constructor, so InitClone starts from a table
        ' with only PKEY, REFPKEY and IDX and no child tables or relations.
        Return InitClone(New BV_UZBERTable)
      End Function
      ''' <summary>
      ''' The Add order fixes the column order as PKEY, REFPKEY, IDX. Both constructors call this
      ''' before anything else.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
      End Sub
      ''' <summary>
      ''' Each child table receives Me as its parent table; the locals are not kept. The tables are
      ''' fetched later by name through GetSafeChildTableProperties and the view's _tables. So
      ''' "UZBER", "UZLDBER" and the others must match the names each child table passes to
      ''' MyBase.New.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim t_UZBER As UZBERTable
        ' The child constructor receives Me. Only that link remains once the method ends, because
        ' the local variable goes out of scope.
        t_UZBER = New UZBERTable(Me)
        Dim t_UZLDBER As UZLDBERTable
        ' UZLDBERTable is the only child with nine columns instead of seven, adding VALUE1 and
        ' VALUE2.
        t_UZLDBER = New UZLDBERTable(Me)
        Dim t_UZPKUBER As UZPKUBERTable
        t_UZPKUBER = New UZPKUBERTable(Me)
        Dim t_UZARTBER As UZARTBERTable
        t_UZARTBER = New UZARTBERTable(Me)
        Dim t_UZDATVOMBER As UZDATVOMBERTable
        t_UZDATVOMBER = New UZDATVOMBERTable(Me)
        Dim t_UZBEMERKBER As UZBEMERKBERTable
        t_UZBEMERKBER = New UZBEMERKBERTable(Me)
      End Sub

      ''' <summary>
      ''' The constructor is chosen by the runtime type of parentRow. Nothing gives a view over the
      ''' whole table and ignores parentRelation. Any other type falls through to the base
      ''' CreateView.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        ' The Nothing check comes first. It turns a missing parent into a view over the whole
        ' table, and no relation is needed.
        If (parentRow Is Nothing) Then
          Return New BV_UZBERView(Me)
        ElseIf TypeOf parentRow Is IDSFView.IDSFRowView Then
          Return New BV_UZBERView(DirectCast(parentRow, IDSFView.IDSFRowView), parentRelation)
        ElseIf TypeOf parentRow Is IDSFView.IDSFTable.IDSFRow Then
          Return New BV_UZBERView(DirectCast(parentRow, IDSFView.IDSFTable.IDSFRow), parentRelation)
        ElseIf TypeOf parentRow Is BV_UZBERView.BV_UZBERRowView Then
          Return New BV_UZBERView(DirectCast(parentRow, BV_UZBERView.BV_UZBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_UZBERView.BV_UZBERTable.BV_UZBERRow Then
          Return New BV_UZBERView(DirectCast(parentRow, BV_UZBERView.BV_UZBERTable.BV_UZBERRow), parentRelation)
        End If
        ' Only a non-Nothing parentRow of none of the four listed types reaches this line.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' The row is returned after one change, so NewRow hands back the same object it constructed.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Every new row gets its primary key from RowIdentifier as soon as NewRow creates it.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ModelRowBase
        ' The row is created and keyed but not added to the table. Adding it is a separate AddRow
        ' call, as the find-or-create getters of BV_UZBERRow show.
        Return InitRow(New BV_UZBERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As Type
        Get
          ' Matches the type NewRow constructs.
          Return GetType(BV_UZBERRow)
        End Get
      End Property
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' This table reports Base, while the six child tables report P6.
          Return PatConstants.enumTableKind.Base
        End Get
      End Property

      ''' <summary>
      ''' Rows of BV_UZBERTable. Besides the three own columns, each row reaches one child row in
      ''' each of the six child tables through PKEY.
      ''' </summary>
      Public Class BV_UZBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The table passed here becomes the _container that every typed accessor casts to
        ''' BV_UZBERTable.
        ''' </summary>
        Public Sub New(ByVal table As BV_UZBERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' The six find-or-create getters read PKEY as their lookup key. If PKEY changes after
        ''' children exist, the lookups search by the new value, miss children whose REFPKEY still
        ''' holds the old one, and add new ones. For example, a row whose PKEY changes from "A" to
        ''' "B" gets a new UZBER child on its next UZ read, while the child with REFPKEY "A" stays
        ''' as it is.
        ''' </summary>
        Public Property PKEY() As String
          Get
            ' DirectCast of _container throws InvalidCastException if the row belongs to a table
            ' of another type. The same holds for every typed accessor in these row classes.
            Return Me.Get(Of String)(DirectCast(_container, BV_UZBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BV_UZBERTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' REFPKEY of the BV_UZBER row itself is not used by any of the six child lookups in this
        ''' class.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BV_UZBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BV_UZBERTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Read and written as an Integer through IDXColumn. No other member of this class touches
        ''' it.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, BV_UZBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, BV_UZBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' This getter has a side effect. It looks up the UZBER row whose REFPKEY equals this row's
        ''' PKEY, and if there is none it creates one and adds it. So the first read of UZ, UZ_DESC
        ''' or this property adds a child row. Only the first match is used; any other rows with the
        ''' same REFPKEY are ignored here.
        ''' </summary>
        Public ReadOnly Property UZBER_Row() As UZBERTable.UZBERRow
          Get
            ' Both branches of the If assign childRow, so the getter never returns Nothing.
            Dim childRow As UZBERTable.UZBERRow
            ' The name must match the one UZBERTable passes to MyBase.New. A table of another type
            ' under this name throws InvalidCastException.
            Dim childTable As UZBERTable = DirectCast(GetSafeChildTableProperties("UZBER"), UZBERTable)
            ' The lookup goes through the index on REFPKEY, with this row's PKEY as the key.
            Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count <> 0 Then
              childRow = DirectCast(childRows(0), UZBERTable.UZBERRow)
            Else
              ' UZBERTable.NewRow constructs a UZBERRow, so this DirectCast holds. The row is not
              ' yet in the table at this point.
              childRow = DirectCast(childTable.NewRow(), UZBERTable.UZBERRow)
              ' The new child gets a fresh Guid in "N" format, which is 32 hex digits with no
              ' hyphens. It replaces the key that InitRow set from RowIdentifier.
              childRow.PKEY = Guid.NewGuid().ToString("N")
              ' REFPKEY must equal this row's PKEY, because that is the value the lookup above
              ' searches by. Without it the next access would not find this row and would add
              ' another one.
              childRow.REFPKEY = PKEY
              ' Both keys are set before AddRow, so the row joins the table already linked to its
              ' parent.
              childTable.AddRow(childRow)
            End If
            ' Either path returns a row whose REFPKEY equals this row's PKEY: a found row because
            ' the index matched it, a new row because it was just set. With PKEY "A" and no child,
            ' the first read adds a child with REFPKEY "A", and the second read finds that same
            ' row at childRows(0).
            Return childRow
          End Get
        End Property
        ''' <summary>
        ''' UZ reads VALUEDB of the UZBER child and UZ_DESC reads VALUE. Both go through UZBER_Row,
        ''' so both can add the child row.
        ''' </summary>
        Public Property UZ() As String
          Get
            ' The result is the VALUEDB of the child row, so a parent with no UZBER child returns
            ' the VALUEDB of a freshly added row.
            Return UZBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' The setter also goes through UZBER_Row, so even assigning an unchanged value creates
            ' the child row when it is missing.
            With UZBER_Row
              ' Values are written only when CommonFunctions.Compare.String reports a difference
              ' from VALUEDB. An equal value leaves both VALUEDB and VALUE untouched.
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                ' VALUEDB is written first, then VALUE. After any change both hold the same
                ' string, so UZ and UZ_DESC agree until VALUE is set some other way. For example,
                ' if VALUEDB is "X" and UZ is set to "Y", both fields become "Y"; setting "Y"
                ' again changes nothing.
                .VALUEDB = value
                ' VALUE, which UZ_DESC returns, is overwritten with the same raw value as VALUEDB.
                ' Whatever VALUE held before is lost on every change.
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' UZ_DESC has no setter. VALUE changes only through the UZ setter, through the child row
        ''' directly, or through the view column UZBER_VALUE.
        ''' </summary>
        Public ReadOnly Property UZ_DESC() As String
          Get
            Return UZBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same find-or-create rule as UZBER_Row, applied to the UZLDBER table. Reading UZLD or
        ''' UZLD_DESC can add a child row.
        ''' </summary>
        Public ReadOnly Property UZLDBER_Row() As UZLDBERTable.UZLDBERRow
          Get
            Dim childRow As UZLDBERTable.UZLDBERRow
            ' The name "UZLDBER" here must match the name UZLDBERTable passes to MyBase.New. A
            ' table of another type under that name makes the DirectCast throw.
            Dim childTable As UZLDBERTable = DirectCast(GetSafeChildTableProperties("UZLDBER"), UZLDBERTable)
            ' The index is built over the REFPKEY column of the UZLDBER table. Each child table is
            ' searched through its own IndexContainer, so each has its own REFPKEY index.
            Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count <> 0 Then
              childRow = DirectCast(childRows(0), UZLDBERTable.UZLDBERRow)
            Else
              childRow = DirectCast(childTable.NewRow(), UZLDBERTable.UZLDBERRow)
              ' The new row's key is replaced by a Guid in "N" format, as for UZBER.
              childRow.PKEY = Guid.NewGuid().ToString("N")
              ' Setting REFPKEY before AddRow keeps the next lookup from missing this row and
              ' adding a second one.
              childRow.REFPKEY = PKEY
              childTable.AddRow(childRow)
            End If
            ' The row returned is either the first index match or the one just added.
            Return childRow
          End Get
        End Property
        ''' <summary>
        ''' UZLD reads VALUEDB of the UZLDBER child. A changed value is copied to both VALUEDB and
        ''' VALUE, and it also clears VALUE1 and VALUE2.
        ''' </summary>
        Public Property UZLD() As String
          Get
            ' The getter returns VALUEDB of the UZLDBER child, adding that child first if none
            ' exists.
            Return UZLDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' With evaluates UZLDBER_Row once, so the comparison and all four writes go to the
            ' same child row and the lookup does not run again.
            With UZLDBER_Row
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                ' Example: VALUEDB "A", VALUE1 "p" and VALUE2 "q". Setting UZLD to "B" leaves
                ' VALUEDB and VALUE at "B" and both VALUE1 and VALUE2 at Nothing. Setting "B"
                ' again writes nothing.
                .VALUEDB = value
                .VALUE = value
                ' A change of VALUEDB clears VALUE1 and VALUE2, so neither keeps a value that came
                ' with the earlier VALUEDB. Assigning the current value again keeps them.
                .VALUE1 = Nothing
                .VALUE2 = Nothing
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Returns VALUE of the UZLDBER child, which the UZLD setter keeps equal to VALUEDB after
        ''' each change.
        ''' </summary>
        Public ReadOnly Property UZLD_DESC() As String
          Get
            Return UZLDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same find-or-create rule as UZBER_Row, applied to the UZPKUBER table.
        ''' </summary>
        Public ReadOnly Property UZPKUBER_Row() As UZPKUBERTable.UZPKUBERRow
          Get
            Dim childRow As UZPKUBERTable.UZPKUBERRow
            ' The name "UZPKUBER" must match the one UZPKUBERTable passes to MyBase.New.
            Dim childTable As UZPKUBERTable = DirectCast(GetSafeChildTableProperties("UZPKUBER"), UZPKUBERTable)
            ' The lookup key is this row's PKEY, searched in the REFPKEY index of the UZPKUBER
            ' table.
            Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count <> 0 Then
              childRow = DirectCast(childRows(0), UZPKUBERTable.UZPKUBERRow)
            Else
              childRow = DirectCast(childTable.NewRow(), UZPKUBERTable.UZPKUBERRow)
              ' The Guid-based key replaces the RowIdentifier key that UZPKUBERTable.InitRow set.
              childRow.PKEY = Guid.NewGuid().ToString("N")
              ' REFPKEY is set before AddRow, so later reads of UZPKU or UZPKU_DESC find this row
              ' and do not add another.
              childRow.REFPKEY = PKEY
              childTable.AddRow(childRow)
            End If
            ' A found row or the row just added; in both cases its REFPKEY equals this row's PKEY.
            Return childRow
          End Get
        End Property
        ''' <summary>
        ''' Same rule as UZ. The getter returns VALUEDB, and the setter copies a changed value to
        ''' both VALUEDB and VALUE.
        ''' </summary>
        Public Property UZPKU() As String
          Get
            ' Reading UZPKU can add a UZPKUBER child row, because it goes through UZPKUBER_Row.
            Return UZPKUBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' With evaluates UZPKUBER_Row once, so the compare and both writes act on the same
            ' child row.
            With UZPKUBER_Row
              ' If the values compare equal, neither VALUEDB nor VALUE is written.
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Returns VALUE of the UZPKUBER child; reading it can add that child.
        ''' </summary>
        Public ReadOnly Property UZPKU_DESC() As String
          Get
            Return UZPKUBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same find-or-create rule as UZBER_Row, applied to the UZARTBER table.
        ''' </summary>
        Public ReadOnly Property UZARTBER_Row() As UZARTBERTable.UZARTBERRow
          Get
            Dim childRow As UZARTBERTable.UZARTBERRow
            ' The name "UZARTBER" must match the one UZARTBERTable passes to MyBase.New.
            Dim childTable As UZARTBERTable = DirectCast(GetSafeChildTableProperties("UZARTBER"), UZARTBERTable)
            ' The lookup key is this row's PKEY, searched in the REFPKEY index of the UZARTBER
            ' table.
            Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count <> 0 Then
              childRow = DirectCast(childRows(0), UZARTBERTable.UZARTBERRow)
            Else
              childRow = DirectCast(childTable.NewRow(), UZARTBERTable.UZARTBERRow)
              ' The Guid-based key replaces the RowIdentifier key set by UZARTBERTable.InitRow.
              childRow.PKEY = Guid.NewGuid().ToString("N")
              ' Linking the new row to this row's PKEY lets later reads find it through the same
              ' index.
              childRow.REFPKEY = PKEY
              childTable.AddRow(childRow)
            End If
            ' A found row or the row just added; in both cases its REFPKEY equals this row's PKEY.
            Return childRow
          End Get
        End Property
        ''' <summary>
        ''' Same rule as UZ. The getter returns VALUEDB, and the setter copies a changed value to
        ''' both VALUEDB and VALUE.
        ''' </summary>
        Public Property UZART() As String
          Get
            ' Reading UZART can add a UZARTBER child row, because it goes through UZARTBER_Row.
            Return UZARTBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' With evaluates UZARTBER_Row once for the compare and both writes.
            With UZARTBER_Row
              ' If the values compare equal, neither field is written. Otherwise both get the new
              ' value, as with UZ.
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Returns VALUE of the UZARTBER child; reading it can add that child.
        ''' </summary>
        Public ReadOnly Property UZART_DESC() As String
          Get
            Return UZARTBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same find-or-create rule as UZBER_Row, applied to the UZDATVOMBER table.
        ''' </summary>
        Public ReadOnly Property UZDATVOMBER_Row() As UZDATVOMBERTable.UZDATVOMBERRow
          Get
            Dim childRow As UZDATVOMBERTable.UZDATVOMBERRow
            ' The name "UZDATVOMBER" must match the one UZDATVOMBERTable passes to MyBase.New.
            Dim childTable As UZDATVOMBERTable = DirectCast(GetSafeChildTableProperties("UZDATVOMBER"), UZDATVOMBERTable)
            ' The lookup key is this row's PKEY, searched in the REFPKEY index of the UZDATVOMBER
            ' table.
            Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count <> 0 Then
              childRow = DirectCast(childRows(0), UZDATVOMBERTable.UZDATVOMBERRow)
            Else
              childRow = DirectCast(childTable.NewRow(), UZDATVOMBERTable.UZDATVOMBERRow)
              ' The Guid-based key replaces the RowIdentifier key set by UZDATVOMBERTable.InitRow.
              childRow.PKEY = Guid.NewGuid().ToString("N")
              ' Linking the new row to this row's PKEY lets later reads find it through the same
              ' index.
              childRow.REFPKEY = PKEY
              childTable.AddRow(childRow)
            End If
            ' A found row or the row just added; in both cases its REFPKEY equals this row's PKEY.
            Return childRow
          End Get
        End Property
        ''' <summary>
        ''' Same rule as UZ. The getter returns VALUEDB, and the setter copies a changed value to
        ''' both VALUEDB and VALUE.
        ''' </summary>
        Public Property UZDATVOM() As String
          Get
            ' Reading UZDATVOM can add a UZDATVOMBER child row, because it goes through
            ' UZDATVOMBER_Row.
            Return UZDATVOMBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' With evaluates UZDATVOMBER_Row once for the compare and both writes.
            With UZDATVOMBER_Row
              ' If the values compare equal, neither field is written.
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Returns VALUE of the UZDATVOMBER child; reading it can add that child.
        ''' </summary>
        Public ReadOnly Property UZDATVOM_DESC() As String
          Get
            Return UZDATVOMBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same find-or-create rule as UZBER_Row, applied to the UZBEMERKBER table.
        ''' </summary>
        Public ReadOnly Property UZBEMERKBER_Row() As UZBEMERKBERTable.UZBEMERKBERRow
          Get
            Dim childRow As UZBEMERKBERTable.UZBEMERKBERRow
            ' The name "UZBEMERKBER" must match the one UZBEMERKBERTable passes to MyBase.New.
            Dim childTable As UZBEMERKBERTable = DirectCast(GetSafeChildTableProperties("UZBEMERKBER"), UZBEMERKBERTable)
            ' The lookup key is this row's PKEY, searched in the REFPKEY index of the UZBEMERKBER
            ' table.
            Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count <> 0 Then
              childRow = DirectCast(childRows(0), UZBEMERKBERTable.UZBEMERKBERRow)
            Else
              childRow = DirectCast(childTable.NewRow(), UZBEMERKBERTable.UZBEMERKBERRow)
              ' The Guid-based key replaces the RowIdentifier key set by UZBEMERKBERTable.InitRow.
              childRow.PKEY = Guid.NewGuid().ToString("N")
              ' Linking the new row to this row's PKEY lets later reads find it through the same
              ' index.
              childRow.REFPKEY = PKEY
              childTable.AddRow(childRow)
            End If
            ' A found row or the row just added; in both cases its REFPKEY equals this row's PKEY.
            Return childRow
          End Get
        End Property
        ''' <summary>
        ''' Same rule as UZ. The getter returns VALUEDB, and the setter copies a changed value to
        ''' both VALUEDB and VALUE.
        ''' </summary>
        Public Property UZBEMERK() As String
          Get
            ' Reading UZBEMERK can add a UZBEMERKBER child row, because it goes through
            ' UZBEMERKBER_Row.
            Return UZBEMERKBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' With evaluates UZBEMERKBER_Row once for the compare and both writes.
            With UZBEMERKBER_Row
              ' If the values compare equal, neither field is written.
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Returns VALUE of the UZBEMERKBER child; reading it can add that child.
        ''' </summary>
        Public ReadOnly Property UZBEMERK_DESC() As String
          Get
            Return UZBEMERKBER_Row.VALUE
          End Get
        End Property

      End Class
    End Class
#End Region
#Region "Table"
    ''' <summary>
    ''' This is one of six child tables. All share the columns PKEY, REFPKEY, IDX, VALUE, VALUEFIC,
    ''' VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB. Rows link to a BV_UZBER row through REFPKEY.
    ''' </summary>
    Public Class UZBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' A child row created by a BV_UZBERRow getter gets a Guid string here. A row made by any
      ''' other NewRow caller keeps the RowIdentifier key that InitRow sets.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' REFPKEY holds the PKEY of the owning BV_UZBER row. The relation BV_UZBER_UZBER and the
      ''' index lookup in BV_UZBERRow.UZBER_Row both match on it.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
      ''' <summary>
      ''' VALUE is what BV_UZBERRow.UZ_DESC returns and what the view column UZBER_VALUE is bound
      ''' to.
      ''' </summary>
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      ''' <summary>
      ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are not read or written by BV_UZBERRow. In
      ''' this file they reach the view only through their UZBER_ view columns.
      ''' </summary>
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      ''' <summary>
      ''' VALUEDB is what BV_UZBERRow.UZ returns and what its setter compares against before
      ''' writing.
      ''' </summary>
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
      ''' <summary>
      ''' Clone uses this constructor. Unlike the public one, it takes no parent table.
      ''' </summary>
      Protected Sub New()
        ' No parent table is passed, so a clone of this table is not attached under a BV_UZBER
        ' table.
        MyBase.New("UZBER")
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' CreateChildTables calls this constructor with the BV_UZBER table as parent.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_UZBERView.BV_UZBERTable)
        MyBase.New("UZBER", parentTable)
        AddColumns()
        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' InitClone receives a table from the protected constructor, so it starts with the eight
        ' columns but no parent.
        Return InitClone(New UZBERTable)
      End Function
      Protected Sub AddColumns()
        ' The Add order fixes the column order: PKEY, REFPKEY, IDX, then the five VALUE columns.
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' This key holds until a find-or-create getter in BV_UZBERRow overwrites it with a Guid
        ' string.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ModelRowBase
        ' The row is keyed but not added; the caller must call AddRow, as the BV_UZBERRow getters
        ' do after setting PKEY and REFPKEY.
        Return InitRow(New UZBERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As Type
        Get
          ' Matches the type NewRow constructs, which the BV_UZBERRow getters DirectCast to.
          Return GetType(UZBERRow)
        End Get
      End Property
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' Every child table reports P6 here, while BV_UZBERTable reports Base.
          Return PatConstants.enumTableKind.P6
        End Get
      End Property

      Public Class UZBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The table passed here becomes the _container that every typed accessor of this row casts
        ''' to UZBERTable.
        ''' </summary>
        Public Sub New(ByVal table As UZBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            ' A find-or-create getter in BV_UZBERRow sets this property right after NewRow and
            ' before AddRow.
            Return Me.Get(Of String)(DirectCast(_container, UZBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            ' The index lookup in BV_UZBERRow.UZBER_Row searches by this column, so the value here
            ' decides which parent finds this row.
            Return Me.Get(Of String)(DirectCast(_container, UZBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, UZBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, UZBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            ' BV_UZBERRow.UZ_DESC reaches this getter through UZBER_Row.
            Return Me.Get(Of String)(DirectCast(_container, UZBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            ' The UZ setter writes this right after VALUEDB whenever the compared value differs.
            Me.Set(Of String)(DirectCast(_container, UZBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            ' BV_UZBERRow.UZ returns this value, and the UZ setter compares against it before
            ' writing.
            Return Me.Get(Of String)(DirectCast(_container, UZBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            ' Writing here directly skips the UZ setter, so VALUE is not brought into line.
            Me.Set(Of String)(DirectCast(_container, UZBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class
    End Class
#End Region
#Region "Table"
    ''' <summary>
    ''' Same layout as UZBERTable, plus VALUE1 and VALUE2.
    ''' </summary>
    Public Class UZLDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' As in UZBERTable, this key is replaced by a Guid string when BV_UZBERRow.UZLDBER_Row
      ''' creates the row.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
      ''' <summary>
      ''' VALUE1 and VALUE2 exist only in this child table. BV_UZBERRow.UZLD clears both on every
      ''' change of VALUEDB.
      ''' </summary>
      Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)
      Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2", Nothing)
      Protected Sub New()
        ' The name "UZLDBER" is the key BV_UZBERRow.UZLDBER_Row and CreateColumns look this table
        ' up by.
        MyBase.New("UZLDBER")
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' CreateChildTables calls this constructor with the BV_UZBER table as parent.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_UZBERView.BV_UZBERTable)
        MyBase.New("UZLDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' InitClone receives a table from the protected constructor, with all nine columns and
        ' both tags, since AddColumns sets them.
        Return InitClone(New UZLDBERTable)
      End Function
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
        Columns.Add(VALUE1Column)
        ' The ColFunction tags are set on the column objects after they are added, with the
        ' strings kept as given. Assigning a new value to BV_UZBERRow.UZLD clears both tagged
        ' columns.
        VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
        ' VALUE2 is added after VALUE1 has its tag, so the column order ends VALUE1, VALUE2.
        Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "BULAANZ"
      End Sub

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' This key holds until BV_UZBERRow.UZLDBER_Row overwrites it with a Guid string.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ModelRowBase
        ' The row is keyed but not added; BV_UZBERRow.UZLDBER_Row calls AddRow after setting both
        ' keys.
        Return InitRow(New UZLDBERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As Type
        Get
          ' Matches the type NewRow constructs, which BV_UZBERRow.UZLDBER_Row DirectCasts to.
          Return GetType(UZLDBERRow)
        End Get
      End Property
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' P6, like the other child tables.
          Return PatConstants.enumTableKind.P6
        End Get
      End Property

      Public Class UZLDBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The table passed here becomes the _container these accessors cast to UZLDBERTable.
        ''' </summary>
        Public Sub New(ByVal table As UZLDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            ' BV_UZBERRow.UZLDBER_Row sets this to a Guid string before adding the row.
            Return Me.Get(Of String)(DirectCast(_container, UZLDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZLDBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            ' The index lookup in BV_UZBERRow.UZLDBER_Row matches this column against the parent's
            ' PKEY.
            Return Me.Get(Of String)(DirectCast(_container, UZLDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZLDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, UZLDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, UZLDBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            ' BV_UZBERRow.UZLD_DESC returns this value.
            Return Me.Get(Of String)(DirectCast(_container, UZLDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            ' The UZLD setter writes this with the same value as VALUEDB on each change.
            Me.Set(Of String)(DirectCast(_container, UZLDBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZLDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZLDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZLDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZLDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZLDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZLDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            ' BV_UZBERRow.UZLD returns this value and compares against it before writing.
            Return Me.Get(Of String)(DirectCast(_container, UZLDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            ' A direct write here skips the UZLD setter, so VALUE, VALUE1 and VALUE2 are left as
            ' they are.
            Me.Set(Of String)(DirectCast(_container, UZLDBERTable).VALUEDBColumn, value)
          End Set
        End Property
        Public Property VALUE1() As String
          Get
            ' This column carries the ColFunction tag set in AddColumns.
            Return Me.Get(Of String)(DirectCast(_container, UZLDBERTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            ' The UZLD setter writes Nothing here when VALUEDB changes.
            Me.Set(Of String)(DirectCast(_container, UZLDBERTable).VALUE1Column, value)
          End Set
        End Property
        Public Property VALUE2() As String
          Get
            ' This column carries the second ColFunction tag set in AddColumns.
            Return Me.Get(Of String)(DirectCast(_container, UZLDBERTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            ' The UZLD setter writes Nothing here when VALUEDB changes.
            Me.Set(Of String)(DirectCast(_container, UZLDBERTable).VALUE2Column, value)
          End Set
        End Property

      End Class
    End Class
#End Region
#Region "Table"
    ''' <summary>
    ''' Same layout as UZBERTable.
    ''' </summary>
    Public Class UZPKUBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' As in UZBERTable, this key is replaced by a Guid string when BV_UZBERRow.UZPKUBER_Row
      ''' creates the row.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' BV_UZBERRow.UZPKUBER_Row and the relation BV_UZBER_UZPKUBER both match this column against
      ''' the parent's PKEY.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
      Protected Sub New()
        ' The name "UZPKUBER" is the key BV_UZBERRow.UZPKUBER_Row and CreateColumns look this
        ' table up by.
        MyBase.New("UZPKUBER")
        AddColumns()
        InitClass()
      End Sub
      Public Sub New(ByVal parentTable As BV_UZBERView.BV_UZBERTable)
        ' CreateChildTables calls this constructor with the BV_UZBER table as parent.
        MyBase.New("UZPKUBER", parentTable)
        AddColumns()
        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' InitClone receives a table from the protected constructor, with the eight columns and no
        ' parent.
        Return InitClone(New UZPKUBERTable)
      End Function
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' This key holds until BV_UZBERRow.UZPKUBER_Row overwrites it with a Guid string.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ModelRowBase
        ' The row is keyed but not added; BV_UZBERRow.UZPKUBER_Row calls AddRow after setting both
        ' keys.
        Return InitRow(New UZPKUBERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As Type
        Get
          ' Matches the type NewRow constructs, which BV_UZBERRow.UZPKUBER_Row DirectCasts to.
          Return GetType(UZPKUBERRow)
        End Get
      End Property
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' P6, like the other child tables.
          Return PatConstants.enumTableKind.P6
        End Get
      End Property

      Public Class UZPKUBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The table passed here becomes the _container these accessors cast to UZPKUBERTable.
        ''' </summary>
        Public Sub New(ByVal table As UZPKUBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZPKUBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZPKUBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            ' The index lookup in BV_UZBERRow.UZPKUBER_Row matches this column against the
            ' parent's PKEY.
            Return Me.Get(Of String)(DirectCast(_container, UZPKUBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZPKUBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, UZPKUBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, UZPKUBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            ' BV_UZBERRow.UZPKU_DESC returns this value.
            Return Me.Get(Of String)(DirectCast(_container, UZPKUBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZPKUBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZPKUBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZPKUBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZPKUBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZPKUBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZPKUBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZPKUBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            ' BV_UZBERRow.UZPKU returns this value and compares against it before writing.
            Return Me.Get(Of String)(DirectCast(_container, UZPKUBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            ' A direct write here skips the UZPKU setter, so VALUE is not updated.
            Me.Set(Of String)(DirectCast(_container, UZPKUBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class
    End Class
#End Region
#Region "Table"
    ''' <summary>
    ''' Same layout as UZBERTable.
    ''' </summary>
    Public Class UZARTBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' As in UZBERTable, this key is replaced by a Guid string when BV_UZBERRow.UZARTBER_Row
      ''' creates the row.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' BV_UZBERRow.UZARTBER_Row and the relation BV_UZBER_UZARTBER both match this column against
      ''' the parent's PKEY.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
      Protected Sub New()
        ' The name "UZARTBER" is the key BV_UZBERRow.UZARTBER_Row and CreateColumns look this
        ' table up by.
        MyBase.New("UZARTBER")
        AddColumns()
        InitClass()
      End Sub
      Public Sub New(ByVal parentTable As BV_UZBERView.BV_UZBERTable)
        ' CreateChildTables calls this constructor with the BV_UZBER table as parent.
        MyBase.New("UZARTBER", parentTable)
        AddColumns()
        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' InitClone receives a table from the protected constructor, with the eight columns and no
        ' parent.
        Return InitClone(New UZARTBERTable)
      End Function
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' This key holds until BV_UZBERRow.UZARTBER_Row overwrites it with a Guid string.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ModelRowBase
        ' The row is keyed but not added; BV_UZBERRow.UZARTBER_Row calls AddRow after setting both
        ' keys.
        Return InitRow(New UZARTBERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As Type
        Get
          ' Matches the type NewRow constructs, which BV_UZBERRow.UZARTBER_Row DirectCasts to.
          Return GetType(UZARTBERRow)
        End Get
      End Property
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' P6, like the other child tables.
          Return PatConstants.enumTableKind.P6
        End Get
      End Property

      Public Class UZARTBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The table passed here becomes the _container these accessors cast to UZARTBERTable.
        ''' </summary>
        Public Sub New(ByVal table As UZARTBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZARTBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZARTBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZARTBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZARTBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, UZARTBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, UZARTBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            ' BV_UZBERRow.UZART_DESC returns this value.
            Return Me.Get(Of String)(DirectCast(_container, UZARTBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZARTBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZARTBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZARTBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZARTBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZARTBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZARTBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZARTBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            ' BV_UZBERRow.UZART returns this value and compares against it before writing.
            Return Me.Get(Of String)(DirectCast(_container, UZARTBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            ' A direct write here skips the UZART setter, so VALUE is not updated.
            Me.Set(Of String)(DirectCast(_container, UZARTBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class
    End Class
#End Region
#Region "Table"
    ''' <summary>
    ''' Same layout as UZBERTable.
    ''' </summary>
    Public Class UZDATVOMBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' As in UZBERTable, this key is replaced by a Guid string when BV_UZBERRow.UZDATVOMBER_Row
      ''' creates the row.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' BV_UZBERRow.UZDATVOMBER_Row and the relation BV_UZBER_UZDATVOMBER both match this column
      ''' against the parent's PKEY.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
      Protected Sub New()
        ' The name "UZDATVOMBER" is the key BV_UZBERRow.UZDATVOMBER_Row and CreateColumns look
        ' this table up by.
        MyBase.New("UZDATVOMBER")
        AddColumns()
        InitClass()
      End Sub
      Public Sub New(ByVal parentTable As BV_UZBERView.BV_UZBERTable)
        ' CreateChildTables calls this constructor with the BV_UZBER table as parent.
        MyBase.New("UZDATVOMBER", parentTable)
        AddColumns()
        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' InitClone receives a table from the protected constructor, with the eight columns and no
        ' parent.
        Return InitClone(New UZDATVOMBERTable)
      End Function
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' This key holds until BV_UZBERRow.UZDATVOMBER_Row overwrites it with a Guid string.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ModelRowBase
        ' The row is keyed but not added; BV_UZBERRow.UZDATVOMBER_Row calls AddRow after setting
        ' both keys.
        Return InitRow(New UZDATVOMBERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As Type
        Get
          ' Matches the type NewRow constructs, which BV_UZBERRow.UZDATVOMBER_Row DirectCasts to.
          Return GetType(UZDATVOMBERRow)
        End Get
      End Property
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' P6, like the other child tables.
          Return PatConstants.enumTableKind.P6
        End Get
      End Property

      Public Class UZDATVOMBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The table passed here becomes the _container these accessors cast to UZDATVOMBERTable.
        ''' </summary>
        Public Sub New(ByVal table As UZDATVOMBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZDATVOMBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZDATVOMBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZDATVOMBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZDATVOMBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, UZDATVOMBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, UZDATVOMBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            ' BV_UZBERRow.UZDATVOM_DESC returns this value.
            Return Me.Get(Of String)(DirectCast(_container, UZDATVOMBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZDATVOMBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZDATVOMBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZDATVOMBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZDATVOMBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZDATVOMBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZDATVOMBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZDATVOMBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            ' BV_UZBERRow.UZDATVOM returns this value and compares against it before writing.
            Return Me.Get(Of String)(DirectCast(_container, UZDATVOMBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            ' A direct write here skips the UZDATVOM setter, so VALUE is not updated.
            Me.Set(Of String)(DirectCast(_container, UZDATVOMBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class
    End Class
#End Region
#Region "Table"
    ''' <summary>
    ''' Same layout as UZBERTable.
    ''' </summary>
    Public Class UZBEMERKBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' As in UZBERTable, this key is replaced by a Guid string when BV_UZBERRow.UZBEMERKBER_Row
      ''' creates the row.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' BV_UZBERRow.UZBEMERKBER_Row and the relation BV_UZBER_UZBEMERKBER both match this column
      ''' against the parent's PKEY.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
      Protected Sub New()
        ' The name "UZBEMERKBER" is the key BV_UZBERRow.UZBEMERKBER_Row and CreateColumns look
        ' this table up by.
        MyBase.New("UZBEMERKBER")
        AddColumns()
        InitClass()
      End Sub
      Public Sub New(ByVal parentTable As BV_UZBERView.BV_UZBERTable)
        ' CreateChildTables calls this constructor last, with the BV_UZBER table as parent.
        MyBase.New("UZBEMERKBER", parentTable)
        AddColumns()
        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' InitClone receives a table from the protected constructor, with the eight columns and no
        ' parent.
        Return InitClone(New UZBEMERKBERTable)
      End Function
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' This key holds until BV_UZBERRow.UZBEMERKBER_Row overwrites it with a Guid string.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ModelRowBase
        ' The row is keyed but not added; BV_UZBERRow.UZBEMERKBER_Row calls AddRow after setting
        ' both keys.
        Return InitRow(New UZBEMERKBERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As Type
        Get
          ' Matches the type NewRow constructs, which BV_UZBERRow.UZBEMERKBER_Row DirectCasts to.
          Return GetType(UZBEMERKBERRow)
        End Get
      End Property
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' P6, like the other child tables.
          Return PatConstants.enumTableKind.P6
        End Get
      End Property

      Public Class UZBEMERKBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The table passed here becomes the _container these accessors cast to UZBEMERKBERTable.
        ''' </summary>
        Public Sub New(ByVal table As UZBEMERKBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZBEMERKBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZBEMERKBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZBEMERKBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZBEMERKBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, UZBEMERKBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, UZBEMERKBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            ' BV_UZBERRow.UZBEMERK_DESC returns this value.
            Return Me.Get(Of String)(DirectCast(_container, UZBEMERKBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZBEMERKBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZBEMERKBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZBEMERKBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZBEMERKBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZBEMERKBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, UZBEMERKBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, UZBEMERKBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            ' BV_UZBERRow.UZBEMERK returns this value and compares against it before writing.
            Return Me.Get(Of String)(DirectCast(_container, UZBEMERKBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            ' A direct write here skips the UZBEMERK setter, so VALUE is not updated.
            Me.Set(Of String)(DirectCast(_container, UZBEMERKBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class
    End Class
#End Region
#Region "RowView"
    Partial Public Class BV_UZBERRowView
      Inherits ModelRowView

      ''' <summary>
      ''' The DisplayName pairs up with BV_UZBERRow. The VALUE column shows as "&lt;table&gt;_DESC",
      ''' like UZ_DESC, and the VALUEDB column shows under the bare table name.
      ''' </summary>
      <System.ComponentModel.DisplayName("UZBER_DESC")> _
      Public Property UZBER_VALUE() As String
        Get
          ' If the row view's container is not a BV_UZBERView, the DirectCast throws
          ' InvalidCastException. If CreateColumns has not run, the column passed to Get is
          ' Nothing. The same holds for every accessor in this class.
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          ' Writing VALUE here leaves VALUEDB as it is, so UZBER_VALUE and UZBER_VALUEDB can
          ' differ. The UZ setter keeps them equal.
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZBER_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM properties keep their own names as display
      ''' names. Only the VALUE and VALUEDB properties are renamed.
      ''' </summary>
      <System.ComponentModel.DisplayName("UZBER_VALUEFIC")> _
      Public Property UZBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZBER_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UZBER_VALUEQMODE")> _
      Public Property UZBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UZBER_VALUEINFOCONDPARAM")> _
      Public Property UZBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UZBER")> _
      Public Property UZBER_VALUEDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          ' This setter writes the view column directly and does not call BV_UZBERRow.UZ. The
          ' value is not copied to VALUE, and no comparison is made first.
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown as UZLDBER_DESC, the same pattern as UZBER_DESC.
      ''' </summary>
      <System.ComponentModel.DisplayName("UZLDBER_DESC")> _
      Public Property UZLDBER_VALUE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZLDBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          ' Writing VALUE here does not touch VALUEDB, VALUE1 or VALUE2.
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZLDBER_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UZLDBER_VALUEFIC")> _
      Public Property UZLDBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZLDBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZLDBER_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UZLDBER_VALUEQMODE")> _
      Public Property UZLDBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZLDBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZLDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UZLDBER_VALUEINFOCONDPARAM")> _
      Public Property UZLDBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZLDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZLDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UZLDBER")> _
      Public Property UZLDBER_VALUEDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZLDBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          ' This setter writes the view column directly and does not call BV_UZBERRow.UZLD. So
          ' VALUE is not updated here, and VALUE1 and VALUE2 are not cleared.
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZLDBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE1 has no renamed display name, unlike VALUE and VALUEDB.
      ''' </summary>
      <System.ComponentModel.DisplayName("UZLDBER_VALUE1")> _
      Public Property UZLDBER_VALUE1() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZLDBER_VALUE1Column)
        End Get
        Set(ByVal value As String)
          ' A value set here stays until the UZLD setter on BV_UZBERRow changes VALUEDB and clears
          ' it.
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZLDBER_VALUE1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UZLDBER_VALUE2")> _
      Public Property UZLDBER_VALUE2() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZLDBER_VALUE2Column)
        End Get
        Set(ByVal value As String)
          ' A value set here stays until the UZLD setter on BV_UZBERRow changes VALUEDB and clears
          ' it.
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZLDBER_VALUE2Column, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown as UZPKUBER_DESC, the VALUE column of the UZPKUBER child.
      ''' </summary>
      <System.ComponentModel.DisplayName("UZPKUBER_DESC")> _
      Public Property UZPKUBER_VALUE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZPKUBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZPKUBER_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UZPKUBER_VALUEFIC")> _
      Public Property UZPKUBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZPKUBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZPKUBER_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UZPKUBER_VALUEQMODE")> _
      Public Property UZPKUBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZPKUBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZPKUBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UZPKUBER_VALUEINFOCONDPARAM")> _
      Public Property UZPKUBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZPKUBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZPKUBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown under the bare table name, the VALUEDB column of the UZPKUBER child.
      ''' </summary>
      <System.ComponentModel.DisplayName("UZPKUBER")> _
      Public Property UZPKUBER_VALUEDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZPKUBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          ' This write goes straight to the view column and does not pass through
          ' BV_UZBERRow.UZPKU, so VALUE is not updated.
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZPKUBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown as UZARTBER_DESC, the VALUE column of the UZARTBER child.
      ''' </summary>
      <System.ComponentModel.DisplayName("UZARTBER_DESC")> _
      Public Property UZARTBER_VALUE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZARTBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZARTBER_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UZARTBER_VALUEFIC")> _
      Public Property UZARTBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZARTBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZARTBER_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UZARTBER_VALUEQMODE")> _
      Public Property UZARTBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZARTBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZARTBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UZARTBER_VALUEINFOCONDPARAM")> _
      Public Property UZARTBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZARTBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZARTBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown under the bare table name, the VALUEDB column of the UZARTBER child.
      ''' </summary>
      <System.ComponentModel.DisplayName("UZARTBER")> _
      Public Property UZARTBER_VALUEDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZARTBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          ' This write goes straight to the view column and does not pass through
          ' BV_UZBERRow.UZART, so VALUE is not updated.
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZARTBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown as UZDATVOMBER_DESC, the VALUE column of the UZDATVOMBER child.
      ''' </summary>
      <System.ComponentModel.DisplayName("UZDATVOMBER_DESC")> _
      Public Property UZDATVOMBER_VALUE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZDATVOMBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZDATVOMBER_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UZDATVOMBER_VALUEFIC")> _
      Public Property UZDATVOMBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZDATVOMBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZDATVOMBER_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UZDATVOMBER_VALUEQMODE")> _
      Public Property UZDATVOMBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZDATVOMBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZDATVOMBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UZDATVOMBER_VALUEINFOCONDPARAM")> _
      Public Property UZDATVOMBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZDATVOMBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZDATVOMBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown under the bare table name, the VALUEDB column of the UZDATVOMBER child.
      ''' </summary>
      <System.ComponentModel.DisplayName("UZDATVOMBER")> _
      Public Property UZDATVOMBER_VALUEDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZDATVOMBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          ' This write goes straight to the view column and does not pass through
          ' BV_UZBERRow.UZDATVOM, so VALUE is not updated.
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZDATVOMBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown as UZBEMERKBER_DESC, the VALUE column of the UZBEMERKBER child.
      ''' </summary>
      <System.ComponentModel.DisplayName("UZBEMERKBER_DESC")> _
      Public Property UZBEMERKBER_VALUE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZBEMERKBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZBEMERKBER_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UZBEMERKBER_VALUEFIC")> _
      Public Property UZBEMERKBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZBEMERKBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZBEMERKBER_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UZBEMERKBER_VALUEQMODE")> _
      Public Property UZBEMERKBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZBEMERKBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZBEMERKBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UZBEMERKBER_VALUEINFOCONDPARAM")> _
      Public Property UZBEMERKBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZBEMERKBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZBEMERKBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown under the bare table name, the VALUEDB column of the UZBEMERKBER child.
      ''' </summary>
      <System.ComponentModel.DisplayName("UZBEMERKBER")> _
      Public Property UZBEMERKBER_VALUEDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_UZBERView).UZBEMERKBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          ' This write goes straight to the view column and does not pass through
          ' BV_UZBERRow.UZBEMERK, so VALUE is not updated.
          Me.Set(Of String)(DirectCast(_container, BV_UZBERView).UZBEMERKBER_VALUEDBColumn, value)
        End Set
      End Property

    End Class
#End Region
  End Class
End Namespace
