' Builds the column list of VGARView by turning columns of twenty-two typed tables into
' ModelColumn objects. The base class's column setup runs first. Then each table is fetched from
' the view's _Tables store by a string key. Each new column is stored in its own field and
' appended to Columns. VGAR contributes 24 columns typed as Integer, Date or String. Each of the
' other 21 tables contributes the same five String columns, and five of those tables add numbered
' VALUE columns as well. Every view column is named as table key, underscore and source column
' name, which keeps identically named source columns distinct.
#Region "Imports"

Imports System

Imports ObroFen.Data.Specialized
Imports ObroFen.Collections.Generic

#End Region
Namespace BaseTypes.P6.VGAR

    Partial Public Class VGARView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Override Functions"

        ''' <summary>
        ''' Takes no arguments and returns nothing, so its whole effect is the field assignments and
        ''' the Columns.Add calls below. It adds 24 VGAR columns plus 21 × 5 = 105 shared-shape
        ''' lookup columns plus 20 numbered VALUE columns (4 + 3 + 2 + 8 + 3), 149 in total. These
        ''' come on top of whatever the base version sets up.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' Runs the base column setup before anything here is added, so the base work is always
            ' finished before the first VGAR column reaches Columns. Moving this call to the end
            ' would reverse that order.
            MyBase.CreateColumns()

            ' Every table is fetched up front, before any column is built, so a bad key or wrong
            ' type surfaces here rather than partway through the Add calls. Each key string must
            ' match exactly the key under which the table was stored in _Tables. It must also
            ' match the type named in the Dim, because the assignment converts the stored entry to
            ' that table class. If a lookup yields Nothing, the first constructor call that reads
            ' a column from that variable fails with a NullReferenceException.
            Dim vgarTbl As VGARTable = Me._Tables.Value("VGAR")
            ' The lookup tables are fetched in the same order as their column blocks appear
            ' further down, from AKTSTBLATT through ÜBERGKLA. That makes it easy to match each
            ' variable to its block when adding or removing a table.
            Dim aktstblattTbl As AKTSTBLATTTable = Me._Tables.Value("AKTSTBLATT")
            Dim aktygruTbl As AKTYGRUTable = Me._Tables.Value("AKTYGRU")
            Dim anschlprgTbl As ANSCHLPRGTable = Me._Tables.Value("ANSCHLPRG")
            Dim anschluaktTbl As ANSCHLUAKTTable = Me._Tables.Value("ANSCHLUAKT")
            Dim auslfaktTbl As AUSLFAKTTable = Me._Tables.Value("AUSLFAKT")
            Dim auswgrTbl As AUSWGRTable = Me._Tables.Value("AUSWGR")
            Dim betermTbl As BETERMTable = Me._Tables.Value("BETERM")
            Dim datevkoststTbl As DATEVKOSTSTTable = Me._Tables.Value("DATEVKOSTST")
            ' DENNEVGART is one of the five tables whose block below carries extra numbered VALUE
            ' columns, so its table class has to expose VALUE1Column through VALUE3Column as well
            ' as the shared five.
            Dim dennevgartTbl As DENNEVGARTTable = Me._Tables.Value("DENNEVGART")
            Dim fobrTbl As FOBRTable = Me._Tables.Value("FOBR")
            Dim grafikpralgoTbl As GRAFIKPRALGOTable = Me._Tables.Value("GRAFIKPRALGO")
            Dim landslTbl As LANDSLTable = Me._Tables.Value("LANDSL")
            Dim paerzgruTbl As PAERZGRUTable = Me._Tables.Value("PAERZGRU")
            Dim pavisblattTbl As PAVISBLATTTable = Me._Tables.Value("PAVISBLATT")
            Dim pavisvgartTbl As PAVISVGARTTable = Me._Tables.Value("PAVISVGART")
            ' The key contains the character Ü and must be matched exactly. A key spelled with a
            ' two-letter substitute would be a different string and would not find the stored
            ' table.
            Dim prüfalgoTbl As PRÜFALGOTable = Me._Tables.Value("PRÜFALGO")
            Dim rezigruTbl As REZIGRUTable = Me._Tables.Value("REZIGRU")
            Dim staaswgruTbl As STAASWGRUTable = Me._Tables.Value("STAASWGRU")
            Dim taxermTbl As TAXERMTable = Me._Tables.Value("TAXERM")
            Dim uaktgruTbl As UAKTGRUTable = Me._Tables.Value("UAKTGRU")
            ' Same exact-match rule for a key that starts with Ü. This is the last table fetched,
            ' and its block is the last one added below.
            Dim übergklaTbl As ÜBERGKLATable = Me._Tables.Value("ÜBERGKLA")



            'VGAR - Type:Number(9,0)
            _VGAR_AKTSTBLATTDLGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("VGAR_AKTSTBLATTDLG", vgarTbl.AKTSTBLATTDLGColumn, Nothing, 0)
            ' Sets the pattern used for every column. The first argument is the view-level name,
            ' built as table key plus underscore plus source column name. The second is the source
            ' column taken from the typed table. The third is always Nothing in this method. The
            ' fourth is 0 for the Integer columns and Nothing for the String and Date ones. A
            ' Number(9,0) value holds at most 999,999,999, which fits inside Integer's maximum of
            ' 2,147,483,647, so Integer can carry every value of that type.
            Me.Columns.Add(_VGAR_AKTSTBLATTDLGColumn)

            'VGAR - Type:Number(9,0)
            _VGAR_AKTYOPTVARTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("VGAR_AKTYOPTVART", vgarTbl.AKTYOPTVARTColumn, Nothing, 0)
            ' Second of the six Integer columns VGAR contributes. Like the other five, its fourth
            ' argument is 0 rather than Nothing.
            Me.Columns.Add(_VGAR_AKTYOPTVARTColumn)

            'VGAR - Type:Text(0)
            _VGAR_ANSCHLTXVWColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGAR_ANSCHLTXVW", vgarTbl.ANSCHLTXVWColumn, Nothing, Nothing)
            ' First String column. Text types map to ModelColumn(Of String, String), and both
            ' trailing arguments are Nothing. The other String columns repeat this form.
            Me.Columns.Add(_VGAR_ANSCHLTXVWColumn)

            'VGAR - Type:Text(0)
            _VGAR_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGAR_BEZEICHNUNG", vgarTbl.BEZEICHNUNGColumn, Nothing, Nothing)
            ' The view name "VGAR_BEZEICHNUNG" is the prefix "VGAR_" plus the source column name
            ' BEZEICHNUNG. Any code that looks columns up by name depends on that exact spelling.
            Me.Columns.Add(_VGAR_BEZEICHNUNGColumn)

            'VGAR - Type:Date(14)
            _VGAR_DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("VGAR_DATUMÄN1", vgarTbl.DATUMÄN1Column, Nothing, Nothing)
            ' First of the four Date columns. Date(14) columns map to ModelColumn(Of Date, Date)
            ' and get Nothing for both trailing arguments, like the String columns and unlike the
            ' Integer ones.
            Me.Columns.Add(_VGAR_DATUMÄN1Column)

            'VGAR - Type:Date(14)
            _VGAR_DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("VGAR_DATUMÄN2", vgarTbl.DATUMÄN2Column, Nothing, Nothing)
            Me.Columns.Add(_VGAR_DATUMÄN2Column)

            'VGAR - Type:Date(14)
            _VGAR_DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("VGAR_DATUMÄN3", vgarTbl.DATUMÄN3Column, Nothing, Nothing)
            ' The Ä in the name string and in the field identifier must stay the same character,
            ' because the string is the name stored in the column. VB identifiers accept such
            ' letters, so the field name may carry it too.
            Me.Columns.Add(_VGAR_DATUMÄN3Column)

            'VGAR - Type:Date(14)
            _VGAR_DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("VGAR_DATUMZU", vgarTbl.DATUMZUColumn, Nothing, Nothing)
            ' Last Date column of VGAR. The other three are DATUMÄN1 to DATUMÄN3; together they
            ' give the four Date columns in this view.
            Me.Columns.Add(_VGAR_DATUMZUColumn)

            'VGAR - Type:Number(9,0)
            _VGAR_FOBRDLGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("VGAR_FOBRDLG", vgarTbl.FOBRDLGColumn, Nothing, 0)
            ' Integer column from VGAR. It is built from vgarTbl, not from fobrTbl; the FOBR
            ' table's own columns are added later in their own block.
            Me.Columns.Add(_VGAR_FOBRDLGColumn)

            'VGAR - Type:Number(9,0)
            _VGAR_PAVISBLATTDLGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("VGAR_PAVISBLATTDLG", vgarTbl.PAVISBLATTDLGColumn, Nothing, 0)
            ' Another VGAR Integer column. Like the one above, it reads from vgarTbl even though a
            ' table with a matching key, PAVISBLATT, is fetched separately.
            Me.Columns.Add(_VGAR_PAVISBLATTDLGColumn)

            'VGAR - Type:Text(0)
            _VGAR_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGAR_PKEY", vgarTbl.PKEYColumn, Nothing, Nothing)
            ' String column taken from VGAR's PKEY source column. Nothing in these calls marks it
            ' differently from the other Text columns; it is built with the same Nothing
            ' arguments.
            Me.Columns.Add(_VGAR_PKEYColumn)

            'VGAR - Type:Text(0)
            _VGAR_RABATTGRUColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGAR_RABATTGRU", vgarTbl.RABATTGRUColumn, Nothing, Nothing)
            Me.Columns.Add(_VGAR_RABATTGRUColumn)

            'VGAR - Type:Text(0)
            _VGAR_SORTGRUColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGAR_SORTGRU", vgarTbl.SORTGRUColumn, Nothing, Nothing)
            Me.Columns.Add(_VGAR_SORTGRUColumn)

            'VGAR - Type:Text(0)
            _VGAR_SSTVERKNColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGAR_SSTVERKN", vgarTbl.SSTVERKNColumn, Nothing, Nothing)
            Me.Columns.Add(_VGAR_SSTVERKNColumn)

            'VGAR - Type:Number(9,0)
            _VGAR_SSTWENNNURDATUMColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("VGAR_SSTWENNNURDATUM", vgarTbl.SSTWENNNURDATUMColumn, Nothing, 0)
            ' Declared Number(9,0) in the type comment, so it becomes an Integer column with a 0
            ' fourth argument, even though its neighbours are Text. The comment's type decides the
            ' generic arguments, not the column's position in the list.
            Me.Columns.Add(_VGAR_SSTWENNNURDATUMColumn)

            'VGAR - Type:Text(0)
            _VGAR_TEXTERMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGAR_TEXTERM", vgarTbl.TEXTERMColumn, Nothing, Nothing)
            Me.Columns.Add(_VGAR_TEXTERMColumn)

            'VGAR - Type:Text(0)
            _VGAR_USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGAR_USERÄN1", vgarTbl.USERÄN1Column, Nothing, Nothing)
            ' Starts a run of four String columns, USERÄN1 to USERÄN3 and USERZU. Their suffixes
            ' match the four Date columns above, but they are independent ModelColumn objects with
            ' no link between them made here.
            Me.Columns.Add(_VGAR_USERÄN1Column)

            'VGAR - Type:Text(0)
            _VGAR_USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGAR_USERÄN2", vgarTbl.USERÄN2Column, Nothing, Nothing)
            Me.Columns.Add(_VGAR_USERÄN2Column)

            'VGAR - Type:Text(0)
            _VGAR_USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGAR_USERÄN3", vgarTbl.USERÄN3Column, Nothing, Nothing)
            Me.Columns.Add(_VGAR_USERÄN3Column)

            'VGAR - Type:Text(0)
            _VGAR_USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGAR_USERZU", vgarTbl.USERZUColumn, Nothing, Nothing)
            Me.Columns.Add(_VGAR_USERZUColumn)

            'VGAR - Type:Text(0)
            _VGAR_UZPRÄFIXColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGAR_UZPRÄFIX", vgarTbl.UZPRÄFIXColumn, Nothing, Nothing)
            ' UZPRÄFIX, UZSUFFIX and UZSUFFIXLD are three separate String columns. Each one has
            ' its own field and its own Add call, so removing one does not affect the others.
            Me.Columns.Add(_VGAR_UZPRÄFIXColumn)

            'VGAR - Type:Text(0)
            _VGAR_UZSUFFIXColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGAR_UZSUFFIX", vgarTbl.UZSUFFIXColumn, Nothing, Nothing)
            Me.Columns.Add(_VGAR_UZSUFFIXColumn)

            'VGAR - Type:Text(0)
            _VGAR_UZSUFFIXLDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VGAR_UZSUFFIXLD", vgarTbl.UZSUFFIXLDColumn, Nothing, Nothing)
            Me.Columns.Add(_VGAR_UZSUFFIXLDColumn)

            'VGAR - Type:Number(9,0)
            _VGAR_VERPROBUNGAJColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("VGAR_VERPROBUNGAJ", vgarTbl.VERPROBUNGAJColumn, Nothing, 0)
            ' Last of the 24 VGAR columns and the sixth Integer one. From here on, every column
            ' comes from a lookup table and is a String.
            Me.Columns.Add(_VGAR_VERPROBUNGAJColumn)

            'AKTSTBLATT - Type:Text(0)
            _AKTSTBLATT_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTSTBLATT_VALUE", aktstblattTbl.VALUEColumn, Nothing, Nothing)
            ' First lookup block. Every one of the 21 lookup tables contributes VALUE, VALUEDB,
            ' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE in that order. Since all 21 share those
            ' source names, the table prefix is what makes the view names differ. Without it,
            ' "VALUE" would be the same string 21 times.
            Me.Columns.Add(_AKTSTBLATT_VALUEColumn)

            'AKTSTBLATT - Type:Text(0)
            _AKTSTBLATT_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTSTBLATT_VALUEDB", aktstblattTbl.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_AKTSTBLATT_VALUEDBColumn)

            'AKTSTBLATT - Type:Text(120)
            _AKTSTBLATT_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTSTBLATT_VALUEFIC", aktstblattTbl.VALUEFICColumn, Nothing, Nothing)
            ' VALUEFIC is the only shared column whose type comment reads Text(120) rather than
            ' Text(0). It is still built exactly like the others, as String with Nothing
            ' arguments, so the 120 does not reach the constructor in this call.
            Me.Columns.Add(_AKTSTBLATT_VALUEFICColumn)

            'AKTSTBLATT - Type:Text(0)
            _AKTSTBLATT_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTSTBLATT_VALUEINFOCONDPARAM", aktstblattTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_AKTSTBLATT_VALUEINFOCONDPARAMColumn)

            'AKTSTBLATT - Type:Text(0)
            _AKTSTBLATT_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTSTBLATT_VALUEQMODE", aktstblattTbl.VALUEQMODEColumn, Nothing, Nothing)
            ' VALUEQMODE closes every five-column block, so the next Add call always starts a new
            ' table's block with its VALUE column.
            Me.Columns.Add(_AKTSTBLATT_VALUEQMODEColumn)

            'AKTYGRU - Type:Text(0)
            _AKTYGRU_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTYGRU_VALUE", aktygruTbl.VALUEColumn, Nothing, Nothing)
            ' AKTYGRU block, built from aktygruTbl. Passing the wrong table variable here would
            ' compile whenever the classes share column property names, so the variable must be
            ' matched to the prefix by eye.
            Me.Columns.Add(_AKTYGRU_VALUEColumn)

            'AKTYGRU - Type:Text(0)
            _AKTYGRU_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTYGRU_VALUEDB", aktygruTbl.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_AKTYGRU_VALUEDBColumn)

            'AKTYGRU - Type:Text(120)
            _AKTYGRU_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTYGRU_VALUEFIC", aktygruTbl.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_AKTYGRU_VALUEFICColumn)

            'AKTYGRU - Type:Text(0)
            _AKTYGRU_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTYGRU_VALUEINFOCONDPARAM", aktygruTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_AKTYGRU_VALUEINFOCONDPARAMColumn)

            'AKTYGRU - Type:Text(0)
            _AKTYGRU_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTYGRU_VALUEQMODE", aktygruTbl.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_AKTYGRU_VALUEQMODEColumn)

            'ANSCHLPRG - Type:Text(0)
            _ANSCHLPRG_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSCHLPRG_VALUE", anschlprgTbl.VALUEColumn, Nothing, Nothing)
            ' ANSCHLPRG block, in the same five-column shape as the other tables that have no
            ' numbered VALUE columns.
            Me.Columns.Add(_ANSCHLPRG_VALUEColumn)

            'ANSCHLPRG - Type:Text(0)
            _ANSCHLPRG_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSCHLPRG_VALUEDB", anschlprgTbl.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_ANSCHLPRG_VALUEDBColumn)

            'ANSCHLPRG - Type:Text(120)
            _ANSCHLPRG_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSCHLPRG_VALUEFIC", anschlprgTbl.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_ANSCHLPRG_VALUEFICColumn)

            'ANSCHLPRG - Type:Text(0)
            _ANSCHLPRG_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSCHLPRG_VALUEINFOCONDPARAM", anschlprgTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_ANSCHLPRG_VALUEINFOCONDPARAMColumn)

            'ANSCHLPRG - Type:Text(0)
            _ANSCHLPRG_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSCHLPRG_VALUEQMODE", anschlprgTbl.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_ANSCHLPRG_VALUEQMODEColumn)

            'ANSCHLUAKT - Type:Text(0)
            _ANSCHLUAKT_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSCHLUAKT_VALUE", anschluaktTbl.VALUEColumn, Nothing, Nothing)
            ' ANSCHLUAKT block. The prefix "ANSCHLUAKT_" differs from "ANSCHLPRG_" above, so the
            ' two VALUE columns get the names "ANSCHLUAKT_VALUE" and "ANSCHLPRG_VALUE".
            Me.Columns.Add(_ANSCHLUAKT_VALUEColumn)

            'ANSCHLUAKT - Type:Text(0)
            _ANSCHLUAKT_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSCHLUAKT_VALUEDB", anschluaktTbl.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_ANSCHLUAKT_VALUEDBColumn)

            'ANSCHLUAKT - Type:Text(120)
            _ANSCHLUAKT_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSCHLUAKT_VALUEFIC", anschluaktTbl.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_ANSCHLUAKT_VALUEFICColumn)

            'ANSCHLUAKT - Type:Text(0)
            _ANSCHLUAKT_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSCHLUAKT_VALUEINFOCONDPARAM", anschluaktTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_ANSCHLUAKT_VALUEINFOCONDPARAMColumn)

            'ANSCHLUAKT - Type:Text(0)
            _ANSCHLUAKT_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSCHLUAKT_VALUEQMODE", anschluaktTbl.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_ANSCHLUAKT_VALUEQMODEColumn)

            'AUSLFAKT - Type:Text(0)
            _AUSLFAKT_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AUSLFAKT_VALUE", auslfaktTbl.VALUEColumn, Nothing, Nothing)
            ' AUSLFAKT block, five String columns taken from auslfaktTbl.
            Me.Columns.Add(_AUSLFAKT_VALUEColumn)

            'AUSLFAKT - Type:Text(0)
            _AUSLFAKT_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AUSLFAKT_VALUEDB", auslfaktTbl.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_AUSLFAKT_VALUEDBColumn)

            'AUSLFAKT - Type:Text(120)
            _AUSLFAKT_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AUSLFAKT_VALUEFIC", auslfaktTbl.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_AUSLFAKT_VALUEFICColumn)

            'AUSLFAKT - Type:Text(0)
            _AUSLFAKT_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AUSLFAKT_VALUEINFOCONDPARAM", auslfaktTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_AUSLFAKT_VALUEINFOCONDPARAMColumn)

            'AUSLFAKT - Type:Text(0)
            _AUSLFAKT_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AUSLFAKT_VALUEQMODE", auslfaktTbl.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_AUSLFAKT_VALUEQMODEColumn)

            'AUSWGR - Type:Text(0)
            _AUSWGR_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AUSWGR_VALUE", auswgrTbl.VALUEColumn, Nothing, Nothing)
            ' AUSWGR block, five String columns taken from auswgrTbl.
            Me.Columns.Add(_AUSWGR_VALUEColumn)

            'AUSWGR - Type:Text(0)
            _AUSWGR_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AUSWGR_VALUEDB", auswgrTbl.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_AUSWGR_VALUEDBColumn)

            'AUSWGR - Type:Text(120)
            _AUSWGR_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AUSWGR_VALUEFIC", auswgrTbl.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_AUSWGR_VALUEFICColumn)

            'AUSWGR - Type:Text(0)
            _AUSWGR_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AUSWGR_VALUEINFOCONDPARAM", auswgrTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_AUSWGR_VALUEINFOCONDPARAMColumn)

            'AUSWGR - Type:Text(0)
            _AUSWGR_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AUSWGR_VALUEQMODE", auswgrTbl.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_AUSWGR_VALUEQMODEColumn)

            'BETERM - Type:Text(0)
            _BETERM_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BETERM_VALUE", betermTbl.VALUEColumn, Nothing, Nothing)
            ' BETERM is the first table with numbered columns. VALUE1 to VALUE4 sit between VALUE
            ' and VALUEDB, which gives the block 5 + 4 = 9 columns. The other extended tables put
            ' their numbered columns in the same position.
            Me.Columns.Add(_BETERM_VALUEColumn)

            'BETERM - Type:Text(0)
            _BETERM_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BETERM_VALUE1", betermTbl.VALUE1Column, Nothing, Nothing)
            Me.Columns.Add(_BETERM_VALUE1Column)

            'BETERM - Type:Text(0)
            _BETERM_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BETERM_VALUE2", betermTbl.VALUE2Column, Nothing, Nothing)
            Me.Columns.Add(_BETERM_VALUE2Column)

            'BETERM - Type:Text(0)
            _BETERM_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BETERM_VALUE3", betermTbl.VALUE3Column, Nothing, Nothing)
            Me.Columns.Add(_BETERM_VALUE3Column)

            'BETERM - Type:Text(0)
            _BETERM_VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BETERM_VALUE4", betermTbl.VALUE4Column, Nothing, Nothing)
            ' The last numbered BETERM column. Its view name is "BETERM_VALUE4", from the prefix
            ' "BETERM_" plus the source name VALUE4.
            Me.Columns.Add(_BETERM_VALUE4Column)

            'BETERM - Type:Text(0)
            _BETERM_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BETERM_VALUEDB", betermTbl.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_BETERM_VALUEDBColumn)

            'BETERM - Type:Text(120)
            _BETERM_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BETERM_VALUEFIC", betermTbl.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_BETERM_VALUEFICColumn)

            'BETERM - Type:Text(0)
            _BETERM_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BETERM_VALUEINFOCONDPARAM", betermTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_BETERM_VALUEINFOCONDPARAMColumn)

            'BETERM - Type:Text(0)
            _BETERM_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BETERM_VALUEQMODE", betermTbl.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_BETERM_VALUEQMODEColumn)

            'DATEVKOSTST - Type:Text(0)
            _DATEVKOSTST_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DATEVKOSTST_VALUE", datevkoststTbl.VALUEColumn, Nothing, Nothing)
            ' DATEVKOSTST block, back to the plain five-column shape.
            Me.Columns.Add(_DATEVKOSTST_VALUEColumn)

            'DATEVKOSTST - Type:Text(0)
            _DATEVKOSTST_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DATEVKOSTST_VALUEDB", datevkoststTbl.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_DATEVKOSTST_VALUEDBColumn)

            'DATEVKOSTST - Type:Text(120)
            _DATEVKOSTST_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DATEVKOSTST_VALUEFIC", datevkoststTbl.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_DATEVKOSTST_VALUEFICColumn)

            'DATEVKOSTST - Type:Text(0)
            _DATEVKOSTST_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DATEVKOSTST_VALUEINFOCONDPARAM", datevkoststTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_DATEVKOSTST_VALUEINFOCONDPARAMColumn)

            'DATEVKOSTST - Type:Text(0)
            _DATEVKOSTST_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DATEVKOSTST_VALUEQMODE", datevkoststTbl.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_DATEVKOSTST_VALUEQMODEColumn)

            'DENNEVGART - Type:Text(0)
            _DENNEVGART_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DENNEVGART_VALUE", dennevgartTbl.VALUEColumn, Nothing, Nothing)
            ' DENNEVGART adds VALUE1 to VALUE3, so its block has 5 + 3 = 8 columns.
            Me.Columns.Add(_DENNEVGART_VALUEColumn)

            'DENNEVGART - Type:Text(0)
            _DENNEVGART_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DENNEVGART_VALUE1", dennevgartTbl.VALUE1Column, Nothing, Nothing)
            Me.Columns.Add(_DENNEVGART_VALUE1Column)

            'DENNEVGART - Type:Text(0)
            _DENNEVGART_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DENNEVGART_VALUE2", dennevgartTbl.VALUE2Column, Nothing, Nothing)
            Me.Columns.Add(_DENNEVGART_VALUE2Column)

            'DENNEVGART - Type:Text(0)
            _DENNEVGART_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DENNEVGART_VALUE3", dennevgartTbl.VALUE3Column, Nothing, Nothing)
            ' For example, table key "DENNEVGART" plus source VALUE3Column gives the view name
            ' "DENNEVGART_VALUE3" and the field _DENNEVGART_VALUE3Column.
            Me.Columns.Add(_DENNEVGART_VALUE3Column)

            'DENNEVGART - Type:Text(0)
            _DENNEVGART_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DENNEVGART_VALUEDB", dennevgartTbl.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_DENNEVGART_VALUEDBColumn)

            'DENNEVGART - Type:Text(120)
            _DENNEVGART_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DENNEVGART_VALUEFIC", dennevgartTbl.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_DENNEVGART_VALUEFICColumn)

            'DENNEVGART - Type:Text(0)
            _DENNEVGART_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DENNEVGART_VALUEINFOCONDPARAM", dennevgartTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_DENNEVGART_VALUEINFOCONDPARAMColumn)

            'DENNEVGART - Type:Text(0)
            _DENNEVGART_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DENNEVGART_VALUEQMODE", dennevgartTbl.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_DENNEVGART_VALUEQMODEColumn)

            'FOBR - Type:Text(0)
            _FOBR_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FOBR_VALUE", fobrTbl.VALUEColumn, Nothing, Nothing)
            ' FOBR block. These are the FOBR table's own String columns, separate from the VGAR
            ' Integer column FOBRDLG added earlier.
            Me.Columns.Add(_FOBR_VALUEColumn)

            'FOBR - Type:Text(0)
            _FOBR_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FOBR_VALUEDB", fobrTbl.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_FOBR_VALUEDBColumn)

            'FOBR - Type:Text(120)
            _FOBR_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FOBR_VALUEFIC", fobrTbl.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_FOBR_VALUEFICColumn)

            'FOBR - Type:Text(0)
            _FOBR_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FOBR_VALUEINFOCONDPARAM", fobrTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_FOBR_VALUEINFOCONDPARAMColumn)

            'FOBR - Type:Text(0)
            _FOBR_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FOBR_VALUEQMODE", fobrTbl.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_FOBR_VALUEQMODEColumn)

            'GRAFIKPRALGO - Type:Text(0)
            _GRAFIKPRALGO_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRAFIKPRALGO_VALUE", grafikpralgoTbl.VALUEColumn, Nothing, Nothing)
            ' GRAFIKPRALGO block, five String columns taken from grafikpralgoTbl.
            Me.Columns.Add(_GRAFIKPRALGO_VALUEColumn)

            'GRAFIKPRALGO - Type:Text(0)
            _GRAFIKPRALGO_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRAFIKPRALGO_VALUEDB", grafikpralgoTbl.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_GRAFIKPRALGO_VALUEDBColumn)

            'GRAFIKPRALGO - Type:Text(120)
            _GRAFIKPRALGO_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRAFIKPRALGO_VALUEFIC", grafikpralgoTbl.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_GRAFIKPRALGO_VALUEFICColumn)

            'GRAFIKPRALGO - Type:Text(0)
            _GRAFIKPRALGO_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRAFIKPRALGO_VALUEINFOCONDPARAM", grafikpralgoTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_GRAFIKPRALGO_VALUEINFOCONDPARAMColumn)

            'GRAFIKPRALGO - Type:Text(0)
            _GRAFIKPRALGO_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRAFIKPRALGO_VALUEQMODE", grafikpralgoTbl.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_GRAFIKPRALGO_VALUEQMODEColumn)

            'LANDSL - Type:Text(0)
            _LANDSL_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LANDSL_VALUE", landslTbl.VALUEColumn, Nothing, Nothing)
            ' LANDSL adds only VALUE1 and VALUE2, which gives a block of 5 + 2 = 7 columns.
            Me.Columns.Add(_LANDSL_VALUEColumn)

            'LANDSL - Type:Text(0)
            _LANDSL_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LANDSL_VALUE1", landslTbl.VALUE1Column, Nothing, Nothing)
            Me.Columns.Add(_LANDSL_VALUE1Column)

            'LANDSL - Type:Text(0)
            _LANDSL_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LANDSL_VALUE2", landslTbl.VALUE2Column, Nothing, Nothing)
            Me.Columns.Add(_LANDSL_VALUE2Column)

            'LANDSL - Type:Text(0)
            _LANDSL_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LANDSL_VALUEDB", landslTbl.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_LANDSL_VALUEDBColumn)

            'LANDSL - Type:Text(120)
            _LANDSL_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LANDSL_VALUEFIC", landslTbl.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_LANDSL_VALUEFICColumn)

            'LANDSL - Type:Text(0)
            _LANDSL_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LANDSL_VALUEINFOCONDPARAM", landslTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_LANDSL_VALUEINFOCONDPARAMColumn)

            'LANDSL - Type:Text(0)
            _LANDSL_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LANDSL_VALUEQMODE", landslTbl.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_LANDSL_VALUEQMODEColumn)

            'PAERZGRU - Type:Text(0)
            _PAERZGRU_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAERZGRU_VALUE", paerzgruTbl.VALUEColumn, Nothing, Nothing)
            ' PAERZGRU has the largest block: VALUE1 to VALUE8 plus the shared five, 13 columns.
            ' That is 13 of the 125 lookup columns.
            Me.Columns.Add(_PAERZGRU_VALUEColumn)

            'PAERZGRU - Type:Text(0)
            _PAERZGRU_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAERZGRU_VALUE1", paerzgruTbl.VALUE1Column, Nothing, Nothing)
            Me.Columns.Add(_PAERZGRU_VALUE1Column)

            'PAERZGRU - Type:Text(0)
            _PAERZGRU_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAERZGRU_VALUE2", paerzgruTbl.VALUE2Column, Nothing, Nothing)
            Me.Columns.Add(_PAERZGRU_VALUE2Column)

            'PAERZGRU - Type:Text(0)
            _PAERZGRU_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAERZGRU_VALUE3", paerzgruTbl.VALUE3Column, Nothing, Nothing)
            Me.Columns.Add(_PAERZGRU_VALUE3Column)

            'PAERZGRU - Type:Text(0)
            _PAERZGRU_VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAERZGRU_VALUE4", paerzgruTbl.VALUE4Column, Nothing, Nothing)
            Me.Columns.Add(_PAERZGRU_VALUE4Column)

            'PAERZGRU - Type:Text(0)
            _PAERZGRU_VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAERZGRU_VALUE5", paerzgruTbl.VALUE5Column, Nothing, Nothing)
            Me.Columns.Add(_PAERZGRU_VALUE5Column)

            'PAERZGRU - Type:Text(0)
            _PAERZGRU_VALUE6Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAERZGRU_VALUE6", paerzgruTbl.VALUE6Column, Nothing, Nothing)
            Me.Columns.Add(_PAERZGRU_VALUE6Column)

            'PAERZGRU - Type:Text(0)
            _PAERZGRU_VALUE7Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAERZGRU_VALUE7", paerzgruTbl.VALUE7Column, Nothing, Nothing)
            Me.Columns.Add(_PAERZGRU_VALUE7Column)

            'PAERZGRU - Type:Text(0)
            _PAERZGRU_VALUE8Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAERZGRU_VALUE8", paerzgruTbl.VALUE8Column, Nothing, Nothing)
            ' VALUE8 is the last numbered PAERZGRU column. The shared VALUEDB to VALUEQMODE
            ' columns follow it, as in every extended block.
            Me.Columns.Add(_PAERZGRU_VALUE8Column)

            'PAERZGRU - Type:Text(0)
            _PAERZGRU_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAERZGRU_VALUEDB", paerzgruTbl.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_PAERZGRU_VALUEDBColumn)

            'PAERZGRU - Type:Text(120)
            _PAERZGRU_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAERZGRU_VALUEFIC", paerzgruTbl.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_PAERZGRU_VALUEFICColumn)

            'PAERZGRU - Type:Text(0)
            _PAERZGRU_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAERZGRU_VALUEINFOCONDPARAM", paerzgruTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_PAERZGRU_VALUEINFOCONDPARAMColumn)

            'PAERZGRU - Type:Text(0)
            _PAERZGRU_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAERZGRU_VALUEQMODE", paerzgruTbl.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_PAERZGRU_VALUEQMODEColumn)

            'PAVISBLATT - Type:Text(0)
            _PAVISBLATT_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAVISBLATT_VALUE", pavisblattTbl.VALUEColumn, Nothing, Nothing)
            ' PAVISBLATT block. It is separate from the VGAR Integer column PAVISBLATTDLG, which
            ' is taken from vgarTbl.
            Me.Columns.Add(_PAVISBLATT_VALUEColumn)

            'PAVISBLATT - Type:Text(0)
            _PAVISBLATT_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAVISBLATT_VALUEDB", pavisblattTbl.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_PAVISBLATT_VALUEDBColumn)

            'PAVISBLATT - Type:Text(120)
            _PAVISBLATT_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAVISBLATT_VALUEFIC", pavisblattTbl.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_PAVISBLATT_VALUEFICColumn)

            'PAVISBLATT - Type:Text(0)
            _PAVISBLATT_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAVISBLATT_VALUEINFOCONDPARAM", pavisblattTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_PAVISBLATT_VALUEINFOCONDPARAMColumn)

            'PAVISBLATT - Type:Text(0)
            _PAVISBLATT_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAVISBLATT_VALUEQMODE", pavisblattTbl.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_PAVISBLATT_VALUEQMODEColumn)

            'PAVISVGART - Type:Text(0)
            _PAVISVGART_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAVISVGART_VALUE", pavisvgartTbl.VALUEColumn, Nothing, Nothing)
            ' PAVISVGART adds VALUE1 to VALUE3, which gives 8 columns. It is the fifth and last
            ' table here with numbered VALUE columns.
            Me.Columns.Add(_PAVISVGART_VALUEColumn)

            'PAVISVGART - Type:Text(0)
            _PAVISVGART_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAVISVGART_VALUE1", pavisvgartTbl.VALUE1Column, Nothing, Nothing)
            Me.Columns.Add(_PAVISVGART_VALUE1Column)

            'PAVISVGART - Type:Text(0)
            _PAVISVGART_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAVISVGART_VALUE2", pavisvgartTbl.VALUE2Column, Nothing, Nothing)
            Me.Columns.Add(_PAVISVGART_VALUE2Column)

            'PAVISVGART - Type:Text(0)
            _PAVISVGART_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAVISVGART_VALUE3", pavisvgartTbl.VALUE3Column, Nothing, Nothing)
            Me.Columns.Add(_PAVISVGART_VALUE3Column)

            'PAVISVGART - Type:Text(0)
            _PAVISVGART_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAVISVGART_VALUEDB", pavisvgartTbl.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_PAVISVGART_VALUEDBColumn)

            'PAVISVGART - Type:Text(120)
            _PAVISVGART_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAVISVGART_VALUEFIC", pavisvgartTbl.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_PAVISVGART_VALUEFICColumn)

            'PAVISVGART - Type:Text(0)
            _PAVISVGART_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAVISVGART_VALUEINFOCONDPARAM", pavisvgartTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_PAVISVGART_VALUEINFOCONDPARAMColumn)

            'PAVISVGART - Type:Text(0)
            _PAVISVGART_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PAVISVGART_VALUEQMODE", pavisvgartTbl.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_PAVISVGART_VALUEQMODEColumn)

            'PRÜFALGO - Type:Text(0)
            _PRÜFALGO_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PRÜFALGO_VALUE", prüfalgoTbl.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_PRÜFALGO_VALUEColumn)

            'PRÜFALGO - Type:Text(0)
            _PRÜFALGO_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PRÜFALGO_VALUEDB", prüfalgoTbl.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_PRÜFALGO_VALUEDBColumn)

            'PRÜFALGO - Type:Text(120)
            _PRÜFALGO_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PRÜFALGO_VALUEFIC", prüfalgoTbl.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_PRÜFALGO_VALUEFICColumn)

            'PRÜFALGO - Type:Text(0)
            _PRÜFALGO_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PRÜFALGO_VALUEINFOCONDPARAM", prüfalgoTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_PRÜFALGO_VALUEINFOCONDPARAMColumn)

            'PRÜFALGO - Type:Text(0)
            _PRÜFALGO_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PRÜFALGO_VALUEQMODE", prüfalgoTbl.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_PRÜFALGO_VALUEQMODEColumn)

            'REZIGRU - Type:Text(0)
            _REZIGRU_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("REZIGRU_VALUE", rezigruTbl.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_REZIGRU_VALUEColumn)

            'REZIGRU - Type:Text(0)
            _REZIGRU_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("REZIGRU_VALUEDB", rezigruTbl.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_REZIGRU_VALUEDBColumn)

            'REZIGRU - Type:Text(120)
            _REZIGRU_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("REZIGRU_VALUEFIC", rezigruTbl.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_REZIGRU_VALUEFICColumn)

            'REZIGRU - Type:Text(0)
            _REZIGRU_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("REZIGRU_VALUEINFOCONDPARAM", rezigruTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_REZIGRU_VALUEINFOCONDPARAMColumn)

            'REZIGRU - Type:Text(0)
            _REZIGRU_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("REZIGRU_VALUEQMODE", rezigruTbl.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_REZIGRU_VALUEQMODEColumn)

            'STAASWGRU - Type:Text(0)
            _STAASWGRU_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STAASWGRU_VALUE", staaswgruTbl.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_STAASWGRU_VALUEColumn)

            'STAASWGRU - Type:Text(0)
            _STAASWGRU_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STAASWGRU_VALUEDB", staaswgruTbl.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_STAASWGRU_VALUEDBColumn)

            'STAASWGRU - Type:Text(120)
            _STAASWGRU_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STAASWGRU_VALUEFIC", staaswgruTbl.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_STAASWGRU_VALUEFICColumn)

            'STAASWGRU - Type:Text(0)
            _STAASWGRU_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STAASWGRU_VALUEINFOCONDPARAM", staaswgruTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_STAASWGRU_VALUEINFOCONDPARAMColumn)

            'STAASWGRU - Type:Text(0)
            _STAASWGRU_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STAASWGRU_VALUEQMODE", staaswgruTbl.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_STAASWGRU_VALUEQMODEColumn)

            'TAXERM - Type:Text(0)
            _TAXERM_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TAXERM_VALUE", taxermTbl.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_TAXERM_VALUEColumn)

            'TAXERM - Type:Text(0)
            _TAXERM_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TAXERM_VALUEDB", taxermTbl.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_TAXERM_VALUEDBColumn)

            'TAXERM - Type:Text(120)
            _TAXERM_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TAXERM_VALUEFIC", taxermTbl.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_TAXERM_VALUEFICColumn)

            'TAXERM - Type:Text(0)
            _TAXERM_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TAXERM_VALUEINFOCONDPARAM", taxermTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_TAXERM_VALUEINFOCONDPARAMColumn)

            'TAXERM - Type:Text(0)
            _TAXERM_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TAXERM_VALUEQMODE", taxermTbl.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_TAXERM_VALUEQMODEColumn)

            'UAKTGRU - Type:Text(0)
            _UAKTGRU_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UAKTGRU_VALUE", uaktgruTbl.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_UAKTGRU_VALUEColumn)

            'UAKTGRU - Type:Text(0)
            _UAKTGRU_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UAKTGRU_VALUEDB", uaktgruTbl.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_UAKTGRU_VALUEDBColumn)

            'UAKTGRU - Type:Text(120)
            _UAKTGRU_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UAKTGRU_VALUEFIC", uaktgruTbl.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_UAKTGRU_VALUEFICColumn)

            'UAKTGRU - Type:Text(0)
            _UAKTGRU_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UAKTGRU_VALUEINFOCONDPARAM", uaktgruTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_UAKTGRU_VALUEINFOCONDPARAMColumn)

            'UAKTGRU - Type:Text(0)
            _UAKTGRU_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UAKTGRU_VALUEQMODE", uaktgruTbl.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_UAKTGRU_VALUEQMODEColumn)

            'ÜBERGKLA - Type:Text(0)
            _ÜBERGKLA_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ÜBERGKLA_VALUE", übergklaTbl.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_ÜBERGKLA_VALUEColumn)

            'ÜBERGKLA - Type:Text(0)
            _ÜBERGKLA_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ÜBERGKLA_VALUEDB", übergklaTbl.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_ÜBERGKLA_VALUEDBColumn)

            'ÜBERGKLA - Type:Text(120)
            _ÜBERGKLA_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ÜBERGKLA_VALUEFIC", übergklaTbl.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_ÜBERGKLA_VALUEFICColumn)

            'ÜBERGKLA - Type:Text(0)
            _ÜBERGKLA_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ÜBERGKLA_VALUEINFOCONDPARAM", übergklaTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_ÜBERGKLA_VALUEINFOCONDPARAMColumn)

            'ÜBERGKLA - Type:Text(0)
            _ÜBERGKLA_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ÜBERGKLA_VALUEQMODE", übergklaTbl.VALUEQMODEColumn, Nothing, Nothing)
            ' Last Add call in the method. Once it runs, every column field in this method holds a
            ' new ModelColumn, and the 149 columns from this method have been added.
            Me.Columns.Add(_ÜBERGKLA_VALUEQMODEColumn)

        End Sub

#End Region

    End Class

End Namespace
