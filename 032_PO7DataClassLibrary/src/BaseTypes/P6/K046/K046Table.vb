#Region "Imports"

Imports ObroFen.Data

#End Region

Namespace BaseTypes.P6.K046
    Partial Public Class K046View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' The K046_ properties below match the K046Table columns one to one. Each name is the
        ''' table column name with K046_ in front. They are listed alphabetically rather than in
        ''' table order. Int32 here is the same type as the Integer used in K046Table, so the value
        ''' types agree.
        ''' </summary>
        Public ReadOnly Property K046_ALERTDATEColumn() As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
            Get
                ' The getter only returns the backing field. It does no lazy creation and no null
                ' check. A caller therefore gets Nothing if the field was never assigned, and the
                ' same object on every call while the field is not reassigned. The table column it
                ' pairs with, ALERTDATEColumn, holds an Integer with default 0 and not a Date, so
                ' this view column is typed Int32 as well.
                Return Me._K046_ALERTDATEColumn
            End Get
        End Property

        ''' <summary>
        ''' Paired with AMTAZColumn in K046Table, an Integer column with default 0. The AMTAZID
        ''' lookup group further down is a separate set of five String columns. It is not a second
        ''' view of this Integer column and has no table field of its own.
        ''' </summary>
        Public ReadOnly Property K046_AMTAZColumn() As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
            Get
                Return Me._K046_AMTAZColumn
            End Get
        End Property

        ''' <summary>
        ''' Paired with ANLASSColumn in K046Table, an Integer column whose default is 0.
        ''' </summary>
        Public ReadOnly Property K046_ANLASSColumn() As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
            Get
                Return Me._K046_ANLASSColumn
            End Get
        End Property

        ''' <summary>
        ''' Paired with AUTOWNOTColumn, an Integer column defaulting to 0. AUTOWNOT and AUTOWNOT2
        ''' are two independent table columns.
        ''' </summary>
        Public ReadOnly Property K046_AUTOWNOTColumn() As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
            Get
                Return Me._K046_AUTOWNOTColumn
            End Get
        End Property

        ''' <summary>
        ''' Paired with AUTOWNOT2Column, also Integer with default 0. The alphabetical order puts it
        ''' next to AUTOWNOT here, but the table declares and builds it much later, after ZTDIFF.
        ''' </summary>
        Public ReadOnly Property K046_AUTOWNOT2Column() As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
            Get
                Return Me._K046_AUTOWNOT2Column
            End Get
        End Property

        ''' <summary>
        ''' Paired with BEZAUSLColumn, a String column whose default is Nothing rather than an empty
        ''' string.
        ''' </summary>
        Public ReadOnly Property K046_BEZAUSLColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K046_BEZAUSLColumn
            End Get
        End Property

        ''' <summary>
        ''' Paired with BEZEICHNUNGColumn, a String column defaulting to Nothing.
        ''' </summary>
        Public ReadOnly Property K046_BEZEICHNUNGColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K046_BEZEICHNUNGColumn
            End Get
        End Property

        ''' <summary>
        ''' DateTime is the same type as the Date used by the matching K046Table column.
        ''' </summary>
        Public ReadOnly Property K046_DATUMÄN1Column() As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
            Get
                ' Paired with DATUMÄN1Column, whose default is Date.MinValue. A comparison against
                ' Date.MinValue is therefore a comparison against the column default, not against
                ' Nothing.
                Return Me._K046_DATUMÄN1Column
            End Get
        End Property

        ''' <summary>
        ''' Paired with DATUMÄN2Column, default Date.MinValue. In the table, each DATUMÄNn column is
        ''' declared directly before USERÄNn, giving three Date/String pairs numbered 1 to 3.
        ''' </summary>
        Public ReadOnly Property K046_DATUMÄN2Column() As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return Me._K046_DATUMÄN2Column
            End Get
        End Property

        ''' <summary>
        ''' Paired with DATUMÄN3Column, the last of the three numbered Date columns, default
        ''' Date.MinValue.
        ''' </summary>
        Public ReadOnly Property K046_DATUMÄN3Column() As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return Me._K046_DATUMÄN3Column
            End Get
        End Property

        ''' <summary>
        ''' Paired with DATUMZUColumn, default Date.MinValue. It forms a fourth Date/String pair
        ''' with USERZU, declared right after the three DATUMÄN/USERÄN pairs.
        ''' </summary>
        Public ReadOnly Property K046_DATUMZUColumn() As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return Me._K046_DATUMZUColumn
            End Get
        End Property

        ''' <summary>
        ''' Paired with GEBZHLColumn, an Integer column with default 0.
        ''' </summary>
        Public ReadOnly Property K046_GEBZHLColumn() As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
            Get
                Return Me._K046_GEBZHLColumn
            End Get
        End Property

        ''' <summary>
        ''' Paired with GERAZColumn, an Integer column with default 0. It closes the first run of
        ''' Integer columns in the table's declaration order.
        ''' </summary>
        Public ReadOnly Property K046_GERAZColumn() As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
            Get
                Return Me._K046_GERAZColumn
            End Get
        End Property

        ''' <summary>
        ''' Paired with KENNMASKColumn, a String column defaulting to Nothing.
        ''' </summary>
        Public ReadOnly Property K046_KENNMASKColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K046_KENNMASKColumn
            End Get
        End Property

        ''' <summary>
        ''' Paired with MANTEXTColumn, which is an Integer column with default 0. MANUELLTEXT just
        ''' below is a String column. The names are close but the types differ, so values cannot be
        ''' moved between the two without conversion.
        ''' </summary>
        Public ReadOnly Property K046_MANTEXTColumn() As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
            Get
                Return Me._K046_MANTEXTColumn
            End Get
        End Property

        ''' <summary>
        ''' Paired with MANUELLTEXTColumn, a String column with default Nothing. It is declared in
        ''' the table next to WEITERTEXT and KENNMASK, not next to MANTEXT.
        ''' </summary>
        Public ReadOnly Property K046_MANUELLTEXTColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K046_MANUELLTEXTColumn
            End Get
        End Property

        ''' <summary>
        ''' Paired with NAMIZColumn, an Integer column with default 0. The NAMIZID1 to NAMIZID3
        ''' groups below are String-only lookup columns and are separate from this one.
        ''' </summary>
        Public ReadOnly Property K046_NAMIZColumn() As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
            Get
                Return Me._K046_NAMIZColumn
            End Get
        End Property

        ''' <summary>
        ''' Paired with PKEYColumn, the only table column with IsPKey set. Its type is String and
        ''' its default is Nothing, so a row has no key value until one is stored.
        ''' </summary>
        Public ReadOnly Property K046_PKEYColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K046_PKEYColumn
            End Get
        End Property

        ''' <summary>
        ''' Paired with TXBLOVISColumn, an Integer column with default 0.
        ''' </summary>
        Public ReadOnly Property K046_TXBLOVISColumn() As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
            Get
                Return Me._K046_TXBLOVISColumn
            End Get
        End Property

        ''' <summary>
        ''' Paired with TXID2Column, a plain String table column. TXID without a digit exists only
        ''' as a lookup group of five String columns further down, with no field in K046Table.
        ''' </summary>
        Public ReadOnly Property K046_TXID2Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K046_TXID2Column
            End Get
        End Property

        ''' <summary>
        ''' Paired with TXID3Column, a String column with default Nothing, declared next to TXID2 in
        ''' the table.
        ''' </summary>
        Public ReadOnly Property K046_TXID3Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K046_TXID3Column
            End Get
        End Property

        ''' <summary>
        ''' Paired with UEBDATColumn, an Integer column with default 0.
        ''' </summary>
        Public ReadOnly Property K046_UEBDATColumn() As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
            Get
                Return Me._K046_UEBDATColumn
            End Get
        End Property

        ''' <summary>
        ''' Paired with USERÄN1Column, the String half of the first DATUMÄN/USERÄN pair, with
        ''' default Nothing.
        ''' </summary>
        Public ReadOnly Property K046_USERÄN1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K046_USERÄN1Column
            End Get
        End Property

        ''' <summary>
        ''' Paired with USERÄN2Column, String with default Nothing, the partner of DATUMÄN2.
        ''' </summary>
        Public ReadOnly Property K046_USERÄN2Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K046_USERÄN2Column
            End Get
        End Property

        ''' <summary>
        ''' Paired with USERÄN3Column, String with default Nothing, the partner of DATUMÄN3.
        ''' </summary>
        Public ReadOnly Property K046_USERÄN3Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K046_USERÄN3Column
            End Get
        End Property

        ''' <summary>
        ''' Paired with USERZUColumn, the String partner of DATUMZU, with default Nothing.
        ''' </summary>
        Public ReadOnly Property K046_USERZUColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K046_USERZUColumn
            End Get
        End Property

        ''' <summary>
        ''' Paired with WEITERTEXTColumn, a String column defaulting to Nothing.
        ''' </summary>
        Public ReadOnly Property K046_WEITERTEXTColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K046_WEITERTEXTColumn
            End Get
        End Property

        ''' <summary>
        ''' Paired with WKEINDIALOGColumn, an Integer column defaulting to 0.
        ''' </summary>
        Public ReadOnly Property K046_WKEINDIALOGColumn() As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
            Get
                Return Me._K046_WKEINDIALOGColumn
            End Get
        End Property

        ''' <summary>
        ''' Paired with WOFLABSColumn, a String column with default Nothing. The WOFLID lookup group
        ''' below is a different set of columns without a table field.
        ''' </summary>
        Public ReadOnly Property K046_WOFLABSColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K046_WOFLABSColumn
            End Get
        End Property

        ''' <summary>
        ''' Paired with ZTAUFWColumn, a String column defaulting to Nothing.
        ''' </summary>
        Public ReadOnly Property K046_ZTAUFWColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K046_ZTAUFWColumn
            End Get
        End Property

        ''' <summary>
        ''' Paired with ZTDIFFColumn, an Integer column with default 0. It is the last K046_
        ''' property here. With it the view exposes 31 table-backed columns, which are 14 String, 13
        ''' Int32 and 4 DateTime, matching the 31 fields of K046Table.
        ''' </summary>
        Public ReadOnly Property K046_ZTDIFFColumn() As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
            Get
                Return Me._K046_ZTDIFFColumn
            End Get
        End Property

        ''' <summary>
        ''' From here on, each lookup reference has five String columns, with the suffixes _VALUE,
        ''' _VALUEDB, _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE. There are 13 such groups, 65
        ''' columns in all. None of them has a field in K046Table, so they exist only on the view.
        ''' </summary>
        Public ReadOnly Property AMTAZID_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' The lookup groups start here. Every group getter is typed ModelColumn(Of String,
                ' String), even where a table column with a similar name is an Integer;
                ' AMTAZColumn is one example. Together with the 31 K046_ columns, the view exposes
                ' 31 + 65 = 96 column properties.
                Return Me._AMTAZID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property AMTAZID_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._AMTAZID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property AMTAZID_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._AMTAZID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property AMTAZID_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._AMTAZID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property AMTAZID_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._AMTAZID_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' BEAZUOEL01 to BEAZUOEL04 are four separate groups with the same five-column shape, and
        ''' NAMIZID1 to NAMIZID3 further down follow the same pattern.
        ''' </summary>
        Public ReadOnly Property BEAZUOEL01_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' First of the four numbered BEAZUOEL groups. Unlike the other groups, these use a
                ' two-digit suffix, 01 to 04, and no K046_ column carries a similar name.
                Return Me._BEAZUOEL01_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BEAZUOEL01_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAZUOEL01_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property BEAZUOEL01_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAZUOEL01_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BEAZUOEL01_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAZUOEL01_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BEAZUOEL01_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAZUOEL01_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Second BEAZUOEL group, with the same five suffixes in the same order as 01.
        ''' </summary>
        Public ReadOnly Property BEAZUOEL02_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAZUOEL02_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BEAZUOEL02_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAZUOEL02_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property BEAZUOEL02_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAZUOEL02_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BEAZUOEL02_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAZUOEL02_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BEAZUOEL02_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAZUOEL02_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Third BEAZUOEL group, the same five-column shape.
        ''' </summary>
        Public ReadOnly Property BEAZUOEL03_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAZUOEL03_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BEAZUOEL03_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAZUOEL03_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property BEAZUOEL03_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAZUOEL03_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BEAZUOEL03_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAZUOEL03_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BEAZUOEL03_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAZUOEL03_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Fourth and last BEAZUOEL group. A further one would need five new properties and backing
        ''' fields, following this pattern.
        ''' </summary>
        Public ReadOnly Property BEAZUOEL04_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAZUOEL04_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BEAZUOEL04_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAZUOEL04_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property BEAZUOEL04_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAZUOEL04_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BEAZUOEL04_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAZUOEL04_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BEAZUOEL04_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAZUOEL04_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' FRINST is a single group with no numbered siblings and no K046_ column of a related
        ''' name. All five of its columns are Strings.
        ''' </summary>
        Public ReadOnly Property FRINST_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FRINST_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property FRINST_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FRINST_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property FRINST_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FRINST_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property FRINST_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FRINST_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property FRINST_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FRINST_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' KATEG is also a stand-alone group of five String columns with no matching table field.
        ''' </summary>
        Public ReadOnly Property KATEG_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KATEG_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property KATEG_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KATEG_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property KATEG_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KATEG_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property KATEG_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KATEG_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property KATEG_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KATEG_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' First of the three NAMIZID groups. It uses a single-digit suffix, unlike BEAZUOEL, and
        ''' is separate from the Integer column K046_NAMIZ.
        ''' </summary>
        Public ReadOnly Property NAMIZID1_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._NAMIZID1_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property NAMIZID1_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._NAMIZID1_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property NAMIZID1_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._NAMIZID1_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property NAMIZID1_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._NAMIZID1_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property NAMIZID1_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._NAMIZID1_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Second NAMIZID group, with the same five suffixes as NAMIZID1.
        ''' </summary>
        Public ReadOnly Property NAMIZID2_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._NAMIZID2_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property NAMIZID2_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._NAMIZID2_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property NAMIZID2_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._NAMIZID2_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property NAMIZID2_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._NAMIZID2_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property NAMIZID2_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._NAMIZID2_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Third NAMIZID group. It ends the numbered NAMIZID run.
        ''' </summary>
        Public ReadOnly Property NAMIZID3_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._NAMIZID3_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property NAMIZID3_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._NAMIZID3_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property NAMIZID3_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._NAMIZID3_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property NAMIZID3_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._NAMIZID3_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property NAMIZID3_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._NAMIZID3_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' The TXID group has no table field. The only TXID-like table columns are TXID2 and TXID3,
        ''' which are plain Strings exposed through K046_TXID2 and K046_TXID3.
        ''' </summary>
        Public ReadOnly Property TXID_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._TXID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property TXID_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._TXID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property TXID_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._TXID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property TXID_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._TXID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property TXID_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._TXID_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' The WOFLID group is unrelated to the K046_WOFLABS column above, apart from the shared
        ''' prefix.
        ''' </summary>
        Public ReadOnly Property WOFLID_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._WOFLID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property WOFLID_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._WOFLID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property WOFLID_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._WOFLID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property WOFLID_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._WOFLID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property WOFLID_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._WOFLID_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' ZTDIFFEINH is the last of the 13 groups. Its columns are Strings while K046_ZTDIFF is
        ''' Int32, so the two sides do not share a type.
        ''' </summary>
        Public ReadOnly Property ZTDIFFEINH_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ZTDIFFEINH_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ZTDIFFEINH_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ZTDIFFEINH_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ZTDIFFEINH_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ZTDIFFEINH_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ZTDIFFEINH_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ZTDIFFEINH_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ZTDIFFEINH_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ZTDIFFEINH_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary> Creates a new model specific K046RowView</summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' CType is a reference cast here. An innerRow of any type other than K046Table.K046Row
            ' throws InvalidCastException, and Nothing passes the cast unchanged.
            Return New K046RowView(Me, CType(innerRow, K046Table.K046Row))
        End Function

        ''' <summary> Returns the model specific type of rows for this table.</summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' This type must stay the same as the one NewRow constructs, so that RowType
                ' describes the rows this view actually creates.
                Return GetType(K046RowView)
            End Get
        End Property

        Partial Public Class K046Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' These 31 ReadOnly fields are the table's columns. They can only be assigned in the
            ''' constructor, so no column object can be swapped out later. Each one has a
            ''' K046_-prefixed property on K046View with the same value type, and the two lists have
            ''' to be extended together to keep that pairing.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' DATUMÄN1 to DATUMZU and USERÄN1 to USERZU are declared as alternating Date and
            ''' String fields. The constructor assigns them in the same alternating order.
            ''' </summary>
            Public ReadOnly DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date)
            Public ReadOnly USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date)
            Public ReadOnly USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date)
            Public ReadOnly USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date)
            Public ReadOnly USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly WOFLABSColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' AMTAZ through GERAZ form the first run of Integer columns. Each one is constructed
            ''' with default 0.
            ''' </summary>
            Public ReadOnly AMTAZColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly NAMIZColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly ANLASSColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly GEBZHLColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly MANTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly AUTOWNOTColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly UEBDATColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly GERAZColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            ''' <summary>
            ''' WEITERTEXT, MANUELLTEXT and KENNMASK are String fields, so each receives Nothing as
            ''' its default.
            ''' </summary>
            Public ReadOnly WEITERTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly MANUELLTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly KENNMASKColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' TXBLOVIS, WKEINDIALOG, ZTDIFF and AUTOWNOT2 are a second run of Integer fields, each
            ''' defaulting to 0.
            ''' </summary>
            Public ReadOnly TXBLOVISColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly WKEINDIALOGColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly ZTDIFFColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly AUTOWNOT2Column As ObroFen.Data.Generic.ModelColumn(Of Integer)
            ''' <summary>
            ''' BEZAUSL, ZTAUFW, TXID2 and TXID3 are the final String fields, each with default
            ''' Nothing.
            ''' </summary>
            Public ReadOnly BEZAUSLColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly ZTAUFWColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly TXID2Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly TXID3Column As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' ALERTDATE is declared apart from the other fields, and the constructor also builds
            ''' it last. It is an Integer here and Int32 on the view, so both sides agree on type.
            ''' The table total comes to 14 String, 13 Integer and 4 Date fields, 31 in all.
            ''' </summary>
            Public ReadOnly ALERTDATEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

            ''' <summary>
            ''' Because the constructor is Protected, only K046Table itself or a derived type can
            ''' create an instance with New. The class is nested inside K046View, so code outside
            ''' the view names it K046View.K046Table. The constructor takes no arguments, so every
            ''' instance gets the same 31 columns with the same names and defaults.
            ''' </summary>
            Protected Sub New()
                ' "K046" is the table name handed to ModelTable. It matches the class prefix and
                ' the K046_ prefix used by the view columns.
                MyBase.New("K046")

                ' Each column is built from a name string and a default value. The string, not the
                ' field name, is what the column is called. Renaming a field therefore leaves the
                ' column name unchanged, and a typo in the string is not caught by the compiler.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
                ' PKEY is the only column flagged as primary key. The flag is set here, before
                ' AddColumns runs.
                PKEYColumn.IsPKey = True
                ' Date columns default to Date.MinValue, which is midnight on 1 January 0001.
                ' Assigning Nothing to a Date in VB gives that same value, so Nothing cannot mark
                ' a date as absent.
                DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN1", Date.MinValue)
                ' String columns default to Nothing, not to an empty string.
                USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1", Nothing)
                ' The same default pattern repeats for the second pair: Date.MinValue for the Date
                ' column and Nothing for the String column.
                DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN2", Date.MinValue)
                ' USERÄN2 defaults to Nothing, like every String column in this table.
                USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2", Nothing)
                ' The third DATUMÄN column also defaults to Date.MinValue.
                DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN3", Date.MinValue)
                ' USERÄN3 defaults to Nothing, matching USERÄN1 and USERÄN2.
                USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3", Nothing)
                ' DATUMZU uses the same Date.MinValue default as the three DATUMÄN columns.
                DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMZU", Date.MinValue)
                ' USERZU completes the fourth Date/String pair with a Nothing default.
                USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU", Nothing)
                ' BEZEICHNUNG defaults to Nothing. Code that calls String members such as Length
                ' or Trim on this default gets a NullReferenceException, so it has to test for
                ' Nothing first.
                BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                ' WOFLABS also defaults to Nothing; the same Nothing check applies before using
                ' String members.
                WOFLABSColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("WOFLABS", Nothing)
                ' Integer columns default to 0, which is also the value Nothing produces for an
                ' Integer in VB.
                AMTAZColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AMTAZ", 0)
                ' NAMIZ defaults to 0. An unset value and a stored 0 therefore read the same
                ' through this default.
                NAMIZColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("NAMIZ", 0)
                ' ANLASS follows the same Integer default of 0.
                ANLASSColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ANLASS", 0)
                ' GEBZHL defaults to 0 like the other Integer columns.
                GEBZHLColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("GEBZHL", 0)
                ' MANTEXT is built as an Integer column with default 0, unlike the String column
                ' MANUELLTEXT built a few steps later.
                MANTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("MANTEXT", 0)
                ' AUTOWNOT defaults to 0. Its sibling AUTOWNOT2 is built separately, further down.
                AUTOWNOTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AUTOWNOT", 0)
                ' UEBDAT defaults to 0.
                UEBDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("UEBDAT", 0)
                ' GERAZ defaults to 0 and is the last column of the first Integer run.
                GERAZColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("GERAZ", 0)
                ' WEITERTEXT is a String column with default Nothing.
                WEITERTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("WEITERTEXT", Nothing)
                ' MANUELLTEXT is a String column with default Nothing, despite the similar name of
                ' the Integer column MANTEXT.
                MANUELLTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("MANUELLTEXT", Nothing)
                ' KENNMASK defaults to Nothing.
                KENNMASKColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("KENNMASK", Nothing)
                ' TXBLOVIS starts the second Integer run, with default 0.
                TXBLOVISColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("TXBLOVIS", 0)
                ' WKEINDIALOG defaults to 0.
                WKEINDIALOGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("WKEINDIALOG", 0)
                ' ZTDIFF defaults to 0. The view's ZTDIFFEINH lookup columns are Strings and are
                ' not built here.
                ZTDIFFColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ZTDIFF", 0)
                ' AUTOWNOT2 is built here, separately from AUTOWNOT, with its own name string and
                ' default 0.
                AUTOWNOT2Column = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AUTOWNOT2", 0)
                ' BEZAUSL starts the final run of String columns, each with default Nothing.
                BEZAUSLColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZAUSL", Nothing)
                ' ZTAUFW defaults to Nothing.
                ZTAUFWColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ZTAUFW", Nothing)
                ' TXID2 defaults to Nothing. No plain TXID column is built in this constructor.
                TXID2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("TXID2", Nothing)
                ' TXID3 is the last String column, with default Nothing.
                TXID3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("TXID3", Nothing)
                ' ALERTDATE is an Integer column with default 0, not a Date column like DATUMÄN1
                ' to DATUMÄN3 and DATUMZU.
                ALERTDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ALERTDATE", 0)

                ' Every column field must be assigned before AddColumns and InitClass run. A field
                ' assigned after these calls would still be Nothing while they execute.
                AddColumns()
                ' InitClass runs only after AddColumns has returned. A new step that must see the
                ' columns after AddColumns has handled them belongs after this call, not between
                ' the column assignments.
                InitClass()
            End Sub

        End Class

    End Class
End Namespace
