Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Extensions
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Attributes
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

Namespace BaseTypes.P6.EFAB
    ''' <summary>
    ''' Flattened view of EFAB records. It combines every EFAB column with the VALUE columns of the
    ''' KOSTENSTELLE, UZKOMPLEX and UZSRPOS child tables and exposes them as EFABRowView properties.
    ''' The nested table classes define the record itself and its child tables.
    ''' </summary>
    Public Class EFABView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' View column fields, assigned in CreateColumns and Nothing until it runs. Each view
        ''' column name is a table prefix plus the source column name, e.g. "EFAB_BELEGDAT" for
        ''' BELEGDAT. EFABRowView's properties use the same names.
        ''' </summary>
        Protected _EFAB_BELEGDATColumn As ModelColumn(Of System.DateTime, System.DateTime)
        ''' <summary>
        ''' Each field below uses the same type twice, matching the value type of its EFABTable
        ''' source column. For example, EFAB_BELEGSTATUSColumn is a ModelColumn(Of String, String)
        ''' over the String column BELEGSTATUS.
        ''' </summary>
        Protected _EFAB_BELEGSTATUSColumn As ModelColumn(Of String, String)
        Protected _EFAB_BEMERKUNGColumn As ModelColumn(Of String, String)
        Protected _EFAB_BEZJAHRColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' DATUMÄN1, DATUMÄN2, DATUMÄN3, DATUMZU and BELEGDAT are the five DateTime columns of the
        ''' view. CreateColumns gives each of them DateTime.MinValue as default, the same value
        ''' their EFABTable columns declare.
        ''' </summary>
        Protected _EFAB_DATUMÄN1Column As ModelColumn(Of System.DateTime, System.DateTime)
        Protected _EFAB_DATUMÄN2Column As ModelColumn(Of System.DateTime, System.DateTime)
        Protected _EFAB_DATUMÄN3Column As ModelColumn(Of System.DateTime, System.DateTime)
        Protected _EFAB_DATUMZUColumn As ModelColumn(Of System.DateTime, System.DateTime)
        ''' <summary>
        ''' Ten of the EFAB columns are Decimal: ERTRISIKO, EWIBETRAG, EWILIZENZ, EWISTAFFELEW,
        ''' EWIUFAKTOR, EWIVOR, EWIWFAKTOR, EWMINUS, LIZENZ and RFAKTOR. CreateColumns gives every
        ''' one of them Decimal.Zero as default.
        ''' </summary>
        Protected _EFAB_ERTRISIKOColumn As ModelColumn(Of Decimal, Decimal)
        Protected _EFAB_EWIBETRAGColumn As ModelColumn(Of Decimal, Decimal)
        Protected _EFAB_EWIBEZColumn As ModelColumn(Of String, String)
        Protected _EFAB_EWILIZENZColumn As ModelColumn(Of Decimal, Decimal)
        ''' <summary>
        ''' EWISTAFFEL is one of three Integer columns, together with FLGSTAFFEL and ISMUSTERMASKE.
        ''' All three default to 0, both in the view and in EFABTable.
        ''' </summary>
        Protected _EFAB_EWISTAFFELColumn As ModelColumn(Of Integer, Integer)
        Protected _EFAB_EWISTAFFELEWColumn As ModelColumn(Of Decimal, Decimal)
        Protected _EFAB_EWIUFAKTORColumn As ModelColumn(Of Decimal, Decimal)
        Protected _EFAB_EWIVORColumn As ModelColumn(Of Decimal, Decimal)
        Protected _EFAB_EWIWFAKTORColumn As ModelColumn(Of Decimal, Decimal)
        Protected _EFAB_EWMINUSColumn As ModelColumn(Of Decimal, Decimal)
        Protected _EFAB_FLGSTAFFELColumn As ModelColumn(Of Integer, Integer)
        Protected _EFAB_ISMUSTERMASKEColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' LFDNR is the only Double column in EFAB, so it is the only one built with the Double
        ''' literal 0.0 as its default.
        ''' </summary>
        Protected _EFAB_LFDNRColumn As ModelColumn(Of Double, Double)
        Protected _EFAB_LIZENZColumn As ModelColumn(Of Decimal, Decimal)
        ''' <summary>
        ''' Wraps the one EFABTable column marked IsPKey, but CreateColumns does not flag this view
        ''' column as a key. EFABRow's child accessors search their child tables by the value held
        ''' in the source column.
        ''' </summary>
        Protected _EFAB_PKEYColumn As ModelColumn(Of String, String)
        Protected _EFAB_REVISEDEFABColumn As ModelColumn(Of String, String)
        Protected _EFAB_REVISIONEFABColumn As ModelColumn(Of String, String)
        Protected _EFAB_RFAKTORColumn As ModelColumn(Of Decimal, Decimal)
        ''' <summary>
        ''' SECTION is one of fifteen String columns among the EFAB fields. All of them default to
        ''' Nothing, not to an empty string.
        ''' </summary>
        Protected _EFAB_SECTIONColumn As ModelColumn(Of String, String)
        Protected _EFAB_SUPERIOREFABColumn As ModelColumn(Of String, String)
        Protected _EFAB_USERÄN1Column As ModelColumn(Of String, String)
        Protected _EFAB_USERÄN2Column As ModelColumn(Of String, String)
        Protected _EFAB_USERÄN3Column As ModelColumn(Of String, String)
        Protected _EFAB_USERZUColumn As ModelColumn(Of String, String)
        Protected _EFAB_UZERFColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' WÄHRSL closes the EFAB block of 34 fields, one for each column that EFABTable.AddColumns
        ''' adds.
        ''' </summary>
        Protected _EFAB_WÄHRSLColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' These columns come from child tables rather than from EFAB. VALUEDB backs
        ''' EFABRow.KOSTENSTELLE and VALUE backs KOSTENSTELLE_DESC, and the UZKOMPLEX and UZSRPOS
        ''' columns are paired the same way.
        ''' </summary>
        Protected _KOSTENSTELLE_VALUEColumn As ModelColumn(Of String, String)
        Protected _KOSTENSTELLE_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE are carried into the view, but no EFABRow
        ''' accessor reads or writes them. Those accessors touch only VALUEDB and VALUE.
        ''' </summary>
        Protected _KOSTENSTELLE_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _KOSTENSTELLE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _KOSTENSTELLE_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The UZKOMPLEX group repeats the five KOSTENSTELLE columns with the same types and the
        ''' same Nothing defaults, taken from UZKOMPLEXTable instead.
        ''' </summary>
        Protected _UZKOMPLEX_VALUEColumn As ModelColumn(Of String, String)
        Protected _UZKOMPLEX_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _UZKOMPLEX_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _UZKOMPLEX_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _UZKOMPLEX_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' UZSRPOS has the same five columns again. EFABTable creates eleven child tables, and only
        ''' KOSTENSTELLE, UZKOMPLEX and UZSRPOS contribute columns to this view.
        ''' </summary>
        Protected _UZSRPOS_VALUEColumn As ModelColumn(Of String, String)
        Protected _UZSRPOS_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _UZSRPOS_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _UZSRPOS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _UZSRPOS_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Creates a new EFABTable for the document on every call, so two views built here from one
        ''' document do not share a table instance.
        ''' </summary>
        Public Sub New(document As EFABDocument)
            ' Delegates to the EFABTable overload below. By the time the view receives the table,
            ' the table's public constructor has already added its columns, created its eleven
            ' child tables and linked each one by a relation.
            Me.New(New EFABTable(document))
        End Sub

        ''' <summary>
        ''' CreateColumns reads the main table back under the name "EFAB", the same name passed
        ''' here.
        ''' </summary>
        Public Sub New(mt As EFABTable)
            ' This overload reuses the given table instead of creating one. Views built here from
            ' the same mt therefore share that one table instance and its child tables.
            MyBase.New("EFAB", mt)
        End Sub

        ''' <summary>
        ''' View tied to a parent row through relation. The two overloads differ only in whether the
        ''' parent is given as a row view or as a table row.
        ''' </summary>
        Public Sub New(parentRow As EFABRowView, relation As ModelRelation)
            ' parentRow and relation go to the base unchanged. The view name stays "EFAB", so
            ' CreateColumns finds the main table under the same key as with the other
            ' constructors.
            MyBase.New("EFAB", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts the typed row that EFABTable.NewRow creates, for callers that hold a table row
        ''' rather than an EFABRowView.
        ''' </summary>
        Public Sub New(parentRow As EFABTable.EFABRow, relation As ModelRelation)
            MyBase.New("EFAB", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds the flattened column set from four tables fetched by name. CType throws
        ''' InvalidCastException when a table of another type sits under one of these names. A
        ''' missing table surfaces at its first column access below. The defaults passed here
        ''' (DateTime.MinValue, Decimal.Zero, 0, 0.0, Nothing) repeat the defaults declared on the
        ''' source columns, so an unset field reads the same through the view and through the table.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' mt supplies the 34 EFAB columns, and each of the three child tables fetched below
            ' supplies five. The finished view therefore has 49 columns.
            Dim mt As EFABTable = CType(_tables.Value("EFAB"), EFABTable)
            ' The key must match the name that KOSTENSTELLETable.New passes to its base,
            ' "KOSTENSTELLE". If one side is renamed without the other, this lookup no longer
            ' finds the table.
            Dim kostenstelleTbl As KOSTENSTELLETable = CType(_tables.Value("KOSTENSTELLE"), KOSTENSTELLETable)
            ' UZKOMPLEXTable's constructor passes "UZKOMPLEX" to its base, which is the key read
            ' here.
            Dim uzkomplexTbl As UZKOMPLEXTable = CType(_tables.Value("UZKOMPLEX"), UZKOMPLEXTable)
            ' The same holds for UZSRPOS. The other eight child tables of EFABTable are not
            ' fetched, because none of their columns appear in the view.
            Dim uzsrposTbl As UZSRPOSTable = CType(_tables.Value("UZSRPOS"), UZSRPOSTable)

            ' The EFAB columns are added in name order, not in the order EFABTable.AddColumns
            ' uses.
            Me._EFAB_BELEGDATColumn = New ModelColumn(Of System.DateTime, System.DateTime)("EFAB_BELEGDAT", mt.BELEGDATColumn, Nothing, System.DateTime.MinValue, New ModelColumnFilter() {})
            ' The field is assigned before it is added, so the public property EFAB_BELEGDATColumn
            ' and the Columns collection hold the same column object.
            Me.Columns.Add(_EFAB_BELEGDATColumn)

            ' String columns get Nothing as default, which is also the default BELEGSTATUSColumn
            ' declares in EFABTable.
            Me._EFAB_BELEGSTATUSColumn = New ModelColumn(Of String, String)("EFAB_BELEGSTATUS", mt.BELEGSTATUSColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_BELEGSTATUSColumn)

            Me._EFAB_BEMERKUNGColumn = New ModelColumn(Of String, String)("EFAB_BEMERKUNG", mt.BEMERKUNGColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_BEMERKUNGColumn)

            ' BEZJAHR is a String column both here and in EFABTable, so no numeric check or
            ' conversion happens on the way through the view.
            Me._EFAB_BEZJAHRColumn = New ModelColumn(Of String, String)("EFAB_BEZJAHR", mt.BEZJAHRColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_BEZJAHRColumn)

            Me._EFAB_DATUMÄN1Column = New ModelColumn(Of System.DateTime, System.DateTime)("EFAB_DATUMÄN1", mt.DATUMÄN1Column, Nothing, System.DateTime.MinValue, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_DATUMÄN1Column)

            Me._EFAB_DATUMÄN2Column = New ModelColumn(Of System.DateTime, System.DateTime)("EFAB_DATUMÄN2", mt.DATUMÄN2Column, Nothing, System.DateTime.MinValue, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_DATUMÄN2Column)

            Me._EFAB_DATUMÄN3Column = New ModelColumn(Of System.DateTime, System.DateTime)("EFAB_DATUMÄN3", mt.DATUMÄN3Column, Nothing, System.DateTime.MinValue, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_DATUMÄN3Column)

            Me._EFAB_DATUMZUColumn = New ModelColumn(Of System.DateTime, System.DateTime)("EFAB_DATUMZU", mt.DATUMZUColumn, Nothing, System.DateTime.MinValue, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_DATUMZUColumn)

            ' Decimal.Zero is the default for every Decimal column built in this method, matching
            ' the declarations in EFABTable.
            Me._EFAB_ERTRISIKOColumn = New ModelColumn(Of Decimal, Decimal)("EFAB_ERTRISIKO", mt.ERTRISIKOColumn, Nothing, Decimal.Zero, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_ERTRISIKOColumn)

            Me._EFAB_EWIBETRAGColumn = New ModelColumn(Of Decimal, Decimal)("EFAB_EWIBETRAG", mt.EWIBETRAGColumn, Nothing, Decimal.Zero, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_EWIBETRAGColumn)

            Me._EFAB_EWIBEZColumn = New ModelColumn(Of String, String)("EFAB_EWIBEZ", mt.EWIBEZColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_EWIBEZColumn)

            Me._EFAB_EWILIZENZColumn = New ModelColumn(Of Decimal, Decimal)("EFAB_EWILIZENZ", mt.EWILIZENZColumn, Nothing, Decimal.Zero, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_EWILIZENZColumn)

            ' Integer columns take the literal 0, matching the default EWISTAFFELColumn declares.
            Me._EFAB_EWISTAFFELColumn = New ModelColumn(Of Integer, Integer)("EFAB_EWISTAFFEL", mt.EWISTAFFELColumn, Nothing, 0, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_EWISTAFFELColumn)

            Me._EFAB_EWISTAFFELEWColumn = New ModelColumn(Of Decimal, Decimal)("EFAB_EWISTAFFELEW", mt.EWISTAFFELEWColumn, Nothing, Decimal.Zero, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_EWISTAFFELEWColumn)

            Me._EFAB_EWIUFAKTORColumn = New ModelColumn(Of Decimal, Decimal)("EFAB_EWIUFAKTOR", mt.EWIUFAKTORColumn, Nothing, Decimal.Zero, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_EWIUFAKTORColumn)

            Me._EFAB_EWIVORColumn = New ModelColumn(Of Decimal, Decimal)("EFAB_EWIVOR", mt.EWIVORColumn, Nothing, Decimal.Zero, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_EWIVORColumn)

            Me._EFAB_EWIWFAKTORColumn = New ModelColumn(Of Decimal, Decimal)("EFAB_EWIWFAKTOR", mt.EWIWFAKTORColumn, Nothing, Decimal.Zero, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_EWIWFAKTORColumn)

            Me._EFAB_EWMINUSColumn = New ModelColumn(Of Decimal, Decimal)("EFAB_EWMINUS", mt.EWMINUSColumn, Nothing, Decimal.Zero, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_EWMINUSColumn)

            Me._EFAB_FLGSTAFFELColumn = New ModelColumn(Of Integer, Integer)("EFAB_FLGSTAFFEL", mt.FLGSTAFFELColumn, Nothing, 0, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_FLGSTAFFELColumn)

            Me._EFAB_ISMUSTERMASKEColumn = New ModelColumn(Of Integer, Integer)("EFAB_ISMUSTERMASKE", mt.ISMUSTERMASKEColumn, Nothing, 0, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_ISMUSTERMASKEColumn)

            ' The Double literal 0.0 gives a default of the column's own value type, as
            ' LFDNRColumn in EFABTable also declares.
            Me._EFAB_LFDNRColumn = New ModelColumn(Of Double, Double)("EFAB_LFDNR", mt.LFDNRColumn, Nothing, 0.0, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_LFDNRColumn)

            Me._EFAB_LIZENZColumn = New ModelColumn(Of Decimal, Decimal)("EFAB_LIZENZ", mt.LIZENZColumn, Nothing, Decimal.Zero, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_LIZENZColumn)

            ' Built over PKEYColumn, but without the IsPKey flag that EFABTable sets on the source
            ' column.
            Me._EFAB_PKEYColumn = New ModelColumn(Of String, String)("EFAB_PKEY", mt.PKEYColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_PKEYColumn)

            Me._EFAB_REVISEDEFABColumn = New ModelColumn(Of String, String)("EFAB_REVISEDEFAB", mt.REVISEDEFABColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_REVISEDEFABColumn)

            Me._EFAB_REVISIONEFABColumn = New ModelColumn(Of String, String)("EFAB_REVISIONEFAB", mt.REVISIONEFABColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_REVISIONEFABColumn)

            ' RFAKTOR is the last Decimal column in name order. The columns after it, SECTION
            ' through WÄHRSL, are all String.
            Me._EFAB_RFAKTORColumn = New ModelColumn(Of Decimal, Decimal)("EFAB_RFAKTOR", mt.RFAKTORColumn, Nothing, Decimal.Zero, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_RFAKTORColumn)

            Me._EFAB_SECTIONColumn = New ModelColumn(Of String, String)("EFAB_SECTION", mt.SECTIONColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_SECTIONColumn)

            Me._EFAB_SUPERIOREFABColumn = New ModelColumn(Of String, String)("EFAB_SUPERIOREFAB", mt.SUPERIOREFABColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_SUPERIOREFABColumn)

            Me._EFAB_USERÄN1Column = New ModelColumn(Of String, String)("EFAB_USERÄN1", mt.USERÄN1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_USERÄN1Column)

            Me._EFAB_USERÄN2Column = New ModelColumn(Of String, String)("EFAB_USERÄN2", mt.USERÄN2Column, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_USERÄN2Column)

            Me._EFAB_USERÄN3Column = New ModelColumn(Of String, String)("EFAB_USERÄN3", mt.USERÄN3Column, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_USERÄN3Column)

            Me._EFAB_USERZUColumn = New ModelColumn(Of String, String)("EFAB_USERZU", mt.USERZUColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_USERZUColumn)

            Me._EFAB_UZERFColumn = New ModelColumn(Of String, String)("EFAB_UZERF", mt.UZERFColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_UZERFColumn)

            ' WÄHRSL is the 34th and last EFAB column. The child-table columns follow from here.
            Me._EFAB_WÄHRSLColumn = New ModelColumn(Of String, String)("EFAB_WÄHRSL", mt.WÄHRSLColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_EFAB_WÄHRSLColumn)

            'KOSTENSTELLE-Columns

            Me._KOSTENSTELLE_VALUEColumn = New ModelColumn(Of String, String)("KOSTENSTELLE_VALUE", kostenstelleTbl.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_KOSTENSTELLE_VALUEColumn)

            ' Reads the same source column that EFABRow.KOSTENSTELLE reads. Setting that property
            ' with a new value is what also overwrites the VALUE column built just above.
            Me._KOSTENSTELLE_VALUEDBColumn = New ModelColumn(Of String, String)("KOSTENSTELLE_VALUEDB", kostenstelleTbl.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_KOSTENSTELLE_VALUEDBColumn)

            Me._KOSTENSTELLE_VALUEFICColumn = New ModelColumn(Of String, String)("KOSTENSTELLE_VALUEFIC", kostenstelleTbl.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_KOSTENSTELLE_VALUEFICColumn)

            Me._KOSTENSTELLE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KOSTENSTELLE_VALUEINFOCONDPARAM", kostenstelleTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_KOSTENSTELLE_VALUEINFOCONDPARAMColumn)

            Me._KOSTENSTELLE_VALUEQMODEColumn = New ModelColumn(Of String, String)("KOSTENSTELLE_VALUEQMODE", kostenstelleTbl.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_KOSTENSTELLE_VALUEQMODEColumn)

            'UZKOMPLEX-Columns

            Me._UZKOMPLEX_VALUEColumn = New ModelColumn(Of String, String)("UZKOMPLEX_VALUE", uzkomplexTbl.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_UZKOMPLEX_VALUEColumn)

            Me._UZKOMPLEX_VALUEDBColumn = New ModelColumn(Of String, String)("UZKOMPLEX_VALUEDB", uzkomplexTbl.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_UZKOMPLEX_VALUEDBColumn)

            Me._UZKOMPLEX_VALUEFICColumn = New ModelColumn(Of String, String)("UZKOMPLEX_VALUEFIC", uzkomplexTbl.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_UZKOMPLEX_VALUEFICColumn)

            Me._UZKOMPLEX_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UZKOMPLEX_VALUEINFOCONDPARAM", uzkomplexTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_UZKOMPLEX_VALUEINFOCONDPARAMColumn)

            Me._UZKOMPLEX_VALUEQMODEColumn = New ModelColumn(Of String, String)("UZKOMPLEX_VALUEQMODE", uzkomplexTbl.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_UZKOMPLEX_VALUEQMODEColumn)

            'UZSRPOS-Columns

            Me._UZSRPOS_VALUEColumn = New ModelColumn(Of String, String)("UZSRPOS_VALUE", uzsrposTbl.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_UZSRPOS_VALUEColumn)

            Me._UZSRPOS_VALUEDBColumn = New ModelColumn(Of String, String)("UZSRPOS_VALUEDB", uzsrposTbl.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_UZSRPOS_VALUEDBColumn)

            Me._UZSRPOS_VALUEFICColumn = New ModelColumn(Of String, String)("UZSRPOS_VALUEFIC", uzsrposTbl.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_UZSRPOS_VALUEFICColumn)

            Me._UZSRPOS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UZSRPOS_VALUEINFOCONDPARAM", uzsrposTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_UZSRPOS_VALUEINFOCONDPARAMColumn)

            Me._UZSRPOS_VALUEQMODEColumn = New ModelColumn(Of String, String)("UZSRPOS_VALUEQMODE", uzsrposTbl.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' This is the 49th column. After this call every field above is assigned, and the
            ' column properties below return the built columns.
            Me.Columns.Add(_UZSRPOS_VALUEQMODEColumn)
        End Sub

        ''' <summary>
        ''' Returns the field that CreateColumns assigned, or Nothing before CreateColumns has run.
        ''' Every EFABRowView property reaches its column through one of these getters.
        ''' </summary>
        Public ReadOnly Property EFAB_BELEGDATColumn As ModelColumn(Of System.DateTime, System.DateTime)
            Get
                Return _EFAB_BELEGDATColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_BELEGSTATUSColumn As ModelColumn(Of String, String)
            Get
                Return _EFAB_BELEGSTATUSColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_BEMERKUNGColumn As ModelColumn(Of String, String)
            Get
                Return _EFAB_BEMERKUNGColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_BEZJAHRColumn As ModelColumn(Of String, String)
            Get
                Return _EFAB_BEZJAHRColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_DATUMÄN1Column As ModelColumn(Of System.DateTime, System.DateTime)
            Get
                Return _EFAB_DATUMÄN1Column
            End Get
        End Property

        Public ReadOnly Property EFAB_DATUMÄN2Column As ModelColumn(Of System.DateTime, System.DateTime)
            Get
                Return _EFAB_DATUMÄN2Column
            End Get
        End Property

        Public ReadOnly Property EFAB_DATUMÄN3Column As ModelColumn(Of System.DateTime, System.DateTime)
            Get
                Return _EFAB_DATUMÄN3Column
            End Get
        End Property

        Public ReadOnly Property EFAB_DATUMZUColumn As ModelColumn(Of System.DateTime, System.DateTime)
            Get
                Return _EFAB_DATUMZUColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_ERTRISIKOColumn As ModelColumn(Of Decimal, Decimal)
            Get
                Return _EFAB_ERTRISIKOColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_EWIBETRAGColumn As ModelColumn(Of Decimal, Decimal)
            Get
                Return _EFAB_EWIBETRAGColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_EWIBEZColumn As ModelColumn(Of String, String)
            Get
                Return _EFAB_EWIBEZColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_EWILIZENZColumn As ModelColumn(Of Decimal, Decimal)
            Get
                Return _EFAB_EWILIZENZColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_EWISTAFFELColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _EFAB_EWISTAFFELColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_EWISTAFFELEWColumn As ModelColumn(Of Decimal, Decimal)
            Get
                Return _EFAB_EWISTAFFELEWColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_EWIUFAKTORColumn As ModelColumn(Of Decimal, Decimal)
            Get
                Return _EFAB_EWIUFAKTORColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_EWIVORColumn As ModelColumn(Of Decimal, Decimal)
            Get
                Return _EFAB_EWIVORColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_EWIWFAKTORColumn As ModelColumn(Of Decimal, Decimal)
            Get
                Return _EFAB_EWIWFAKTORColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_EWMINUSColumn As ModelColumn(Of Decimal, Decimal)
            Get
                Return _EFAB_EWMINUSColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_FLGSTAFFELColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _EFAB_FLGSTAFFELColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_ISMUSTERMASKEColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _EFAB_ISMUSTERMASKEColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_LFDNRColumn As ModelColumn(Of Double, Double)
            Get
                Return _EFAB_LFDNRColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_LIZENZColumn As ModelColumn(Of Decimal, Decimal)
            Get
                Return _EFAB_LIZENZColumn
            End Get
        End Property

        ''' <summary>
        ''' Returns the view's counterpart of the key column. EFABRowView.EFAB_PKEY reads and writes
        ''' through it.
        ''' </summary>
        Public ReadOnly Property EFAB_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return _EFAB_PKEYColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_REVISEDEFABColumn As ModelColumn(Of String, String)
            Get
                Return _EFAB_REVISEDEFABColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_REVISIONEFABColumn As ModelColumn(Of String, String)
            Get
                Return _EFAB_REVISIONEFABColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_RFAKTORColumn As ModelColumn(Of Decimal, Decimal)
            Get
                Return _EFAB_RFAKTORColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_SECTIONColumn As ModelColumn(Of String, String)
            Get
                Return _EFAB_SECTIONColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_SUPERIOREFABColumn As ModelColumn(Of String, String)
            Get
                Return _EFAB_SUPERIOREFABColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_USERÄN1Column As ModelColumn(Of String, String)
            Get
                Return _EFAB_USERÄN1Column
            End Get
        End Property

        Public ReadOnly Property EFAB_USERÄN2Column As ModelColumn(Of String, String)
            Get
                Return _EFAB_USERÄN2Column
            End Get
        End Property

        Public ReadOnly Property EFAB_USERÄN3Column As ModelColumn(Of String, String)
            Get
                Return _EFAB_USERÄN3Column
            End Get
        End Property

        Public ReadOnly Property EFAB_USERZUColumn As ModelColumn(Of String, String)
            Get
                Return _EFAB_USERZUColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_UZERFColumn As ModelColumn(Of String, String)
            Get
                Return _EFAB_UZERFColumn
            End Get
        End Property

        Public ReadOnly Property EFAB_WÄHRSLColumn As ModelColumn(Of String, String)
            Get
                Return _EFAB_WÄHRSLColumn
            End Get
        End Property

        ''' <summary>
        ''' Backs EFABRowView.KOSTENSTELLE_VALUE. This getter and the ones after it return the
        ''' fifteen child-table columns.
        ''' </summary>
        Public ReadOnly Property KOSTENSTELLE_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _KOSTENSTELLE_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property KOSTENSTELLE_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _KOSTENSTELLE_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property KOSTENSTELLE_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _KOSTENSTELLE_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property KOSTENSTELLE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _KOSTENSTELLE_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property KOSTENSTELLE_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _KOSTENSTELLE_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property UZKOMPLEX_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _UZKOMPLEX_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property UZKOMPLEX_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _UZKOMPLEX_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property UZKOMPLEX_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _UZKOMPLEX_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property UZKOMPLEX_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _UZKOMPLEX_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property UZKOMPLEX_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _UZKOMPLEX_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property UZSRPOS_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _UZSRPOS_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property UZSRPOS_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _UZSRPOS_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property UZSRPOS_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _UZSRPOS_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property UZSRPOS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _UZSRPOS_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Last of the 49 column properties, which follow the order in which CreateColumns adds the
        ''' columns.
        ''' </summary>
        Public ReadOnly Property UZSRPOS_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _UZSRPOS_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row in an EFABRowView. DirectCast throws InvalidCastException unless
        ''' innerRow is an EFABTable.EFABRow, so this view must sit over an EFABTable.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' Me is passed as the row view's container. EFABRowView's properties later cast that
            ' container back to EFABView to find their columns.
            Return New EFABRowView(Me, DirectCast(innerRow, EFABTable.EFABRow))
        End Function

        ''' <summary>
        ''' Must name the type that NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Returns the EFABRowView type, which is the type NewRow above creates.
                Return GetType(EFABRowView)
            End Get
        End Property

        ''' <summary>
        ''' The EFAB record table. The public constructor also creates eleven child tables and links
        ''' each one's REFPKEY to this table's PKEY.
        ''' </summary>
        Public Class EFABTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Defaults: Nothing for strings, DateTime.MinValue for dates, and zero for Integer,
            ''' Decimal and Double. PKEY is the only column marked as key.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            ''' <summary>
            ''' The columns are declared in the same order in which AddColumns adds them, with PKEY
            ''' first.
            ''' </summary>
            Public ReadOnly DATUMÄN1Column As New ModelColumn(Of System.DateTime)("DATUMÄN1", System.DateTime.MinValue, New ModelColumnFilter() {})
            Public ReadOnly USERÄN1Column As New ModelColumn(Of String)("USERÄN1", Nothing, New ModelColumnFilter() {})
            Public ReadOnly DATUMÄN2Column As New ModelColumn(Of System.DateTime)("DATUMÄN2", System.DateTime.MinValue, New ModelColumnFilter() {})
            Public ReadOnly USERÄN2Column As New ModelColumn(Of String)("USERÄN2", Nothing, New ModelColumnFilter() {})
            Public ReadOnly DATUMÄN3Column As New ModelColumn(Of System.DateTime)("DATUMÄN3", System.DateTime.MinValue, New ModelColumnFilter() {})
            Public ReadOnly USERÄN3Column As New ModelColumn(Of String)("USERÄN3", Nothing, New ModelColumnFilter() {})
            Public ReadOnly DATUMZUColumn As New ModelColumn(Of System.DateTime)("DATUMZU", System.DateTime.MinValue, New ModelColumnFilter() {})
            Public ReadOnly USERZUColumn As New ModelColumn(Of String)("USERZU", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' BEZJAHR and WÄHRSL are String columns with Nothing as default, like every String
            ''' column of this table.
            ''' </summary>
            Public ReadOnly BEZJAHRColumn As New ModelColumn(Of String)("BEZJAHR", Nothing, New ModelColumnFilter() {})
            Public ReadOnly WÄHRSLColumn As New ModelColumn(Of String)("WÄHRSL", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' FLGSTAFFEL, ISMUSTERMASKE and EWISTAFFEL are the Integer columns, and each defaults
            ''' to 0.
            ''' </summary>
            Public ReadOnly FLGSTAFFELColumn As New ModelColumn(Of Integer)("FLGSTAFFEL", 0, New ModelColumnFilter() {})
            ''' <summary>
            ''' LIZENZ is the first of the ten Decimal columns in declaration order. All ten are
            ''' declared with Decimal.Zero as default.
            ''' </summary>
            Public ReadOnly LIZENZColumn As New ModelColumn(Of Decimal)("LIZENZ", Decimal.Zero, New ModelColumnFilter() {})
            Public ReadOnly ERTRISIKOColumn As New ModelColumn(Of Decimal)("ERTRISIKO", Decimal.Zero, New ModelColumnFilter() {})
            Public ReadOnly BEMERKUNGColumn As New ModelColumn(Of String)("BEMERKUNG", Nothing, New ModelColumnFilter() {})
            Public ReadOnly ISMUSTERMASKEColumn As New ModelColumn(Of Integer)("ISMUSTERMASKE", 0, New ModelColumnFilter() {})
            Public ReadOnly EWIBEZColumn As New ModelColumn(Of String)("EWIBEZ", Nothing, New ModelColumnFilter() {})
            Public ReadOnly EWIBETRAGColumn As New ModelColumn(Of Decimal)("EWIBETRAG", Decimal.Zero, New ModelColumnFilter() {})
            Public ReadOnly EWIUFAKTORColumn As New ModelColumn(Of Decimal)("EWIUFAKTOR", Decimal.Zero, New ModelColumnFilter() {})
            Public ReadOnly EWILIZENZColumn As New ModelColumn(Of Decimal)("EWILIZENZ", Decimal.Zero, New ModelColumnFilter() {})
            Public ReadOnly EWIWFAKTORColumn As New ModelColumn(Of Decimal)("EWIWFAKTOR", Decimal.Zero, New ModelColumnFilter() {})
            Public ReadOnly EWIVORColumn As New ModelColumn(Of Decimal)("EWIVOR", Decimal.Zero, New ModelColumnFilter() {})
            Public ReadOnly EWISTAFFELColumn As New ModelColumn(Of Integer)("EWISTAFFEL", 0, New ModelColumnFilter() {})
            Public ReadOnly EWISTAFFELEWColumn As New ModelColumn(Of Decimal)("EWISTAFFELEW", Decimal.Zero, New ModelColumnFilter() {})
            Public ReadOnly RFAKTORColumn As New ModelColumn(Of Decimal)("RFAKTOR", Decimal.Zero, New ModelColumnFilter() {})
            Public ReadOnly UZERFColumn As New ModelColumn(Of String)("UZERF", Nothing, New ModelColumnFilter() {})
            Public ReadOnly BELEGDATColumn As New ModelColumn(Of System.DateTime)("BELEGDAT", System.DateTime.MinValue, New ModelColumnFilter() {})
            Public ReadOnly BELEGSTATUSColumn As New ModelColumn(Of String)("BELEGSTATUS", Nothing, New ModelColumnFilter() {})
            Public ReadOnly SUPERIOREFABColumn As New ModelColumn(Of String)("SUPERIOREFAB", Nothing, New ModelColumnFilter() {})
            Public ReadOnly REVISIONEFABColumn As New ModelColumn(Of String)("REVISIONEFAB", Nothing, New ModelColumnFilter() {})
            Public ReadOnly REVISEDEFABColumn As New ModelColumn(Of String)("REVISEDEFAB", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' The only Double column. The literal 0.0 keeps its default typed as Double.
            ''' </summary>
            Public ReadOnly LFDNRColumn As New ModelColumn(Of Double)("LFDNR", 0.0, New ModelColumnFilter() {})
            Public ReadOnly SECTIONColumn As New ModelColumn(Of String)("SECTION", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' EWMINUS is declared last and added last by AddColumns, but in EFABView.CreateColumns
            ''' it takes its place in name order among the view's columns.
            ''' </summary>
            Public ReadOnly EWMINUSColumn As New ModelColumn(Of Decimal)("EWMINUS", Decimal.Zero, New ModelColumnFilter() {})

            ''' <summary>
            ''' Used by Clone. It adds the columns but creates no child tables and no relations, so
            ''' a table built this way holds the EFAB columns alone.
            ''' </summary>
            Protected Sub New()
                ' No document is passed here, unlike in the public constructor.
                MyBase.New("EFAB")

                ' Columns are added before InitClass, so InitClass runs with the full column set
                ' present in both constructors.
                Me.AddColumns()

                Me.InitClass()
            End Sub

            ''' <summary>
            ''' The steps run in a fixed order. Columns come first so that "PKEY" exists for the
            ''' relations. Child tables come next, because each relation resolves the child's
            ''' REFPKEY column through this table by name. InitClass runs last, after columns,
            ''' children and relations are in place.
            ''' </summary>
            Public Sub New(document As EFABDocument)
                ' Passes the document to the base together with the fixed name "EFAB".
                MyBase.New("EFAB", document)

                ' Without this call PKEY would not be in Columns, and Me.Columns.Column("PKEY") in
                ' the relation calls below would have no column to return.
                Me.AddColumns()

                ' Must run before the CreateRelation calls. Me.Column("BV_MANUELL", "REFPKEY") and
                ' the calls after it look the child tables up by name.
                Me.CreateChildTables()

                ' Each relation joins EFAB.PKEY to a child's REFPKEY and is named "EFAB_" plus the
                ' child table name. EFABRow's child accessors maintain this link by writing
                ' REFPKEY = PKEY on every child they create.
                CreateRelation("EFAB_BV_MANUELL", Me.Columns.Column("PKEY"), Me.Column("BV_MANUELL", "REFPKEY"), True)
                CreateRelation("EFAB_BV_UMSATZ", Me.Columns.Column("PKEY"), Me.Column("BV_UMSATZ", "REFPKEY"), True)
                CreateRelation("EFAB_BV_VERGUETUNG", Me.Columns.Column("PKEY"), Me.Column("BV_VERGUETUNG", "REFPKEY"), True)
                ' CHECKPOINTIDBER children are also reached through EFABRow.CHECKPOINTEl, which
                ' reads and writes their VALUEDB by position.
                CreateRelation("EFAB_CHECKPOINTIDBER", Me.Columns.Column("PKEY"), Me.Column("CHECKPOINTIDBER", "REFPKEY"), True)
                CreateRelation("EFAB_FEGRU", Me.Columns.Column("PKEY"), Me.Column("FEGRU", "REFPKEY"), True)
                ' FLATRATEIDBER children back EFABRow.FLATRATEEl in the same way.
                CreateRelation("EFAB_FLATRATEIDBER", Me.Columns.Column("PKEY"), Me.Column("FLATRATEIDBER", "REFPKEY"), True)
                ' KOSTENSTELLE is one of the three children whose columns EFABView flattens.
                ' EFABRow.KOSTENSTELLE reads the first child found through this link.
                CreateRelation("EFAB_KOSTENSTELLE", Me.Columns.Column("PKEY"), Me.Column("KOSTENSTELLE", "REFPKEY"), True)
                ' USERDATAENIDBER backs EFABRow.LastModifiedBy and LastModifiedBy_DESC.
                CreateRelation("EFAB_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
                ' USERDATZUIDBER backs EFABRow.Author and Author_DESC.
                CreateRelation("EFAB_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
                CreateRelation("EFAB_UZKOMPLEX", Me.Columns.Column("PKEY"), Me.Column("UZKOMPLEX", "REFPKEY"), True)
                ' This is the last relation. Each of the eleven tables created in
                ' CreateChildTables is now joined to PKEY.
                CreateRelation("EFAB_UZSRPOS", Me.Columns.Column("PKEY"), Me.Column("UZSRPOS", "REFPKEY"), True)
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Starts from the protected constructor, so the new table has no child tables or
            ''' relations until InitClone adds to it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' New EFABTable() resolves to the protected constructor, the only parameterless
                ' one. It is callable here because Clone is a member of the class.
                Return Me.InitClone(New EFABTable())
            End Function

            ''' <summary>
            ''' Shared by both constructors. A column field that is not added here is not part of
            ''' the table's column set.
            ''' </summary>
            Protected Sub AddColumns()
                ' PKEY is added first. The relation calls in the public constructor look it up by
                ' name, so what they need is its presence, not its position.
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.DATUMÄN1Column)
                Me.Columns.Add(Me.USERÄN1Column)
                Me.Columns.Add(Me.DATUMÄN2Column)
                Me.Columns.Add(Me.USERÄN2Column)
                Me.Columns.Add(Me.DATUMÄN3Column)
                Me.Columns.Add(Me.USERÄN3Column)
                Me.Columns.Add(Me.DATUMZUColumn)
                Me.Columns.Add(Me.USERZUColumn)
                Me.Columns.Add(Me.BEZJAHRColumn)
                Me.Columns.Add(Me.WÄHRSLColumn)
                Me.Columns.Add(Me.FLGSTAFFELColumn)
                Me.Columns.Add(Me.LIZENZColumn)
                Me.Columns.Add(Me.ERTRISIKOColumn)
                Me.Columns.Add(Me.BEMERKUNGColumn)
                Me.Columns.Add(Me.ISMUSTERMASKEColumn)
                Me.Columns.Add(Me.EWIBEZColumn)
                Me.Columns.Add(Me.EWIBETRAGColumn)
                Me.Columns.Add(Me.EWIUFAKTORColumn)
                Me.Columns.Add(Me.EWILIZENZColumn)
                Me.Columns.Add(Me.EWIWFAKTORColumn)
                Me.Columns.Add(Me.EWIVORColumn)
                Me.Columns.Add(Me.EWISTAFFELColumn)
                Me.Columns.Add(Me.EWISTAFFELEWColumn)
                Me.Columns.Add(Me.RFAKTORColumn)
                Me.Columns.Add(Me.UZERFColumn)
                Me.Columns.Add(Me.BELEGDATColumn)
                Me.Columns.Add(Me.BELEGSTATUSColumn)
                Me.Columns.Add(Me.SUPERIOREFABColumn)
                Me.Columns.Add(Me.REVISIONEFABColumn)
                Me.Columns.Add(Me.REVISEDEFABColumn)
                Me.Columns.Add(Me.LFDNRColumn)
                Me.Columns.Add(Me.SECTIONColumn)
                ' Worked example, counting positions from 0 in the order of the Add calls: EWMINUS
                ' is at 33 here, the last position, but at 17 in EFABView, where columns follow
                ' name order. PKEY is at 0 here and at 22 there.
                Me.Columns.Add(Me.EWMINUSColumn)

            End Sub

            ''' <summary>
            ''' Each child table receives this table as its parent. The locals are not read again,
            ''' so the tables are reachable only through what their constructors register with the
            ''' parent. An override must still create every table named in the CreateRelation calls,
            ''' because those calls run right after this method.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' The first six tables are nested in their own view classes. KOSTENSTELLETable and
                ' the last four are declared in EFABView.
                Dim manuellChild As New BV_MANUELLView.BV_MANUELLTable(Me)
                Dim umsatzChild As New BV_UMSATZView.BV_UMSATZTable(Me)
                Dim verguetungChild As New BV_VERGUETUNGView.BV_VERGUETUNGTable(Me)
                Dim checkpointChild As New CHECKPOINTIDBERView.CHECKPOINTIDBERTable(Me)
                Dim fegruChild As New FEGRUView.FEGRUTable(Me)
                Dim flatrateChild As New FLATRATEIDBERView.FLATRATEIDBERTable(Me)
                ' Creates the table that EFABView.CreateColumns fetches under "KOSTENSTELLE" and
                ' that the EFAB_KOSTENSTELLE relation resolves by name.
                Dim kostenstelleChild As New KOSTENSTELLETable(Me)
                Dim changedByChild As New EFABView.USERDATAENIDBERTable(Me)
                Dim createdByChild As New EFABView.USERDATZUIDBERTable(Me)
                Dim uzkomplexChild As New EFABView.UZKOMPLEXTable(Me)
                Dim uzsrposChild As New EFABView.UZSRPOSTable(Me)
            End Sub

            ''' <summary>
            ''' Both arguments are unused. The view is built with New(mt) over this whole table,
            ''' exactly like EFABView.New(EFABTable).
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Returns a view over Me through EFABView.New(EFABTable), so the returned view
                ' shares this table instance instead of creating a new one.
                Return New EFABView(Me)
            End Function

            ''' <summary>
            ''' New EFAB rows get initialPrimaryKeyValue as their key, while the child tables below
            ''' key new rows by RowIdentifier.
            ''' </summary>
            Protected Overloads Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Me.PrimaryKeyColumn is resolved by the base, and PKEYColumn is the only column
                ' of this table with IsPKey set. initialPrimaryKeyValue also comes from the base
                ' and is written unchanged.
                result(Me.PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Builds the typed row with Me as container, then lets InitRow set its key before
                ' returning it. This method does not call AddRow itself.
                Return InitRow(New EFABRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Must agree with NewRow, which creates EFABRow instances.
                    Return GetType(EFABRow)
                End Get
            End Property

            ''' <summary>
            ''' EFAB is the only table in this file of kind P6_Formel. Its child tables here report
            ''' P6_Standard.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' The kind is fixed for the class and does not depend on the document or on
                    ' any row's data.
                    Return enumTableKind.P6_Formel
                End Get
            End Property

            ''' <summary>
            ''' Typed row of EFABTable. Every property casts _container to EFABTable, so the row
            ''' must belong to an EFABTable. The child accessors locate children by matching REFPKEY
            ''' to this row's current PKEY.
            ''' </summary>
            Public Class EFABRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table becomes the row's _container, which every property below casts to
                ''' EFABTable.
                ''' </summary>
                Public Sub New(table As EFABTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Setting PKEY does not update existing children. Their REFPKEY keeps the old
                ''' value, and the child accessors below search by the current PKEY, so those
                ''' children are no longer found. Children created while PKEY is still Nothing get
                ''' REFPKEY Nothing.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' Every column property below follows this pattern: cast _container to
                        ' EFABTable, take the typed column field, and pass it to the base Get or
                        ' Set. The DirectCast only restates the field's declared type.
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).PKEYColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        ' The child accessors read PKEY each time they are called, so a new key
                        ' affects the next accessor call.
                        Me.[Set](DirectCast(CType(_container, EFABTable).PKEYColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property DATUMÄN1 As System.DateTime
                    Get
                        ' DATUMÄN1Column declares DateTime.MinValue as its default, as do the
                        ' other DateTime columns of this table.
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).DATUMÄN1Column, ModelColumn(Of System.DateTime)))
                    End Get
                    Set(value As System.DateTime)
                        Me.[Set](DirectCast(CType(_container, EFABTable).DATUMÄN1Column, ModelColumn(Of System.DateTime)), value)
                    End Set
                End Property

                Public Property USERÄN1 As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).USERÄN1Column, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, EFABTable).USERÄN1Column, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property DATUMÄN2 As System.DateTime
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).DATUMÄN2Column, ModelColumn(Of System.DateTime)))
                    End Get
                    Set(value As System.DateTime)
                        Me.[Set](DirectCast(CType(_container, EFABTable).DATUMÄN2Column, ModelColumn(Of System.DateTime)), value)
                    End Set
                End Property

                Public Property USERÄN2 As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).USERÄN2Column, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, EFABTable).USERÄN2Column, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property DATUMÄN3 As System.DateTime
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).DATUMÄN3Column, ModelColumn(Of System.DateTime)))
                    End Get
                    Set(value As System.DateTime)
                        Me.[Set](DirectCast(CType(_container, EFABTable).DATUMÄN3Column, ModelColumn(Of System.DateTime)), value)
                    End Set
                End Property

                Public Property USERÄN3 As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).USERÄN3Column, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, EFABTable).USERÄN3Column, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property DATUMZU As System.DateTime
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).DATUMZUColumn, ModelColumn(Of System.DateTime)))
                    End Get
                    Set(value As System.DateTime)
                        Me.[Set](DirectCast(CType(_container, EFABTable).DATUMZUColumn, ModelColumn(Of System.DateTime)), value)
                    End Set
                End Property

                Public Property USERZU As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).USERZUColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, EFABTable).USERZUColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property BEZJAHR As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).BEZJAHRColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, EFABTable).BEZJAHRColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property WÄHRSL As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).WÄHRSLColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, EFABTable).WÄHRSLColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                ''' <summary>
                ''' An Integer column declared with default 0. The setter applies no range check in
                ''' this class.
                ''' </summary>
                Public Property FLGSTAFFEL As Integer
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).FLGSTAFFELColumn, ModelColumn(Of Integer)))
                    End Get
                    Set(value As Integer)
                        Me.[Set](DirectCast(CType(_container, EFABTable).FLGSTAFFELColumn, ModelColumn(Of Integer)), value)
                    End Set
                End Property

                ''' <summary>
                ''' Stored through the base Set. This class applies no rounding or range check to
                ''' the Decimal value.
                ''' </summary>
                Public Property LIZENZ As Decimal
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).LIZENZColumn, ModelColumn(Of Decimal)))
                    End Get
                    Set(value As Decimal)
                        Me.[Set](DirectCast(CType(_container, EFABTable).LIZENZColumn, ModelColumn(Of Decimal)), value)
                    End Set
                End Property

                Public Property ERTRISIKO As Decimal
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).ERTRISIKOColumn, ModelColumn(Of Decimal)))
                    End Get
                    Set(value As Decimal)
                        Me.[Set](DirectCast(CType(_container, EFABTable).ERTRISIKOColumn, ModelColumn(Of Decimal)), value)
                    End Set
                End Property

                Public Property BEMERKUNG As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).BEMERKUNGColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, EFABTable).BEMERKUNGColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property ISMUSTERMASKE As Integer
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).ISMUSTERMASKEColumn, ModelColumn(Of Integer)))
                    End Get
                    Set(value As Integer)
                        Me.[Set](DirectCast(CType(_container, EFABTable).ISMUSTERMASKEColumn, ModelColumn(Of Integer)), value)
                    End Set
                End Property

                Public Property EWIBEZ As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).EWIBEZColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, EFABTable).EWIBEZColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property EWIBETRAG As Decimal
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).EWIBETRAGColumn, ModelColumn(Of Decimal)))
                    End Get
                    Set(value As Decimal)
                        Me.[Set](DirectCast(CType(_container, EFABTable).EWIBETRAGColumn, ModelColumn(Of Decimal)), value)
                    End Set
                End Property

                Public Property EWIUFAKTOR As Decimal
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).EWIUFAKTORColumn, ModelColumn(Of Decimal)))
                    End Get
                    Set(value As Decimal)
                        Me.[Set](DirectCast(CType(_container, EFABTable).EWIUFAKTORColumn, ModelColumn(Of Decimal)), value)
                    End Set
                End Property

                Public Property EWILIZENZ As Decimal
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).EWILIZENZColumn, ModelColumn(Of Decimal)))
                    End Get
                    Set(value As Decimal)
                        Me.[Set](DirectCast(CType(_container, EFABTable).EWILIZENZColumn, ModelColumn(Of Decimal)), value)
                    End Set
                End Property

                Public Property EWIWFAKTOR As Decimal
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).EWIWFAKTORColumn, ModelColumn(Of Decimal)))
                    End Get
                    Set(value As Decimal)
                        Me.[Set](DirectCast(CType(_container, EFABTable).EWIWFAKTORColumn, ModelColumn(Of Decimal)), value)
                    End Set
                End Property

                Public Property EWIVOR As Decimal
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).EWIVORColumn, ModelColumn(Of Decimal)))
                    End Get
                    Set(value As Decimal)
                        Me.[Set](DirectCast(CType(_container, EFABTable).EWIVORColumn, ModelColumn(Of Decimal)), value)
                    End Set
                End Property

                Public Property EWISTAFFEL As Integer
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).EWISTAFFELColumn, ModelColumn(Of Integer)))
                    End Get
                    Set(value As Integer)
                        Me.[Set](DirectCast(CType(_container, EFABTable).EWISTAFFELColumn, ModelColumn(Of Integer)), value)
                    End Set
                End Property

                Public Property EWISTAFFELEW As Decimal
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).EWISTAFFELEWColumn, ModelColumn(Of Decimal)))
                    End Get
                    Set(value As Decimal)
                        Me.[Set](DirectCast(CType(_container, EFABTable).EWISTAFFELEWColumn, ModelColumn(Of Decimal)), value)
                    End Set
                End Property

                Public Property RFAKTOR As Decimal
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).RFAKTORColumn, ModelColumn(Of Decimal)))
                    End Get
                    Set(value As Decimal)
                        Me.[Set](DirectCast(CType(_container, EFABTable).RFAKTORColumn, ModelColumn(Of Decimal)), value)
                    End Set
                End Property

                Public Property UZERF As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).UZERFColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, EFABTable).UZERFColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property BELEGDAT As System.DateTime
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).BELEGDATColumn, ModelColumn(Of System.DateTime)))
                    End Get
                    Set(value As System.DateTime)
                        Me.[Set](DirectCast(CType(_container, EFABTable).BELEGDATColumn, ModelColumn(Of System.DateTime)), value)
                    End Set
                End Property

                Public Property BELEGSTATUS As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).BELEGSTATUSColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, EFABTable).BELEGSTATUSColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property SUPERIOREFAB As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).SUPERIOREFABColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, EFABTable).SUPERIOREFABColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property REVISIONEFAB As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).REVISIONEFABColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, EFABTable).REVISIONEFABColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property REVISEDEFAB As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).REVISEDEFABColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, EFABTable).REVISEDEFABColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                ''' <summary>
                ''' LFDNR is stored as Double, so fractional values pass through this property
                ''' unchanged by this class.
                ''' </summary>
                Public Property LFDNR As Double
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).LFDNRColumn, ModelColumn(Of Double)))
                    End Get
                    Set(value As Double)
                        Me.[Set](DirectCast(CType(_container, EFABTable).LFDNRColumn, ModelColumn(Of Double)), value)
                    End Set
                End Property

                Public Property SECTION As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).SECTIONColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, EFABTable).SECTIONColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                ''' <summary>
                ''' The last column property of EFABRow. The accessors after it reach child tables,
                ''' not EFAB columns.
                ''' </summary>
                Public Property EWMINUS As Decimal
                    Get
                        Return Me.[Get](DirectCast(CType(_container, EFABTable).EWMINUSColumn, ModelColumn(Of Decimal)))
                    End Get
                    Set(value As Decimal)
                        Me.[Set](DirectCast(CType(_container, EFABTable).EWMINUSColumn, ModelColumn(Of Decimal)), value)
                    End Set
                End Property

                ''' <summary>
                ''' Default property: row(i) on an EFABRow means BV_MANUELL_Row(i). With ensureRow
                ''' False it returns Nothing when fewer than i + 1 children exist. With True it
                ''' appends rows until position i exists and returns the row at i.
                ''' </summary>
                Default Public ReadOnly Property BV_MANUELL_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_MANUELLView.BV_MANUELLTable.BV_MANUELLRow
                    Get
                        ' Each of the three branches below assigns this before it is returned.
                        Dim childRow As BV_MANUELLView.BV_MANUELLTable.BV_MANUELLRow
                        ' Looks the child table up by the same name that the EFAB_BV_MANUELL
                        ' relation used to find its REFPKEY column.
                        Dim childTable As BV_MANUELLView.BV_MANUELLTable = CType(GetSafeChildTableProperties("BV_MANUELL"), BV_MANUELLView.BV_MANUELLTable)
                        ' Finds the children through the index on REFPKEY, using the value PKEY
                        ' has now as the key.
                        Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        ' rowIndex counts positions in the index result, not IDX values. rowIndex
                        ' 0 is the first child the index returns.
                        If rows.Count > rowIndex Then
                            ' Worked example: with 3 children and rowIndex 1, Count 3 > 1, so the
                            ' second child is returned and nothing is written. A negative rowIndex
                            ' also passes this test whenever Count is 0 or more, and goes straight
                            ' to rows(rowIndex).
                            childRow = CType(rows(rowIndex), BV_MANUELLView.BV_MANUELLTable.BV_MANUELLRow)
                        ElseIf ensureRow Then
                            ' Runs at least once, because this branch is reached only when
                            ' rows.Count <= rowIndex. Example: with 2 existing children and
                            ' rowIndex 4, it adds rows with IDX 2, 3 and 4 and returns the one
                            ' with IDX 4. The loop ends only if rows counts each row that AddRow
                            ' inserts. If it did not, Count would never pass rowIndex.
                            Do
                                ' NewRow sets a key by the child table's own InitRow rule. That
                                ' key is replaced right below.
                                childRow = CType(childTable.NewRow(), BV_MANUELLView.BV_MANUELLTable.BV_MANUELLRow)
                                ' Gives the child a 32-digit hex key without hyphens ("N" format),
                                ' replacing whatever key NewRow put on the row.
                                childRow.PKEY = Guid.NewGuid().ToString("N")
                                ' Links the new child to this record. Without this link the index
                                ' lookup above would not include the row, rows.Count would not
                                ' grow, and the loop would not end.
                                childRow.REFPKEY = PKEY
                                ' IDX is the row's position when it is added, so rows made here
                                ' continue the numbering after the rows already present.
                                childRow.IDX = rows.Count
                                ' The key, the link and the position are all set before AddRow, so
                                ' the row carries them when it joins the child table.
                                childTable.AddRow(childRow)
                            Loop While rows.Count <= rowIndex
                        Else
                            ' Reached when ensureRow is False and the row is missing. Callers must
                            ' test for Nothing, as CHECKPOINTEl's getter does.
                            childRow = Nothing
                        End If
                        ' The result is an existing child, the last row just created, or Nothing.
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' Read-only counterpart of BV_MANUELL_Row. It never creates rows and looks
                ''' children up by the current PKEY.
                ''' </summary>
                Public ReadOnly Property BV_MANUELL_Rows As IEnumerable(Of BV_MANUELLView.BV_MANUELLTable.BV_MANUELLRow)
                    Get
                        ' The same child-table lookup as in BV_MANUELL_Row.
                        Dim childTable As BV_MANUELLView.BV_MANUELLTable = CType(GetSafeChildTableProperties("BV_MANUELL"), BV_MANUELLView.BV_MANUELLTable)
                        ' Wraps the same collection that BV_MANUELL_Row indexes by position, typed
                        ' as BV_MANUELLRow. Position n in this sequence is the row
                        ' BV_MANUELL_Row(n) returns.
                        Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of BV_MANUELLView.BV_MANUELLTable.BV_MANUELLRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Same lookup and creation rules as BV_MANUELL_Row, over the BV_UMSATZ children.
                ''' It is not the default property, so it must be called by name.
                ''' </summary>
                Public ReadOnly Property BV_UMSATZ_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_UMSATZView.BV_UMSATZTable.BV_UMSATZRow
                    Get
                        Dim childRow As BV_UMSATZView.BV_UMSATZTable.BV_UMSATZRow
                        Dim childTable As BV_UMSATZView.BV_UMSATZTable = CType(GetSafeChildTableProperties("BV_UMSATZ"), BV_UMSATZView.BV_UMSATZTable)
                        ' The same REFPKEY index lookup as in BV_MANUELL_Row. Two records with the
                        ' same PKEY value, including Nothing, pass the same key and so get the
                        ' same children.
                        Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count > rowIndex Then
                            ' rowIndex counts positions in the lookup result, so rowIndex 0 is the
                            ' first child returned, whatever its IDX value.
                            childRow = CType(rows(rowIndex), BV_UMSATZView.BV_UMSATZTable.BV_UMSATZRow)
                        ElseIf ensureRow Then
                            Do
                                childRow = CType(childTable.NewRow(), BV_UMSATZView.BV_UMSATZTable.BV_UMSATZRow)
                                ' Each created row gets a fresh Guid key, so rows created in one
                                ' loop do not share a PKEY.
                                childRow.PKEY = Guid.NewGuid().ToString("N")
                                childRow.REFPKEY = PKEY
                                ' Example: with one existing child and rowIndex 2, two rows are
                                ' created, with IDX 1 and 2.
                                childRow.IDX = rows.Count
                                childTable.AddRow(childRow)
                            Loop While rows.Count <= rowIndex
                        Else
                            ' When ensureRow is False, a missing row is not created.
                            childRow = Nothing
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' Never creates rows. Lists the BV_UMSATZ children whose REFPKEY equals the
                ''' current PKEY.
                ''' </summary>
                Public ReadOnly Property BV_UMSATZ_Rows As IEnumerable(Of BV_UMSATZView.BV_UMSATZTable.BV_UMSATZRow)
                    Get
                        Dim childTable As BV_UMSATZView.BV_UMSATZTable = CType(GetSafeChildTableProperties("BV_UMSATZ"), BV_UMSATZView.BV_UMSATZTable)
                        ' Lists the children and writes nothing. An empty result means no
                        ' BV_UMSATZ row carries this PKEY as REFPKEY.
                        Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of BV_UMSATZView.BV_UMSATZTable.BV_UMSATZRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Same lookup and creation rules as BV_MANUELL_Row, over the BV_VERGUETUNG
                ''' children.
                ''' </summary>
                Public ReadOnly Property BV_VERGUETUNG_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_VERGUETUNGView.BV_VERGUETUNGTable.BV_VERGUETUNGRow
                    Get
                        Dim childRow As BV_VERGUETUNGView.BV_VERGUETUNGTable.BV_VERGUETUNGRow
                        Dim childTable As BV_VERGUETUNGView.BV_VERGUETUNGTable = CType(GetSafeChildTableProperties("BV_VERGUETUNG"), BV_VERGUETUNGView.BV_VERGUETUNGTable)
                        ' Looks up the BV_VERGUETUNG children by the PKEY this row holds at the
                        ' moment of the call.
                        Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count > rowIndex Then
                            ' An existing child sits at position rowIndex. ensureRow has no effect
                            ' in this branch, so no row is written.
                            childRow = CType(rows(rowIndex), BV_VERGUETUNGView.BV_VERGUETUNGTable.BV_VERGUETUNGRow)
                        ElseIf ensureRow Then
                            Do
                                childRow = CType(childTable.NewRow(), BV_VERGUETUNGView.BV_VERGUETUNGTable.BV_VERGUETUNGRow)
                                childRow.PKEY = Guid.NewGuid().ToString("N")
                                childRow.REFPKEY = PKEY
                                ' IDX continues from the current count. With no children and
                                ' rowIndex 0, exactly one row is created, with IDX 0.
                                childRow.IDX = rows.Count
                                childTable.AddRow(childRow)
                            Loop While rows.Count <= rowIndex
                        Else
                            ' Nothing marks a missing child when creation was not requested.
                            childRow = Nothing
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' Never creates rows. Lists the BV_VERGUETUNG children whose REFPKEY equals the
                ''' current PKEY.
                ''' </summary>
                Public ReadOnly Property BV_VERGUETUNG_Rows As IEnumerable(Of BV_VERGUETUNGView.BV_VERGUETUNGTable.BV_VERGUETUNGRow)
                    Get
                        Dim childTable As BV_VERGUETUNGView.BV_VERGUETUNGTable = CType(GetSafeChildTableProperties("BV_VERGUETUNG"), BV_VERGUETUNGView.BV_VERGUETUNGTable)
                        ' Enumerates the BV_VERGUETUNG children of this record without creating
                        ' any.
                        Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of BV_VERGUETUNGView.BV_VERGUETUNGTable.BV_VERGUETUNGRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Same lookup and creation rules as BV_MANUELL_Row, over the CHECKPOINTIDBER
                ''' children. CHECKPOINTEl builds on it.
                ''' </summary>
                Public ReadOnly Property CHECKPOINTIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As CHECKPOINTIDBERView.CHECKPOINTIDBERTable.CHECKPOINTIDBERRow
                    Get
                        Dim childRow As CHECKPOINTIDBERView.CHECKPOINTIDBERTable.CHECKPOINTIDBERRow
                        Dim childTable As CHECKPOINTIDBERView.CHECKPOINTIDBERTable = CType(GetSafeChildTableProperties("CHECKPOINTIDBER"), CHECKPOINTIDBERView.CHECKPOINTIDBERTable)
                        ' Looks up CHECKPOINTIDBER children through the same REFPKEY column that
                        ' the EFAB_CHECKPOINTIDBER relation joins on.
                        Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count > rowIndex Then
                            ' CHECKPOINTEl's getter and setter both reach this branch when the
                            ' child at index already exists.
                            childRow = CType(rows(rowIndex), CHECKPOINTIDBERView.CHECKPOINTIDBERTable.CHECKPOINTIDBERRow)
                        ElseIf ensureRow Then
                            Do
                                childRow = CType(childTable.NewRow(), CHECKPOINTIDBERView.CHECKPOINTIDBERTable.CHECKPOINTIDBERRow)
                                childRow.PKEY = Guid.NewGuid().ToString("N")
                                ' CHECKPOINTEl's later reads depend on this link. Without REFPKEY
                                ' = PKEY, a written value would not be found again through this
                                ' lookup.
                                childRow.REFPKEY = PKEY
                                ' Example through CHECKPOINTEl: writing index 1 while one child is
                                ' present adds one row, with IDX 1, and sets its VALUEDB.
                                childRow.IDX = rows.Count
                                childTable.AddRow(childRow)
                            Loop While rows.Count <= rowIndex
                        Else
                            ' CHECKPOINTEl's getter turns this Nothing into a Nothing result.
                            childRow = Nothing
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' Never creates rows. Lists the CHECKPOINTIDBER children whose REFPKEY equals the
                ''' current PKEY.
                ''' </summary>
                Public ReadOnly Property CHECKPOINTIDBER_Rows As IEnumerable(Of CHECKPOINTIDBERView.CHECKPOINTIDBERTable.CHECKPOINTIDBERRow)
                    Get
                        Dim childTable As CHECKPOINTIDBERView.CHECKPOINTIDBERTable = CType(GetSafeChildTableProperties("CHECKPOINTIDBER"), CHECKPOINTIDBERView.CHECKPOINTIDBERTable)
                        ' Enumerates all CHECKPOINTIDBER children of this record, while
                        ' CHECKPOINTEl reaches them one at a time by position.
                        Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of CHECKPOINTIDBERView.CHECKPOINTIDBERTable.CHECKPOINTIDBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Indexed access to VALUEDB of the CHECKPOINTIDBER children. Reading never creates
                ''' rows and returns Nothing past the end. Writing creates every missing row up to
                ''' index. Example: setting index 3 with no children adds four rows (IDX 0 to 3),
                ''' and only the last one gets the value.
                ''' </summary>
                Public Property CHECKPOINTEl(index As Integer) As String
                    Get
                        ' Passes False so that a read never adds rows.
                        Dim row As CHECKPOINTIDBERView.CHECKPOINTIDBERTable.CHECKPOINTIDBERRow = CHECKPOINTIDBER_Row(index, False)
                        ' A missing position reads as Nothing. With 2 children, index 5 returns
                        ' Nothing and adds no row.
                        If row IsNot Nothing Then
                            ' Returns the VALUEDB text only. The child's VALUE column is not
                            ' consulted.
                            Return row.VALUEDB
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Passes True so that a write creates the rows up to index before setting
                        ' the value.
                        CHECKPOINTIDBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Same lookup and creation rules as BV_MANUELL_Row, over the FEGRU children.
                ''' </summary>
                Public ReadOnly Property FEGRU_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FEGRUView.FEGRUTable.FEGRURow
                    Get
                        Dim childRow As FEGRUView.FEGRUTable.FEGRURow
                        Dim childTable As FEGRUView.FEGRUTable = CType(GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
                        ' FEGRU children have only these two row accessors, with no value accessor
                        ' like CHECKPOINTEl.
                        Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count > rowIndex Then
                            ' The FEGRU child at position rowIndex of the lookup result.
                            childRow = CType(rows(rowIndex), FEGRUView.FEGRUTable.FEGRURow)
                        ElseIf ensureRow Then
                            Do
                                childRow = CType(childTable.NewRow(), FEGRUView.FEGRUTable.FEGRURow)
                                ' A Guid string in "N" format, the same key form every accessor in
                                ' EFABRow gives new children.
                                childRow.PKEY = Guid.NewGuid().ToString("N")
                                childRow.REFPKEY = PKEY
                                ' The position at which the row is added. The first row created
                                ' for an empty record gets IDX 0.
                                childRow.IDX = rows.Count
                                childTable.AddRow(childRow)
                            Loop While rows.Count <= rowIndex
                        Else
                            ' No FEGRU row is created when ensureRow is False.
                            childRow = Nothing
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' Never creates rows. Lists the FEGRU children whose REFPKEY equals the current
                ''' PKEY.
                ''' </summary>
                Public ReadOnly Property FEGRU_Rows As IEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
                    Get
                        Dim childTable As FEGRUView.FEGRUTable = CType(GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
                        ' Enumerates the FEGRU children keyed to the current PKEY and creates
                        ' none.
                        Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)()
                    End Get
                End Property

                ''' <summary>
                ''' Same lookup and creation rules as BV_MANUELL_Row, over the FLATRATEIDBER
                ''' children. FLATRATEEl builds on it.
                ''' </summary>
                Public ReadOnly Property FLATRATEIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FLATRATEIDBERView.FLATRATEIDBERTable.FLATRATEIDBERRow
                    Get
                        Dim childRow As FLATRATEIDBERView.FLATRATEIDBERTable.FLATRATEIDBERRow
                        Dim childTable As FLATRATEIDBERView.FLATRATEIDBERTable = CType(GetSafeChildTableProperties("FLATRATEIDBER"), FLATRATEIDBERView.FLATRATEIDBERTable)
                        ' FLATRATEEl relies on this lookup for both reads and writes.
                        Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count > rowIndex Then
                            childRow = CType(rows(rowIndex), FLATRATEIDBERView.FLATRATEIDBERTable.FLATRATEIDBERRow)
                        ElseIf ensureRow Then
                            Do
                                childRow = CType(childTable.NewRow(), FLATRATEIDBERView.FLATRATEIDBERTable.FLATRATEIDBERRow)
                                childRow.PKEY = Guid.NewGuid().ToString("N")
                                childRow.REFPKEY = PKEY
                                ' Example through FLATRATEEl: writing index 0 with no children
                                ' creates one row with IDX 0 and then sets its VALUEDB.
                                childRow.IDX = rows.Count
                                childTable.AddRow(childRow)
                            Loop While rows.Count <= rowIndex
                        Else
                            ' FLATRATEEl's getter receives this Nothing for a missing position.
                            childRow = Nothing
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' Never creates rows. Lists the FLATRATEIDBER children whose REFPKEY equals the
                ''' current PKEY.
                ''' </summary>
                Public ReadOnly Property FLATRATEIDBER_Rows As IEnumerable(Of FLATRATEIDBERView.FLATRATEIDBERTable.FLATRATEIDBERRow)
                    Get
                        Dim childTable As FLATRATEIDBERView.FLATRATEIDBERTable = CType(GetSafeChildTableProperties("FLATRATEIDBER"), FLATRATEIDBERView.FLATRATEIDBERTable)
                        ' Enumerates the FLATRATEIDBER children, the rows that FLATRATEEl reads by
                        ' position.
                        Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of FLATRATEIDBERView.FLATRATEIDBERTable.FLATRATEIDBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Same read and write rules as CHECKPOINTEl, applied to VALUEDB of the
                ''' FLATRATEIDBER children. Setting index 2 on an empty set adds three rows, and
                ''' only the third gets the value.
                ''' </summary>
                Public Property FLATRATEEl(index As Integer) As String
                    Get
                        ' Passes ensureRow False, so reading FLATRATEEl never adds rows.
                        Dim row As FLATRATEIDBERView.FLATRATEIDBERTable.FLATRATEIDBERRow = FLATRATEIDBER_Row(index, False)
                        If row IsNot Nothing Then
                            ' Returns VALUEDB only. VALUE is not read here.
                            Return row.VALUEDB
                        End If
                        ' Returned for a missing position, for example index 3 when three children
                        ' hold positions 0 to 2.
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' ensureRow True makes the row exist before VALUEDB is written. Unlike the
                        ' KOSTENSTELLE setter, this leaves VALUE unchanged and applies no equality
                        ' check.
                        FLATRATEIDBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Unlike the indexed accessors, reading this adds an empty KOSTENSTELLE row when
                ''' none exists. So even the KOSTENSTELLE and KOSTENSTELLE_DESC getters change the
                ''' child table. Only rows(0) is used, and further children with the same REFPKEY
                ''' are ignored. IDX is not set on the created row and keeps its column default of
                ''' 0.
                ''' </summary>
                Public ReadOnly Property KOSTENSTELLE_Row As KOSTENSTELLETable.KOSTENSTELLERow
                    Get
                        Dim childRow As KOSTENSTELLETable.KOSTENSTELLERow
                        Dim childTable As KOSTENSTELLETable = CType(GetSafeChildTableProperties("KOSTENSTELLE"), KOSTENSTELLETable)
                        ' The same REFPKEY lookup as the indexed accessors, keyed by the current
                        ' PKEY.
                        Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        ' Example: with 2 matching children the first is returned and nothing is
                        ' written. With 0 matching children the Else branch creates one.
                        If rows.Count <> 0 Then
                            childRow = CType(rows(0), KOSTENSTELLETable.KOSTENSTELLERow)
                        Else
                            ' The new row starts with VALUEDB and VALUE at their declared default
                            ' of Nothing. This branch runs at most once per call, so each call
                            ' adds at most one row.
                            childRow = CType(childTable.NewRow(), KOSTENSTELLETable.KOSTENSTELLERow)
                            ' The Guid string replaces the RowIdentifier key that
                            ' KOSTENSTELLETable.InitRow set.
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            ' Links the new child to this record, so later lookups with the same
                            ' PKEY match it.
                            childRow.REFPKEY = PKEY
                            childTable.AddRow(childRow)
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' The getter has the row-creating side effect of KOSTENSTELLE_Row. The setter
                ''' writes VALUEDB and VALUE together, so after a change KOSTENSTELLE_DESC returns
                ''' the same text as KOSTENSTELLE.
                ''' </summary>
                Public Property KOSTENSTELLE As String
                    Get
                        ' Returns VALUEDB of the first matching child. For a record without a
                        ' KOSTENSTELLE child, the getter creates one first.
                        Return KOSTENSTELLE_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' Fetched once, so both writes below go to the same child row.
                        Dim row As KOSTENSTELLETable.KOSTENSTELLERow = KOSTENSTELLE_Row
                        ' Skips both writes when CommonFunctions.Compare.String reports the texts
                        ' as equal. Setting the same key again therefore leaves VALUE unchanged.
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            ' Example: with VALUEDB "A", setting "B" writes "B" to both VALUEDB
                            ' and VALUE. Setting "B" a second time writes nothing.
                            row.VALUEDB = value
                            ' Overwrites the description in VALUE with the key on every change of
                            ' VALUEDB.
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, which holds the key text after any KOSTENSTELLE set. Also creates
                ''' the child row if none exists.
                ''' </summary>
                Public ReadOnly Property KOSTENSTELLE_DESC As String
                    Get
                        ' Reads the first matching child's VALUE through KOSTENSTELLE_Row, with
                        ' the same creation rule.
                        Return KOSTENSTELLE_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same single-child rule as KOSTENSTELLE_Row. Reading adds a USERDATAENIDBER row
                ''' when none exists, and only the first match is used.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim childRow As USERDATAENIDBERTable.USERDATAENIDBERRow
                        Dim childTable As USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        ' Keyed by the current PKEY, like every child lookup in EFABRow.
                        Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            childRow = CType(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            ' Only PKEY and REFPKEY are written below. IDX and the ID column group
                            ' of the new row keep their declared defaults.
                            childRow = CType(childTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            ' Links the new USERDATAENIDBER child to this record.
                            childRow.REFPKEY = PKEY
                            childTable.AddRow(childRow)
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' VALUEDB of the USERDATAENIDBER child, with the same read side effect and the
                ''' same write rule as KOSTENSTELLE. An unchanged value is skipped, and a change
                ''' sets VALUE to the same text.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        ' Returns VALUEDB, not ID or IDDB. The ID column group is not used by
                        ' these accessors.
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' Fetched once, so the compare and both writes act on the same child row.
                        Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row
                        ' The same compare as in KOSTENSTELLE: when the texts compare equal, both
                        ' writes are skipped.
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            ' VALUE follows VALUEDB, so LastModifiedBy_DESC returns the same text
                            ' after a change.
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the USERDATAENIDBER child, creating that child if it is
                ''' missing.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        ' Returns the child's VALUE through USERDATAENIDBER_Row, which may create
                        ' the row.
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same single-child rule as KOSTENSTELLE_Row. Reading adds a USERDATZUIDBER row
                ''' when none exists, and only the first match is used.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim childRow As USERDATZUIDBERTable.USERDATZUIDBERRow
                        Dim childTable As USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        ' The same REFPKEY lookup, applied to the USERDATZUIDBER table.
                        Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            childRow = CType(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            ' Only the key and the link are written. IDX and the ID group keep
                            ' their declared defaults.
                            childRow = CType(childTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            ' Links the new child to the current PKEY.
                            childRow.REFPKEY = PKEY
                            childTable.AddRow(childRow)
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' VALUEDB of the USERDATZUIDBER child, with the same read side effect and the same
                ''' write rule as KOSTENSTELLE.
                ''' </summary>
                Public Property Author As String
                    Get
                        ' Returns VALUEDB of the first matching child and creates that child if
                        ' none exists.
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' Fetched once, so the writes below go to the same row.
                        Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row
                        ' An unchanged value skips both writes below.
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            ' VALUE receives the same text as VALUEDB, so Author_DESC matches
                            ' Author after a change.
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the USERDATZUIDBER child, creating that child if it is missing.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        ' Reads VALUE through USERDATZUIDBER_Row and may create that row.
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same single-child rule as KOSTENSTELLE_Row. Reading adds a UZKOMPLEX row when
                ''' none exists, and only the first match is used.
                ''' </summary>
                Public ReadOnly Property UZKOMPLEX_Row As UZKOMPLEXTable.UZKOMPLEXRow
                    Get
                        Dim childRow As UZKOMPLEXTable.UZKOMPLEXRow
                        Dim childTable As UZKOMPLEXTable = CType(GetSafeChildTableProperties("UZKOMPLEX"), UZKOMPLEXTable)
                        ' The same REFPKEY lookup, applied to the UZKOMPLEX table.
                        Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            childRow = CType(rows(0), UZKOMPLEXTable.UZKOMPLEXRow)
                        Else
                            ' IDX is not set and keeps its column default of 0.
                            childRow = CType(childTable.NewRow(), UZKOMPLEXTable.UZKOMPLEXRow)
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            ' Links the new child to this record's current PKEY.
                            childRow.REFPKEY = PKEY
                            childTable.AddRow(childRow)
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' VALUEDB of the UZKOMPLEX child, with the same read side effect and the same
                ''' write rule as KOSTENSTELLE.
                ''' </summary>
                Public Property UZKOMPLEX As String
                    Get
                        ' Reads the same source column that EFABView exposes as UZKOMPLEX_VALUEDB.
                        Return UZKOMPLEX_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row As UZKOMPLEXTable.UZKOMPLEXRow = UZKOMPLEX_Row
                        ' Skips both writes when the texts compare equal.
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            ' VALUE, shown in EFABRowView as "UZKOMPLEX_DESC", is overwritten with
                            ' the new text.
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the UZKOMPLEX child, creating that child if it is missing.
                ''' </summary>
                Public ReadOnly Property UZKOMPLEX_DESC As String
                    Get
                        ' Reads VALUE through UZKOMPLEX_Row, so a record without a UZKOMPLEX child
                        ' gets one first.
                        Return UZKOMPLEX_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same single-child rule as KOSTENSTELLE_Row. Reading adds a UZSRPOS row when none
                ''' exists, and only the first match is used.
                ''' </summary>
                Public ReadOnly Property UZSRPOS_Row As UZSRPOSTable.UZSRPOSRow
                    Get
                        Dim childRow As UZSRPOSTable.UZSRPOSRow
                        Dim childTable As UZSRPOSTable = CType(GetSafeChildTableProperties("UZSRPOS"), UZSRPOSTable)
                        ' The same REFPKEY lookup, applied to the UZSRPOS table.
                        Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            childRow = CType(rows(0), UZSRPOSTable.UZSRPOSRow)
                        Else
                            ' IDX keeps its column default of 0 on this row.
                            childRow = CType(childTable.NewRow(), UZSRPOSTable.UZSRPOSRow)
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            ' Links the new child to the current PKEY.
                            childRow.REFPKEY = PKEY
                            childTable.AddRow(childRow)
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' VALUEDB of the UZSRPOS child, with the same read side effect and the same write
                ''' rule as KOSTENSTELLE.
                ''' </summary>
                Public Property UZSRPOS As String
                    Get
                        ' Reads the same source column that EFABView exposes as UZSRPOS_VALUEDB.
                        Return UZSRPOS_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row As UZSRPOSTable.UZSRPOSRow = UZSRPOS_Row
                        ' Skips both writes when the texts compare equal.
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            ' VALUE, shown in EFABRowView as "UZSRPOS_DESC", receives the new
                            ' text.
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the UZSRPOS child, creating that child if it is missing.
                ''' </summary>
                Public ReadOnly Property UZSRPOS_DESC As String
                    Get
                        ' Reads VALUE through UZSRPOS_Row and may create that row.
                        Return UZSRPOS_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Single-value child of EFAB, linked by REFPKEY to EFAB.PKEY. EFABRow keeps at most one
        ''' row in use per record and sets VALUEDB and VALUE together.
        ''' </summary>
        Public Class KOSTENSTELLETable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The child's own key. New rows get their RowIdentifier from InitRow first, then a
            ''' Guid string from EFABRow's accessor.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the parent EFAB PKEY. The EFAB_KOSTENSTELLE relation joins on this column, and
            ''' EFABRow looks children up by it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' Defaults to 0. EFABRow.KOSTENSTELLE_Row does not write it.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            ''' <summary>
            ''' Receives the same text as VALUEDB whenever EFABRow.KOSTENSTELLE changes.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' Declared last, but it is the column EFABRow.KOSTENSTELLE reads first.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Used by Clone. It has no parent table.
            ''' </summary>
            Protected Sub New()
                ' Takes no parent argument. Clone builds its new table with this constructor.
                MyBase.New("KOSTENSTELLE")

                Me.AddColumns()

                ' Runs after AddColumns, in the same order as in EFABTable.
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Attaches to parentTable. EFABTable's constructor relies on this to find the table by
            ''' name when it creates the "EFAB_KOSTENSTELLE" relation.
            ''' </summary>
            Public Sub New(parentTable As EFABView.EFABTable)
                MyBase.New("KOSTENSTELLE", parentTable)

                ' Adds the columns after the base has attached the table to its parent, the same
                ' order as in the protected constructor.
                Me.AddColumns()

                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Uses the parentless constructor, so the clone starts without a parent table.
                Return Me.InitClone(New KOSTENSTELLETable())
            End Function

            Protected Sub AddColumns()
                ' PKEY is added first and VALUEDB last. EFABView.CreateColumns reads these columns
                ' by field, not by position.
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)

            End Sub


            ''' <summary>
            ''' The key starts as the row's RowIdentifier. EFABRow's accessors replace it with a new
            ''' Guid string right after NewRow.
            ''' </summary>
            Protected Overloads Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' RowIdentifier comes from the base row. EFABRow overwrites this key with a Guid
                ' string on every row it creates.
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Builds the typed row and applies InitRow. EFABRow's accessors call AddRow
                ' separately afterwards.
                Return InitRow(New KOSTENSTELLERow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Must agree with NewRow, which creates KOSTENSTELLERow instances.
                    Return GetType(KOSTENSTELLERow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' P6_Standard, unlike EFABTable's P6_Formel.
                    Return enumTableKind.P6_Standard
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties cast _container to KOSTENSTELLETable, so the row must
            ''' belong to such a table.
            ''' </summary>
            Public Class KOSTENSTELLERow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table becomes _container for every property below.
                ''' </summary>
                Public Sub New(table As KOSTENSTELLETable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The Guid string that EFABRow's accessor writes right after NewRow.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, KOSTENSTELLETable).PKEYColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, KOSTENSTELLETable).PKEYColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                ''' <summary>
                ''' EFABRow's accessors set this to the parent PKEY before AddRow.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, KOSTENSTELLETable).REFPKEYColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, KOSTENSTELLETable).REFPKEYColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                ''' <summary>
                ''' The KOSTENSTELLE accessor never sets this, so its rows keep IDX 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.[Get](DirectCast(CType(_container, KOSTENSTELLETable).IDXColumn, ModelColumn(Of Integer)))
                    End Get
                    Set(value As Integer)
                        Me.[Set](DirectCast(CType(_container, KOSTENSTELLETable).IDXColumn, ModelColumn(Of Integer)), value)
                    End Set
                End Property

                ''' <summary>
                ''' Written together with VALUEDB by EFABRow.KOSTENSTELLE, so both hold the same
                ''' text after that setter runs.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, KOSTENSTELLETable).VALUEColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, KOSTENSTELLETable).VALUEColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, KOSTENSTELLETable).VALUEFICColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, KOSTENSTELLETable).VALUEFICColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, KOSTENSTELLETable).VALUEQMODEColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, KOSTENSTELLETable).VALUEQMODEColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, KOSTENSTELLETable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, KOSTENSTELLETable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                ''' <summary>
                ''' The value behind EFABRow.KOSTENSTELLE and behind the EFABView column
                ''' KOSTENSTELLE_VALUEDB.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, KOSTENSTELLETable).VALUEDBColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, KOSTENSTELLETable).VALUEDBColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Same shape as KOSTENSTELLETable, with an ID column group beside the VALUE group.
        ''' EFABRow's accessors use only VALUEDB and VALUE.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Key of the USERDATAENIDBER row, replaced with a Guid string by
            ''' EFABRow.USERDATAENIDBER_Row.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the parent EFAB PKEY, the column the EFAB_USERDATAENIDBER relation joins on.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            ''' <summary>
            ''' ID, IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB form a group with the same suffixes as
            ''' the VALUE group. No code in EFABRow reads them.
            ''' </summary>
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' Overwritten with the new text whenever EFABRow.LastModifiedBy changes.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' The value EFABRow.LastModifiedBy reads and writes.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Parameterless constructor used by Clone. Like KOSTENSTELLETable's, it attaches to no
            ''' parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")

                Me.AddColumns()

                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Attaches to parentTable, like KOSTENSTELLETable.New(parentTable).
            ''' </summary>
            Public Sub New(parentTable As EFABView.EFABTable)
                MyBase.New("USERDATAENIDBER", parentTable)

                Me.AddColumns()

                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone starts from the parentless constructor.
                Return Me.InitClone(New USERDATAENIDBERTable())
            End Function

            Protected Sub AddColumns()
                ' Adds all thirteen columns: PKEY, REFPKEY, IDX, then the ID group, then the VALUE
                ' group.
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.IDColumn)
                Me.Columns.Add(Me.IDFICColumn)
                Me.Columns.Add(Me.IDQMODEColumn)
                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
                Me.Columns.Add(Me.IDDBColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)

            End Sub


            ''' <summary>
            ''' Keys a new row by its RowIdentifier. EFABRow's accessor replaces this with a Guid
            ''' string.
            ''' </summary>
            Protected Overloads Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Creates the typed row and keys it through InitRow. AddRow is left to the caller.
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' The same kind as the other child tables in this file.
                    Return enumTableKind.P6_Standard
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties cast _container to USERDATAENIDBERTable.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATAENIDBERTable).PKEYColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, USERDATAENIDBERTable).PKEYColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                ''' <summary>
                ''' EFABRow writes this right after NewRow, linking the row to its EFAB record.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATAENIDBERTable).IDXColumn, ModelColumn(Of Integer)))
                    End Get
                    Set(value As Integer)
                        Me.[Set](DirectCast(CType(_container, USERDATAENIDBERTable).IDXColumn, ModelColumn(Of Integer)), value)
                    End Set
                End Property

                ''' <summary>
                ''' Not read or written by any accessor in EFABRow.
                ''' </summary>
                Public Property ID As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATAENIDBERTable).IDColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, USERDATAENIDBERTable).IDColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATAENIDBERTable).IDFICColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, USERDATAENIDBERTable).IDFICColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                ''' <summary>
                ''' Part of the ID group. EFABRow reads VALUEDB, not IDDB.
                ''' </summary>
                Public Property IDDB As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATAENIDBERTable).IDDBColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, USERDATAENIDBERTable).IDDBColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATAENIDBERTable).VALUEColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, USERDATAENIDBERTable).VALUEColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                ''' <summary>
                ''' The text EFABRow.LastModifiedBy returns.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Same shape and use as USERDATAENIDBERTable. EFABRow's accessors use only VALUEDB and
        ''' VALUE.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Key replaced with a Guid string by EFABRow.USERDATZUIDBER_Row.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the parent EFAB PKEY, the column the EFAB_USERDATZUIDBER relation joins on.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            ''' <summary>
            ''' The ID group here is, like USERDATAENIDBERTable's, unused by EFABRow.
            ''' </summary>
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' Overwritten with the new text whenever EFABRow.Author changes.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' The value EFABRow.Author reads and writes.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Parameterless constructor used by Clone. It attaches to no parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")

                Me.AddColumns()

                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Attaches to the EFAB parent under "USERDATZUIDBER", the name that
            ''' EFABRow.USERDATZUIDBER_Row passes to GetSafeChildTableProperties.
            ''' </summary>
            Public Sub New(parentTable As EFABView.EFABTable)
                MyBase.New("USERDATZUIDBER", parentTable)

                Me.AddColumns()

                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone starts from the parentless constructor.
                Return Me.InitClone(New USERDATZUIDBERTable())
            End Function

            Protected Sub AddColumns()
                ' The same thirteen columns, in the same order as USERDATAENIDBERTable.AddColumns.
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.IDColumn)
                Me.Columns.Add(Me.IDFICColumn)
                Me.Columns.Add(Me.IDQMODEColumn)
                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
                Me.Columns.Add(Me.IDDBColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)

            End Sub


            ''' <summary>
            ''' Keys a new row by its RowIdentifier. EFABRow's accessor replaces this with a Guid
            ''' string.
            ''' </summary>
            Protected Overloads Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Creates the typed row and keys it through InitRow.
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' The same kind as the other child tables in this file.
                    Return enumTableKind.P6_Standard
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties cast _container to USERDATZUIDBERTable.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATZUIDBERTable).PKEYColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, USERDATZUIDBERTable).PKEYColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                ''' <summary>
                ''' EFABRow writes this right after NewRow.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATZUIDBERTable).IDXColumn, ModelColumn(Of Integer)))
                    End Get
                    Set(value As Integer)
                        Me.[Set](DirectCast(CType(_container, USERDATZUIDBERTable).IDXColumn, ModelColumn(Of Integer)), value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATZUIDBERTable).IDColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, USERDATZUIDBERTable).IDColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATZUIDBERTable).IDFICColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, USERDATZUIDBERTable).IDFICColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATZUIDBERTable).IDDBColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, USERDATZUIDBERTable).IDDBColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATZUIDBERTable).VALUEColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, USERDATZUIDBERTable).VALUEColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                ''' <summary>
                ''' The text EFABRow.Author returns.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Single-value child of EFAB with the same layout as KOSTENSTELLETable, flattened into
        ''' EFABView as the UZKOMPLEX_ columns.
        ''' </summary>
        Public Class UZKOMPLEXTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Key replaced with a Guid string by EFABRow.UZKOMPLEX_Row.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the parent EFAB PKEY, the column the EFAB_UZKOMPLEX relation joins on.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            ''' <summary>
            ''' Shown in EFABRowView as "UZKOMPLEX_DESC", and overwritten whenever EFABRow.UZKOMPLEX
            ''' changes.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' The value EFABRow.UZKOMPLEX reads and writes, shown in EFABRowView as "UZKOMPLEX".
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Parameterless constructor used by Clone. It attaches to no parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("UZKOMPLEX")

                Me.AddColumns()

                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Attaches to the EFAB parent under "UZKOMPLEX", the key EFABView.CreateColumns also
            ''' reads.
            ''' </summary>
            Public Sub New(parentTable As EFABView.EFABTable)
                MyBase.New("UZKOMPLEX", parentTable)

                Me.AddColumns()

                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone starts from the parentless constructor.
                Return Me.InitClone(New UZKOMPLEXTable())
            End Function

            Protected Sub AddColumns()
                ' The same eight columns, in the same order as KOSTENSTELLETable.AddColumns.
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)

            End Sub


            ''' <summary>
            ''' Keys a new row by its RowIdentifier. EFABRow's accessor replaces this with a Guid
            ''' string.
            ''' </summary>
            Protected Overloads Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Creates the typed row and keys it through InitRow.
                Return InitRow(New UZKOMPLEXRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(UZKOMPLEXRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' The same kind as the other child tables in this file.
                    Return enumTableKind.P6_Standard
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties cast _container to UZKOMPLEXTable.
            ''' </summary>
            Public Class UZKOMPLEXRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As UZKOMPLEXTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, UZKOMPLEXTable).PKEYColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, UZKOMPLEXTable).PKEYColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                ''' <summary>
                ''' EFABRow writes this right after NewRow.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, UZKOMPLEXTable).REFPKEYColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, UZKOMPLEXTable).REFPKEYColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                ''' <summary>
                ''' Left at 0 by EFABRow.UZKOMPLEX_Row.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.[Get](DirectCast(CType(_container, UZKOMPLEXTable).IDXColumn, ModelColumn(Of Integer)))
                    End Get
                    Set(value As Integer)
                        Me.[Set](DirectCast(CType(_container, UZKOMPLEXTable).IDXColumn, ModelColumn(Of Integer)), value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, UZKOMPLEXTable).VALUEColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, UZKOMPLEXTable).VALUEColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, UZKOMPLEXTable).VALUEFICColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, UZKOMPLEXTable).VALUEFICColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, UZKOMPLEXTable).VALUEQMODEColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, UZKOMPLEXTable).VALUEQMODEColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, UZKOMPLEXTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, UZKOMPLEXTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, UZKOMPLEXTable).VALUEDBColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, UZKOMPLEXTable).VALUEDBColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Single-value child of EFAB with the same layout as KOSTENSTELLETable, flattened into
        ''' EFABView as the UZSRPOS_ columns.
        ''' </summary>
        Public Class UZSRPOSTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Key replaced with a Guid string by EFABRow.UZSRPOS_Row.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the parent EFAB PKEY, the column the EFAB_UZSRPOS relation joins on.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            ''' <summary>
            ''' Shown in EFABRowView as "UZSRPOS_DESC", and overwritten whenever EFABRow.UZSRPOS
            ''' changes.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' The value EFABRow.UZSRPOS reads and writes, shown in EFABRowView as "UZSRPOS".
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Parameterless constructor used by Clone. It attaches to no parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("UZSRPOS")

                Me.AddColumns()

                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Attaches to the EFAB parent under "UZSRPOS", the key EFABView.CreateColumns also
            ''' reads.
            ''' </summary>
            Public Sub New(parentTable As EFABView.EFABTable)
                MyBase.New("UZSRPOS", parentTable)

                Me.AddColumns()

                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone starts from the parentless constructor.
                Return Me.InitClone(New UZSRPOSTable())
            End Function

            Protected Sub AddColumns()
                ' The same eight columns, in the same order as KOSTENSTELLETable.AddColumns.
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)

            End Sub


            ''' <summary>
            ''' Keys a new row by its RowIdentifier. EFABRow's accessor replaces this with a Guid
            ''' string.
            ''' </summary>
            Protected Overloads Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Creates the typed row and keys it through InitRow.
                Return InitRow(New UZSRPOSRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(UZSRPOSRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' The same kind as the other child tables in this file.
                    Return enumTableKind.P6_Standard
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties cast _container to UZSRPOSTable.
            ''' </summary>
            Public Class UZSRPOSRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As UZSRPOSTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, UZSRPOSTable).PKEYColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, UZSRPOSTable).PKEYColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                ''' <summary>
                ''' EFABRow writes this right after NewRow.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, UZSRPOSTable).REFPKEYColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, UZSRPOSTable).REFPKEYColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                ''' <summary>
                ''' Left at 0 by EFABRow.UZSRPOS_Row.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.[Get](DirectCast(CType(_container, UZSRPOSTable).IDXColumn, ModelColumn(Of Integer)))
                    End Get
                    Set(value As Integer)
                        Me.[Set](DirectCast(CType(_container, UZSRPOSTable).IDXColumn, ModelColumn(Of Integer)), value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, UZSRPOSTable).VALUEColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, UZSRPOSTable).VALUEColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, UZSRPOSTable).VALUEFICColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, UZSRPOSTable).VALUEFICColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, UZSRPOSTable).VALUEQMODEColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, UZSRPOSTable).VALUEQMODEColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, UZSRPOSTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, UZSRPOSTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.[Get](DirectCast(CType(_container, UZSRPOSTable).VALUEDBColumn, ModelColumn(Of String)))
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(CType(_container, UZSRPOSTable).VALUEDBColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class EFABRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' EFABRowView properties read and write through the EFABView column of the same name.
            ''' Each cast requires the row's container to be an EFABView. The display name is the
            ''' source column name without the table prefix, except for the child VALUE and VALUEDB
            ''' pairs further down.
            ''' </summary>
            <DisplayName("BELEGDAT")>
            Public Property EFAB_BELEGDAT As System.DateTime
                Get
                    ' Reads through the view column EFAB_BELEGDATColumn, which
                    ' EFABView.CreateColumns built over EFABTable's BELEGDAT column.
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_BELEGDATColumn, ModelColumn(Of System.DateTime)))
                End Get
                Set(value As System.DateTime)
                    ' Writes through the same view column that the getter reads.
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_BELEGDATColumn, ModelColumn(Of System.DateTime)), value)
                End Set
            End Property

            ''' <summary>
            ''' The DisplayNameAttribute from System.ComponentModel sets the name that property
            ''' descriptors report, so bound controls show "BELEGSTATUS" instead of the prefixed
            ''' property name.
            ''' </summary>
            <DisplayName("BELEGSTATUS")>
            Public Property EFAB_BELEGSTATUS As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_BELEGSTATUSColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_BELEGSTATUSColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("BEMERKUNG")>
            Public Property EFAB_BEMERKUNG As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_BEMERKUNGColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_BEMERKUNGColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("BEZJAHR")>
            Public Property EFAB_BEZJAHR As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_BEZJAHRColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_BEZJAHRColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Shows the column's own name, DATUMÄN1, without the EFAB_ prefix.
            ''' </summary>
            <DisplayName("DATUMÄN1")>
            Public Property EFAB_DATUMÄN1 As System.DateTime
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_DATUMÄN1Column, ModelColumn(Of System.DateTime)))
                End Get
                Set(value As System.DateTime)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_DATUMÄN1Column, ModelColumn(Of System.DateTime)), value)
                End Set
            End Property

            <DisplayName("DATUMÄN2")>
            Public Property EFAB_DATUMÄN2 As System.DateTime
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_DATUMÄN2Column, ModelColumn(Of System.DateTime)))
                End Get
                Set(value As System.DateTime)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_DATUMÄN2Column, ModelColumn(Of System.DateTime)), value)
                End Set
            End Property

            <DisplayName("DATUMÄN3")>
            Public Property EFAB_DATUMÄN3 As System.DateTime
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_DATUMÄN3Column, ModelColumn(Of System.DateTime)))
                End Get
                Set(value As System.DateTime)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_DATUMÄN3Column, ModelColumn(Of System.DateTime)), value)
                End Set
            End Property

            <DisplayName("DATUMZU")>
            Public Property EFAB_DATUMZU As System.DateTime
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_DATUMZUColumn, ModelColumn(Of System.DateTime)))
                End Get
                Set(value As System.DateTime)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_DATUMZUColumn, ModelColumn(Of System.DateTime)), value)
                End Set
            End Property

            <DisplayName("ERTRISIKO")>
            Public Property EFAB_ERTRISIKO As Decimal
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_ERTRISIKOColumn, ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_ERTRISIKOColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            <DisplayName("EWIBETRAG")>
            Public Property EFAB_EWIBETRAG As Decimal
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_EWIBETRAGColumn, ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_EWIBETRAGColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            <DisplayName("EWIBEZ")>
            Public Property EFAB_EWIBEZ As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_EWIBEZColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_EWIBEZColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("EWILIZENZ")>
            Public Property EFAB_EWILIZENZ As Decimal
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_EWILIZENZColumn, ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_EWILIZENZColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            ''' <summary>
            ''' EWISTAFFEL is an Integer column, so the view reads it through ModelColumn(Of
            ''' Integer).
            ''' </summary>
            <DisplayName("EWISTAFFEL")>
            Public Property EFAB_EWISTAFFEL As Integer
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_EWISTAFFELColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_EWISTAFFELColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <DisplayName("EWISTAFFELEW")>
            Public Property EFAB_EWISTAFFELEW As Decimal
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_EWISTAFFELEWColumn, ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_EWISTAFFELEWColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            <DisplayName("EWIUFAKTOR")>
            Public Property EFAB_EWIUFAKTOR As Decimal
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_EWIUFAKTORColumn, ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_EWIUFAKTORColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            <DisplayName("EWIVOR")>
            Public Property EFAB_EWIVOR As Decimal
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_EWIVORColumn, ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_EWIVORColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            <DisplayName("EWIWFAKTOR")>
            Public Property EFAB_EWIWFAKTOR As Decimal
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_EWIWFAKTORColumn, ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_EWIWFAKTORColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            <DisplayName("EWMINUS")>
            Public Property EFAB_EWMINUS As Decimal
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_EWMINUSColumn, ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_EWMINUSColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            <DisplayName("FLGSTAFFEL")>
            Public Property EFAB_FLGSTAFFEL As Integer
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_FLGSTAFFELColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_FLGSTAFFELColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <DisplayName("ISMUSTERMASKE")>
            Public Property EFAB_ISMUSTERMASKE As Integer
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_ISMUSTERMASKEColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_ISMUSTERMASKEColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            ''' <summary>
            ''' The only Double property of the row view, matching LFDNR's Double column.
            ''' </summary>
            <DisplayName("LFDNR")>
            Public Property EFAB_LFDNR As Double
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_LFDNRColumn, ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_LFDNRColumn, ModelColumn(Of Double)), value)
                End Set
            End Property

            <DisplayName("LIZENZ")>
            Public Property EFAB_LIZENZ As Decimal
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_LIZENZColumn, ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_LIZENZColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as "PKEY". The key that EFABRow's child lookups use is read here through
            ''' the view.
            ''' </summary>
            <DisplayName("PKEY")>
            Public Property EFAB_PKEY As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_PKEYColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_PKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("REVISEDEFAB")>
            Public Property EFAB_REVISEDEFAB As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_REVISEDEFABColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_REVISEDEFABColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("REVISIONEFAB")>
            Public Property EFAB_REVISIONEFAB As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_REVISIONEFABColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_REVISIONEFABColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RFAKTOR")>
            Public Property EFAB_RFAKTOR As Decimal
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_RFAKTORColumn, ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_RFAKTORColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            <DisplayName("SECTION")>
            Public Property EFAB_SECTION As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_SECTIONColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_SECTIONColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("SUPERIOREFAB")>
            Public Property EFAB_SUPERIOREFAB As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_SUPERIOREFABColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_SUPERIOREFABColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERÄN1")>
            Public Property EFAB_USERÄN1 As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_USERÄN1Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_USERÄN1Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERÄN2")>
            Public Property EFAB_USERÄN2 As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_USERÄN2Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_USERÄN2Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERÄN3")>
            Public Property EFAB_USERÄN3 As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_USERÄN3Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_USERÄN3Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERZU")>
            Public Property EFAB_USERZU As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_USERZUColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_USERZUColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("UZERF")>
            Public Property EFAB_UZERF As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_UZERFColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_UZERFColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The last EFAB property. The child-table properties below come from KOSTENSTELLE,
            ''' UZKOMPLEX and UZSRPOS.
            ''' </summary>
            <DisplayName("WÄHRSL")>
            Public Property EFAB_WÄHRSL As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).EFAB_WÄHRSLColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).EFAB_WÄHRSLColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The display names swap the pairing: VALUE is shown as "KOSTENSTELLE_DESC" and
            ''' VALUEDB as "KOSTENSTELLE". This matches EFABRow.KOSTENSTELLE_DESC and
            ''' EFABRow.KOSTENSTELLE.
            ''' </summary>
            <DisplayName("KOSTENSTELLE_DESC")>
            Public Property KOSTENSTELLE_VALUE As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).KOSTENSTELLE_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).KOSTENSTELLE_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB holds the value EFABRow.KOSTENSTELLE reads and writes, so it carries the
            ''' plain "KOSTENSTELLE" display name.
            ''' </summary>
            <DisplayName("KOSTENSTELLE")>
            Public Property KOSTENSTELLE_VALUEDB As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).KOSTENSTELLE_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).KOSTENSTELLE_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The remaining child columns keep their full prefixed name as display name, so this
            ''' one is shown as "KOSTENSTELLE_VALUEFIC".
            ''' </summary>
            <DisplayName("KOSTENSTELLE_VALUEFIC")>
            Public Property KOSTENSTELLE_VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).KOSTENSTELLE_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).KOSTENSTELLE_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed under its full prefixed name. No EFABRow accessor reads this column.
            ''' </summary>
            <DisplayName("KOSTENSTELLE_VALUEINFOCONDPARAM")>
            Public Property KOSTENSTELLE_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).KOSTENSTELLE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).KOSTENSTELLE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed under its full prefixed name, like the other non-VALUE child columns.
            ''' </summary>
            <DisplayName("KOSTENSTELLE_VALUEQMODE")>
            Public Property KOSTENSTELLE_VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).KOSTENSTELLE_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).KOSTENSTELLE_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Same swap as KOSTENSTELLE_VALUE: VALUE is shown as "UZKOMPLEX_DESC", matching
            ''' EFABRow.UZKOMPLEX_DESC.
            ''' </summary>
            <DisplayName("UZKOMPLEX_DESC")>
            Public Property UZKOMPLEX_VALUE As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).UZKOMPLEX_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).UZKOMPLEX_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "UZKOMPLEX" because EFABRow.UZKOMPLEX reads and writes VALUEDB.
            ''' </summary>
            <DisplayName("UZKOMPLEX")>
            Public Property UZKOMPLEX_VALUEDB As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).UZKOMPLEX_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).UZKOMPLEX_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Keeps the prefixed name as display name, like KOSTENSTELLE_VALUEFIC.
            ''' </summary>
            <DisplayName("UZKOMPLEX_VALUEFIC")>
            Public Property UZKOMPLEX_VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).UZKOMPLEX_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).UZKOMPLEX_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed under its full prefixed name. No EFABRow accessor reads this column.
            ''' </summary>
            <DisplayName("UZKOMPLEX_VALUEINFOCONDPARAM")>
            Public Property UZKOMPLEX_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).UZKOMPLEX_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).UZKOMPLEX_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed under its full prefixed name.
            ''' </summary>
            <DisplayName("UZKOMPLEX_VALUEQMODE")>
            Public Property UZKOMPLEX_VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).UZKOMPLEX_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).UZKOMPLEX_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Same swap as KOSTENSTELLE_VALUE: VALUE is shown as "UZSRPOS_DESC", matching
            ''' EFABRow.UZSRPOS_DESC.
            ''' </summary>
            <DisplayName("UZSRPOS_DESC")>
            Public Property UZSRPOS_VALUE As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).UZSRPOS_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).UZSRPOS_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "UZSRPOS" because EFABRow.UZSRPOS reads and writes VALUEDB.
            ''' </summary>
            <DisplayName("UZSRPOS")>
            Public Property UZSRPOS_VALUEDB As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).UZSRPOS_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).UZSRPOS_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Keeps the prefixed name as display name, like KOSTENSTELLE_VALUEFIC.
            ''' </summary>
            <DisplayName("UZSRPOS_VALUEFIC")>
            Public Property UZSRPOS_VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).UZSRPOS_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).UZSRPOS_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed under its full prefixed name. No EFABRow accessor reads this column.
            ''' </summary>
            <DisplayName("UZSRPOS_VALUEINFOCONDPARAM")>
            Public Property UZSRPOS_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).UZSRPOS_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).UZSRPOS_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The last of the 49 row view properties, one for each column that
            ''' EFABView.CreateColumns builds.
            ''' </summary>
            <DisplayName("UZSRPOS_VALUEQMODE")>
            Public Property UZSRPOS_VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(CType(_container, EFABView).UZSRPOS_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(DirectCast(CType(_container, EFABView).UZSRPOS_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

        End Class

    End Class

End Namespace
