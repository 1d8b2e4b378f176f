' Exposes the columns of one row of RGKO__RGKOTable as typed properties and links that row to
' single-value child rows in other tables. Each scalar property casts the row's _container to
' RGKO__RGKOTable, takes the matching column object from it and hands it to the inherited generic
' [Get] or [Set], so the row only routes calls and the table supplies the column objects. Each
' _Row property finds a child table by name, looks up the rows whose REFPKEY equals this row's
' PKEY through an index, and creates and adds a new child row when none exists. The paired string
' properties read VALUEDB from that child row, write VALUEDB and VALUE together, and the _DESC
' properties read VALUE back.
Option Explicit On
Option Infer On

Imports DbExt = ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Collections
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.P6.RGPO
Partial Public Class RGPOView
    Inherits ModelView

    Partial Public Class RGKO__RGKOTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class RGKO__RGKORow
            Inherits DbExt.ModelRow

            ''' <summary>
            ''' Pattern shared by every scalar property below: the DirectCast requires _container to
            ''' be an RGKO__RGKOTable, so a row whose container is another table type throws
            ''' InvalidCastException on any get or set, and the cast is repeated on each access
            ''' rather than kept.
            ''' </summary>
            Public Property FAKTNR As String
                Get
                    Return [Get](Of String)(DirectCast(_container, RGKO__RGKOTable).FAKTNRColumn)
                End Get
                Set(ByVal value As String)
                    ' The type argument given to [Set] matches the property type, here String;
                    ' changing a property's type means changing the getter's and the setter's type
                    ' argument together, or the two will disagree on how the column is read and
                    ' written.
                    [Set](Of String)(DirectCast(_container, RGKO__RGKOTable).FAKTNRColumn, value)
                End Set
            End Property
            Public Property KRZNAME As String
                Get
                    ' String columns pass values through as they are; the property adds no
                    ' trimming, length check or replacement of Nothing before calling [Get] or
                    ' [Set].
                    Return [Get](Of String)(DirectCast(_container, RGKO__RGKOTable).KRZNAMEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, RGKO__RGKOTable).KRZNAMEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Date is a value type, so this property cannot hand back a null; what [Get](Of Date)
            ''' returns for a column without a value is decided inside the inherited method, not
            ''' here.
            ''' </summary>
            Public Property STATUSDAT As Date
                Get
                    Return [Get](Of Date)(DirectCast(_container, RGKO__RGKOTable).STATUSDATColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](Of Date)(DirectCast(_container, RGKO__RGKOTable).STATUSDATColumn, value)
                End Set
            End Property
            Public Property ADRSSZ As String
                Get
                    Return [Get](Of String)(DirectCast(_container, RGKO__RGKOTable).ADRSSZColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, RGKO__RGKOTable).ADRSSZColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Decimal columns keep base-10 exactness, so sums such as 0.1 + 0.2 come out as
            ''' exactly 0.3, which the Double columns further down would not give.
            ''' </summary>
            Public Property ANTEIL As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).ANTEILColumn)
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).ANTEILColumn, value)
                End Set
            End Property
            Public Property RGDATUM As Date
                Get
                    Return [Get](Of Date)(DirectCast(_container, RGKO__RGKOTable).RGDATUMColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](Of Date)(DirectCast(_container, RGKO__RGKOTable).RGDATUMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Another Date column read and written through the same [Get] and [Set] pair; no range
            ''' or ordering against STATUSDAT or RGDATUM is checked here.
            ''' </summary>
            Public Property BUPER As Date
                Get
                    Return [Get](Of Date)(DirectCast(_container, RGKO__RGKOTable).BUPERColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](Of Date)(DirectCast(_container, RGKO__RGKOTable).BUPERColumn, value)
                End Set
            End Property
            Public Property BEZDATSEG As String
                Get
                    Return [Get](Of String)(DirectCast(_container, RGKO__RGKOTable).BEZDATSEGColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, RGKO__RGKOTable).BEZDATSEGColumn, value)
                End Set
            End Property
            Public Property MWSTPZ As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).MWSTPZColumn)
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).MWSTPZColumn, value)
                End Set
            End Property
            Public Property NETTOSTPFL As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).NETTOSTPFLColumn)
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).NETTOSTPFLColumn, value)
                End Set
            End Property
            Public Property NETTOSTFREI As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).NETTOSTFREIColumn)
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).NETTOSTFREIColumn, value)
                End Set
            End Property
            Public Property MWSTBETRAG As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).MWSTBETRAGColumn)
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).MWSTBETRAGColumn, value)
                End Set
            End Property
            Public Property RGBETRAG As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).RGBETRAGColumn)
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).RGBETRAGColumn, value)
                End Set
            End Property
            Public Property VORAUSZHLBTR As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).VORAUSZHLBTRColumn)
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).VORAUSZHLBTRColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The OP Decimal columns from here to OPVORAUSZHLBTR pair one-to-one with NETTOSTPFL,
            ''' NETTOSTFREI, MWSTBETRAG, RGBETRAG and VORAUSZHLBTR above and share their type; each
            ''' is its own column, and setting one of a pair leaves the other unchanged.
            ''' </summary>
            Public Property OPNETTOSTPFL As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).OPNETTOSTPFLColumn)
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).OPNETTOSTPFLColumn, value)
                End Set
            End Property
            Public Property OPNETTOSTFREI As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).OPNETTOSTFREIColumn)
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).OPNETTOSTFREIColumn, value)
                End Set
            End Property
            Public Property OPMWSTBETRAG As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).OPMWSTBETRAGColumn)
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).OPMWSTBETRAGColumn, value)
                End Set
            End Property
            Public Property OPRGBETRAG As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).OPRGBETRAGColumn)
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).OPRGBETRAGColumn, value)
                End Set
            End Property
            Public Property OPVORAUSZHLBTR As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).OPVORAUSZHLBTRColumn)
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).OPVORAUSZHLBTRColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The identifier contains the letter Ä, which VB accepts; the column member
            ''' RGWÄHRSLColumn must be spelled the same way, including that letter, or the property
            ''' will not compile.
            ''' </summary>
            Public Property RGWÄHRSL As String
                Get
                    Return [Get](Of String)(DirectCast(_container, RGKO__RGKOTable).RGWÄHRSLColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, RGKO__RGKOTable).RGWÄHRSLColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Separate String column from RGWÄHRSL; writing one does not copy into the other.
            ''' </summary>
            Public Property OPWÄHRSL As String
                Get
                    Return [Get](Of String)(DirectCast(_container, RGKO__RGKOTable).OPWÄHRSLColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, RGKO__RGKOTable).OPWÄHRSLColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Unlike the Decimal amounts, this and the next three columns are Double, so values
            ''' are binary floating point; in VB a Decimal multiplied by a Double yields a Double,
            ''' so a result meant as a Decimal needs CDec afterwards, e.g. CDec(100D * 1.1) rather
            ''' than the bare product.
            ''' </summary>
            Public Property RGKURSNACHEURO As Double
                Get
                    Return [Get](Of Double)(DirectCast(_container, RGKO__RGKOTable).RGKURSNACHEUROColumn)
                End Get
                Set(ByVal value As Double)
                    [Set](Of Double)(DirectCast(_container, RGKO__RGKOTable).RGKURSNACHEUROColumn, value)
                End Set
            End Property
            Public Property RGKURSVONEURO As Double
                Get
                    Return [Get](Of Double)(DirectCast(_container, RGKO__RGKOTable).RGKURSVONEUROColumn)
                End Get
                Set(ByVal value As Double)
                    [Set](Of Double)(DirectCast(_container, RGKO__RGKOTable).RGKURSVONEUROColumn, value)
                End Set
            End Property
            Public Property RGFAKTORNACHEURO As Double
                Get
                    Return [Get](Of Double)(DirectCast(_container, RGKO__RGKOTable).RGFAKTORNACHEUROColumn)
                End Get
                Set(ByVal value As Double)
                    [Set](Of Double)(DirectCast(_container, RGKO__RGKOTable).RGFAKTORNACHEUROColumn, value)
                End Set
            End Property
            Public Property RGFAKTORVONEURO As Double
                Get
                    Return [Get](Of Double)(DirectCast(_container, RGKO__RGKOTable).RGFAKTORVONEUROColumn)
                End Get
                Set(ByVal value As Double)
                    [Set](Of Double)(DirectCast(_container, RGKO__RGKOTable).RGFAKTORVONEUROColumn, value)
                End Set
            End Property
            Public Property ZHLFLLDAT As Date
                Get
                    Return [Get](Of Date)(DirectCast(_container, RGKO__RGKOTable).ZHLFLLDATColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](Of Date)(DirectCast(_container, RGKO__RGKOTable).ZHLFLLDATColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Integer columns take any Integer; nothing in the property limits them to 0 and 1, so
            ''' a value such as 2 reaches [Set] unchanged.
            ''' </summary>
            Public Property STORNIERT As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, RGKO__RGKOTable).STORNIERTColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, RGKO__RGKOTable).STORNIERTColumn, value)
                End Set
            End Property
            Public Property STORNO As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, RGKO__RGKOTable).STORNOColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, RGKO__RGKOTable).STORNOColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Held as Double though it sits among Integer columns; code needing a whole number
            ''' must convert, and CInt rounds halves to even, e.g. CInt(2.5) gives 2 while CInt(3.5)
            ''' gives 4.
            ''' </summary>
            Public Property LZTPOSNR As Double
                Get
                    Return [Get](Of Double)(DirectCast(_container, RGKO__RGKOTable).LZTPOSNRColumn)
                End Get
                Set(ByVal value As Double)
                    [Set](Of Double)(DirectCast(_container, RGKO__RGKOTable).LZTPOSNRColumn, value)
                End Set
            End Property
            Public Property RGPOSANZ As Double
                Get
                    Return [Get](Of Double)(DirectCast(_container, RGKO__RGKOTable).RGPOSANZColumn)
                End Get
                Set(ByVal value As Double)
                    [Set](Of Double)(DirectCast(_container, RGKO__RGKOTable).RGPOSANZColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' OPERSTELLEN and OPERSTELLT are two independent Integer columns; setting one does not
            ''' change the other.
            ''' </summary>
            Public Property OPERSTELLEN As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, RGKO__RGKOTable).OPERSTELLENColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, RGKO__RGKOTable).OPERSTELLENColumn, value)
                End Set
            End Property
            Public Property OPERSTELLT As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, RGKO__RGKOTable).OPERSTELLTColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, RGKO__RGKOTable).OPERSTELLTColumn, value)
                End Set
            End Property
            Public Property OPKY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, RGKO__RGKOTable).OPKYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, RGKO__RGKOTable).OPKYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' SUBSTART and SUBSTTEIL are separate String columns with no link enforced between
            ''' them here.
            ''' </summary>
            Public Property SUBSTART As String
                Get
                    Return [Get](Of String)(DirectCast(_container, RGKO__RGKOTable).SUBSTARTColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, RGKO__RGKOTable).SUBSTARTColumn, value)
                End Set
            End Property
            Public Property SUBSTTEIL As String
                Get
                    Return [Get](Of String)(DirectCast(_container, RGKO__RGKOTable).SUBSTTEILColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, RGKO__RGKOTable).SUBSTTEILColumn, value)
                End Set
            End Property
            Public Property ISTTAX As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, RGKO__RGKOTable).ISTTAXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, RGKO__RGKOTable).ISTTAXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The EXT columns from here to EXTRGFAKTVONEURO mirror the types of RGBETRAG, RGWÄHRSL
            ''' and the four Double columns above: Decimal, then String, then Double; note the last
            ''' two are spelled EXTRGFAKT... and not EXTRGFAKTOR..., so their column members follow
            ''' that spelling.
            ''' </summary>
            Public Property EXTRGBETRAG As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).EXTRGBETRAGColumn)
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).EXTRGBETRAGColumn, value)
                End Set
            End Property
            Public Property EXTRGWÄHRSL As String
                Get
                    Return [Get](Of String)(DirectCast(_container, RGKO__RGKOTable).EXTRGWÄHRSLColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, RGKO__RGKOTable).EXTRGWÄHRSLColumn, value)
                End Set
            End Property
            Public Property EXTRGKURSNACHEURO As Double
                Get
                    Return [Get](Of Double)(DirectCast(_container, RGKO__RGKOTable).EXTRGKURSNACHEUROColumn)
                End Get
                Set(ByVal value As Double)
                    [Set](Of Double)(DirectCast(_container, RGKO__RGKOTable).EXTRGKURSNACHEUROColumn, value)
                End Set
            End Property
            Public Property EXTRGKURSVONEURO As Double
                Get
                    Return [Get](Of Double)(DirectCast(_container, RGKO__RGKOTable).EXTRGKURSVONEUROColumn)
                End Get
                Set(ByVal value As Double)
                    [Set](Of Double)(DirectCast(_container, RGKO__RGKOTable).EXTRGKURSVONEUROColumn, value)
                End Set
            End Property
            Public Property EXTRGFAKTNACHEURO As Double
                Get
                    Return [Get](Of Double)(DirectCast(_container, RGKO__RGKOTable).EXTRGFAKTNACHEUROColumn)
                End Get
                Set(ByVal value As Double)
                    [Set](Of Double)(DirectCast(_container, RGKO__RGKOTable).EXTRGFAKTNACHEUROColumn, value)
                End Set
            End Property
            Public Property EXTRGFAKTVONEURO As Double
                Get
                    Return [Get](Of Double)(DirectCast(_container, RGKO__RGKOTable).EXTRGFAKTVONEUROColumn)
                End Get
                Set(ByVal value As Double)
                    [Set](Of Double)(DirectCast(_container, RGKO__RGKOTable).EXTRGFAKTVONEUROColumn, value)
                End Set
            End Property
            Public Property MITRABATT As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, RGKO__RGKOTable).MITRABATTColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, RGKO__RGKOTable).MITRABATTColumn, value)
                End Set
            End Property
            Public Property ISTZTABR As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, RGKO__RGKOTable).ISTZTABRColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, RGKO__RGKOTable).ISTZTABRColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' ZTABRVON and ZTABRBIS are written independently; nothing in this row checks that one
            ''' date precedes the other.
            ''' </summary>
            Public Property ZTABRVON As Date
                Get
                    Return [Get](Of Date)(DirectCast(_container, RGKO__RGKOTable).ZTABRVONColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](Of Date)(DirectCast(_container, RGKO__RGKOTable).ZTABRVONColumn, value)
                End Set
            End Property
            Public Property ZTABRBIS As Date
                Get
                    Return [Get](Of Date)(DirectCast(_container, RGKO__RGKOTable).ZTABRBISColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](Of Date)(DirectCast(_container, RGKO__RGKOTable).ZTABRBISColumn, value)
                End Set
            End Property
            Public Property ISTUEBW As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, RGKO__RGKOTable).ISTUEBWColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, RGKO__RGKOTable).ISTUEBWColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Date column read and written through [Get](Of Date) and [Set](Of Date), with no link
            ''' to the VORAUSZHLBTR amounts kept here.
            ''' </summary>
            Public Property VORAUSZHLDAT As Date
                Get
                    Return [Get](Of Date)(DirectCast(_container, RGKO__RGKOTable).VORAUSZHLDATColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](Of Date)(DirectCast(_container, RGKO__RGKOTable).VORAUSZHLDATColumn, value)
                End Set
            End Property
            Public Property ISTKNDCDRG As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, RGKO__RGKOTable).ISTKNDCDRGColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, RGKO__RGKOTable).ISTKNDCDRGColumn, value)
                End Set
            End Property
            Public Property GUTGESCHRIEBEN As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, RGKO__RGKOTable).GUTGESCHRIEBENColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, RGKO__RGKOTable).GUTGESCHRIEBENColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' String column, unlike most of the Integer columns around it; its content is passed
            ''' through without parsing.
            ''' </summary>
            Public Property MAXPREISST As String
                Get
                    Return [Get](Of String)(DirectCast(_container, RGKO__RGKOTable).MAXPREISSTColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, RGKO__RGKOTable).MAXPREISSTColumn, value)
                End Set
            End Property
            Public Property ZTABRMAN As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, RGKO__RGKOTable).ZTABRMANColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, RGKO__RGKOTable).ZTABRMANColumn, value)
                End Set
            End Property
            Public Property MANVERRECHNET As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, RGKO__RGKOTable).MANVERRECHNETColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, RGKO__RGKOTable).MANVERRECHNETColumn, value)
                End Set
            End Property
            Public Property RABATTDEAKTIVIEREN As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, RGKO__RGKOTable).RABATTDEAKTIVIERENColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, RGKO__RGKOTable).RABATTDEAKTIVIERENColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Last scalar column; from here on, the properties no longer store values through
            ''' [Get] and [Set] on this row but on child rows in other tables.
            ''' </summary>
            Public Property RT_VERRBTR As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).RT_VERRBTRColumn)
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(_container, RGKO__RGKOTable).RT_VERRBTRColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Get-or-create: returns the first child row whose REFPKEY equals this row's PKEY, and
            ''' otherwise builds one, gives it a new key and adds it to the child table. Reading the
            ''' property can therefore change the child table; even a read such as
            ''' RGKO__SEKTIONBER_DESC adds a row when none existed. If several child rows share the
            ''' REFPKEY, rows(0) decides which one is used.
            ''' </summary>
            Public ReadOnly Property RGKO__SEKTIONBER_Row As RGKO__SEKTIONBERTable.RGKO__SEKTIONBERRow
                Get
                    ' The child table is looked up by the literal name "RGKO__SEKTIONBER" on every
                    ' call and cast to its concrete table type; a table of another type under that
                    ' name makes the DirectCast throw InvalidCastException.
                    Dim table = DirectCast(MyBase.GetSafeChildTableProperties("RGKO__SEKTIONBER"), RGKO__SEKTIONBERTable)
                    ' Lookup goes through an index on the REFPKEY column, keyed by the parent's
                    ' PKEY, instead of a scan over the child rows.
                    Dim index = table.IndexContainer.GetIndex(table.REFPKEYColumn)
                    ' PKEY is read from this row at the moment of the call, so if this row's PKEY
                    ' changes later, child rows created under the old key are no longer found and
                    ' a new one is created instead.
                    Dim rows = index.Rows(PKEY)
                    ' Count is checked before rows(0), so an empty result never indexes past the
                    ' end and instead falls through to creating the row.
                    If (rows.Count <> 0) Then
                        Return DirectCast(rows(0), RGKO__SEKTIONBERTable.RGKO__SEKTIONBERRow)
                    Else
                        ' Both keys are assigned before AddRow, so the new row already carries its
                        ' PKEY and its REFPKEY when it is handed to the table.
                        Dim res = DirectCast(table.NewRow(), RGKO__SEKTIONBERTable.RGKO__SEKTIONBERRow)
                        ' ToString("N") formats the GUID as 32 hex digits with no hyphens or
                        ' braces, e.g. 3f2504e04f8911d39a0c0305e82c3301 instead of
                        ' 3f2504e0-4f89-11d3-9a0c-0305e82c3301.
                        res.PKEY = Guid.NewGuid.ToString("N")
                        ' REFPKEY ties the new child to this row; it is the value the index lookup
                        ' above matches against this row's PKEY.
                        res.REFPKEY = Me.PKEY
                        table.AddRow(res)
                        Return res
                    End If
                End Get
            End Property
            ''' <summary>
            ''' The stored value is VALUEDB on the child row; every get goes through
            ''' RGKO__SEKTIONBER_Row and so repeats the name lookup and index search, and may create
            ''' the child row on first use.
            ''' </summary>
            Public Property RGKO__SEKTIONBER As String
                Get
                    Return RGKO__SEKTIONBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' With evaluates RGKO__SEKTIONBER_Row once, so the comparison and both
                    ' assignments act on the same child row instead of repeating the lookup, and
                    ' possibly the creation, three times.
                    With RGKO__SEKTIONBER_Row
                        ' Writes happen only when Compare.String reports a difference, so
                        ' assigning a value it judges equal leaves the child row untouched.
                        If Not Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            ' VALUE is overwritten with the same text, so right after a set
                            ' RGKO__SEKTIONBER_DESC returns what RGKO__SEKTIONBER returns until
                            ' VALUE is changed some other way.
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Reads VALUE, not VALUEDB; after the setter above both hold the same text, and any
            ''' difference comes from writes made outside that setter.
            ''' </summary>
            Public ReadOnly Property RGKO__SEKTIONBER_DESC As String
                Get
                    Return RGKO__SEKTIONBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Same get-or-create lookup as RGKO__SEKTIONBER_Row, against the child table named
            ''' "RGKO__UIDBEABER"; reading it may add a row there.
            ''' </summary>
            Public ReadOnly Property RGKO__UIDBEABER_Row As RGKO__UIDBEABERTable.RGKO__UIDBEABERRow
                Get
                    Dim table = DirectCast(MyBase.GetSafeChildTableProperties("RGKO__UIDBEABER"), RGKO__UIDBEABERTable)
                    Dim index = table.IndexContainer.GetIndex(table.REFPKEYColumn)
                    Dim rows = index.Rows(PKEY)
                    If (rows.Count <> 0) Then
                        Return DirectCast(rows(0), RGKO__UIDBEABERTable.RGKO__UIDBEABERRow)
                    Else
                        Dim res = DirectCast(table.NewRow(), RGKO__UIDBEABERTable.RGKO__UIDBEABERRow)
                        res.PKEY = Guid.NewGuid.ToString("N")
                        res.REFPKEY = Me.PKEY
                        table.AddRow(res)
                        Return res
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Reads VALUEDB through RGKO__UIDBEABER_Row, so a get can create the child row just as
            ''' a set can.
            ''' </summary>
            Public Property RGKO__UIDBEABER As String
                Get
                    Return RGKO__UIDBEABER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With RGKO__UIDBEABER_Row
                        If Not Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                            ' Unlike RGKO__SEKTIONBER, a changed value also clears VALUE1 to
                            ' Nothing, so whatever VALUE1 held for the previous value is not kept
                            ' next to the new one.
                            .VALUE1 = Nothing
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE, which the setter above fills with the same text it writes to VALUEDB.
            ''' </summary>
            Public ReadOnly Property RGKO__UIDBEABER_DESC As String
                Get
                    Return RGKO__UIDBEABER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Same get-or-create lookup against the child table named "RGKO__VARFLDIDBER", keyed
            ''' by this row's PKEY.
            ''' </summary>
            Public ReadOnly Property RGKO__VARFLDIDBER_Row As RGKO__VARFLDIDBERTable.RGKO__VARFLDIDBERRow
                Get
                    Dim table = DirectCast(MyBase.GetSafeChildTableProperties("RGKO__VARFLDIDBER"), RGKO__VARFLDIDBERTable)
                    Dim index = table.IndexContainer.GetIndex(table.REFPKEYColumn)
                    Dim rows = index.Rows(PKEY)
                    If (rows.Count <> 0) Then
                        Return DirectCast(rows(0), RGKO__VARFLDIDBERTable.RGKO__VARFLDIDBERRow)
                    Else
                        Dim res = DirectCast(table.NewRow(), RGKO__VARFLDIDBERTable.RGKO__VARFLDIDBERRow)
                        res.PKEY = Guid.NewGuid.ToString("N")
                        res.REFPKEY = Me.PKEY
                        table.AddRow(res)
                        Return res
                    End If
                End Get
            End Property
            Public Property RGKO__VARFLDIDBER As String
                Get
                    Return RGKO__VARFLDIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' Only VALUEDB and VALUE are written on a change; no other field of the child
                    ' row is reset here.
                    With RGKO__VARFLDIDBER_Row
                        If Not Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Reading this may add a child row, because it goes through RGKO__VARFLDIDBER_Row.
            ''' </summary>
            Public ReadOnly Property RGKO__VARFLDIDBER_DESC As String
                Get
                    Return RGKO__VARFLDIDBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Same get-or-create lookup against the child table named "RGKO__ADRSAP"; a new row
            ''' gets a fresh 32-digit key and REFPKEY set to this row's PKEY.
            ''' </summary>
            Public ReadOnly Property RGKO__ADRSAP_Row As RGKO__ADRSAPTable.RGKO__ADRSAPRow
                Get
                    Dim table = DirectCast(MyBase.GetSafeChildTableProperties("RGKO__ADRSAP"), RGKO__ADRSAPTable)
                    Dim index = table.IndexContainer.GetIndex(table.REFPKEYColumn)
                    Dim rows = index.Rows(PKEY)
                    If (rows.Count <> 0) Then
                        Return DirectCast(rows(0), RGKO__ADRSAPTable.RGKO__ADRSAPRow)
                    Else
                        Dim res = DirectCast(table.NewRow(), RGKO__ADRSAPTable.RGKO__ADRSAPRow)
                        res.PKEY = Guid.NewGuid.ToString("N")
                        res.REFPKEY = Me.PKEY
                        table.AddRow(res)
                        Return res
                    End If
                End Get
            End Property
            Public Property RGKO__ADRSAP As String
                Get
                    Return RGKO__ADRSAP_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' The row is fetched once for the comparison and both assignments, and nothing
                    ' is written when Compare.String finds the values equal.
                    With RGKO__ADRSAP_Row
                        If Not Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the same child row that RGKO__ADRSAP reads VALUEDB from.
            ''' </summary>
            Public ReadOnly Property RGKO__ADRSAP_DESC As String
                Get
                    Return RGKO__ADRSAP_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Same get-or-create lookup against the child table named "RGKO__ADRSNR"; if several
            ''' child rows share the REFPKEY, the first one returned by the index is used.
            ''' </summary>
            Public ReadOnly Property RGKO__ADRSNR_Row As RGKO__ADRSNRTable.RGKO__ADRSNRRow
                Get
                    Dim table = DirectCast(MyBase.GetSafeChildTableProperties("RGKO__ADRSNR"), RGKO__ADRSNRTable)
                    Dim index = table.IndexContainer.GetIndex(table.REFPKEYColumn)
                    Dim rows = index.Rows(PKEY)
                    If (rows.Count <> 0) Then
                        Return DirectCast(rows(0), RGKO__ADRSNRTable.RGKO__ADRSNRRow)
                    Else
                        Dim res = DirectCast(table.NewRow(), RGKO__ADRSNRTable.RGKO__ADRSNRRow)
                        res.PKEY = Guid.NewGuid.ToString("N")
                        res.REFPKEY = Me.PKEY
                        table.AddRow(res)
                        Return res
                    End If
                End Get
            End Property
            Public Property RGKO__ADRSNR As String
                Get
                    Return RGKO__ADRSNR_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' On a change, this setter clears both VALUE1 and VALUE2; e.g. setting "A" and
                    ' then "B" leaves VALUEDB and VALUE as "B" with VALUE1 and VALUE2 as Nothing,
                    ' while a later set that Compare.String judges equal changes nothing.
                    With RGKO__ADRSNR_Row
                        If Not Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE; after a set it matches RGKO__ADRSNR, and VALUE1 and VALUE2 are not
            ''' read here.
            ''' </summary>
            Public ReadOnly Property RGKO__ADRSNR_DESC As String
                Get
                    Return RGKO__ADRSNR_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Same get-or-create lookup against the child table named "RGKO__AUFBREGSL".
            ''' </summary>
            Public ReadOnly Property RGKO__AUFBREGSL_Row As RGKO__AUFBREGSLTable.RGKO__AUFBREGSLRow
                Get
                    Dim table = DirectCast(MyBase.GetSafeChildTableProperties("RGKO__AUFBREGSL"), RGKO__AUFBREGSLTable)
                    Dim index = table.IndexContainer.GetIndex(table.REFPKEYColumn)
                    Dim rows = index.Rows(PKEY)
                    If (rows.Count <> 0) Then
                        Return DirectCast(rows(0), RGKO__AUFBREGSLTable.RGKO__AUFBREGSLRow)
                    Else
                        Dim res = DirectCast(table.NewRow(), RGKO__AUFBREGSLTable.RGKO__AUFBREGSLRow)
                        res.PKEY = Guid.NewGuid.ToString("N")
                        res.REFPKEY = Me.PKEY
                        table.AddRow(res)
                        Return res
                    End If
                End Get
            End Property
            Public Property RGKO__AUFBREGSL As String
                Get
                    Return RGKO__AUFBREGSL_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' Writes VALUEDB and VALUE together and leaves every other field of the child
                    ' row as it was.
                    With RGKO__AUFBREGSL_Row
                        If Not Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Reading this may create the child row through RGKO__AUFBREGSL_Row.
            ''' </summary>
            Public ReadOnly Property RGKO__AUFBREGSL_DESC As String
                Get
                    Return RGKO__AUFBREGSL_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Same get-or-create lookup against the child table named "RGKO__BERSL"; callers
            ''' receive the row itself, and reading this property may add a row to that table.
            ''' </summary>
            Public ReadOnly Property RGKO__BERSL_Row As RGKO__BERSLTable.RGKO__BERSLRow
                Get
                    Dim table = DirectCast(MyBase.GetSafeChildTableProperties("RGKO__BERSL"), RGKO__BERSLTable)
                    Dim index = table.IndexContainer.GetIndex(table.REFPKEYColumn)
                    Dim rows = index.Rows(PKEY)
                    If (rows.Count <> 0) Then
                        Return DirectCast(rows(0), RGKO__BERSLTable.RGKO__BERSLRow)
                    Else
                        Dim res = DirectCast(table.NewRow(), RGKO__BERSLTable.RGKO__BERSLRow)
                        res.PKEY = Guid.NewGuid.ToString("N")
                        res.REFPKEY = Me.PKEY
                        table.AddRow(res)
                        ' Returns the newly added row so the caller can set its other fields right
                        ' away.
                        Return res
                    End If
                End Get
            End Property

        End Class

    End Class

End Class
End Namespace
