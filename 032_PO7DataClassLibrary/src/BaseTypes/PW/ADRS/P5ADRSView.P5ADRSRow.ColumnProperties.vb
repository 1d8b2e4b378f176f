Imports ObroFen.Data
Imports ObroFen.Data.ModelExtensions
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.BaseColumns
Imports PO7DataClassLibrary.BaseTypes.BaseViews
Imports PatConstants

Namespace BaseTypes.PW.ADRS

   Partial Public Class P5ADRSView

      Inherits ObroFen.Data.Specialized.ModelView

      Partial Public Class P5ADRSTable
         Inherits ObroFen.Data.Specialized.ModelTable

         '------------------------------------------------------------------------------
         '  AddColumns                                          last change: 06.07.2016
         '  
         '------------------------------------------------------------------------------
         Protected Sub AddColumns()
            ' Columns are registered in exactly this sequence, with PKEY first. Any code that
            ' addresses columns by position depends on it, so a new column belongs at the end
            ' rather than in the middle. The row accessors below follow the same sequence.
            Columns.Add(PKEYColumn)
            ' DATUMÄN1Column is registered second, right after PKEY. It is the same table member
            ' that the DATUMÄN1 accessors pass to [Get] and [Set], so registration and row access
            ' meet on one column object.
            Columns.Add(DATUMÄN1Column)
            Columns.Add(USERÄN1Column)
            ' DATUMÄN2 and USERÄN2 sit 4th and 5th, after the first date/user pair. Each DATUMÄNn
            ' column is registered directly before its USERÄNn partner, and the row properties
            ' keep that alternation.
            Columns.Add(DATUMÄN2Column)
            Columns.Add(USERÄN2Column)
            Columns.Add(DATUMÄN3Column)
            Columns.Add(USERÄN3Column)
            ' DATUMZU and USERZU (8th and 9th) close the leading block of date/user pairs. Every
            ' later column registered here is a data field rather than one of these pairs.
            Columns.Add(DATUMZUColumn)
            Columns.Add(USERZUColumn)
            ' KRZNAME is the 10th column: PKEY, the three DATUMÄN/USERÄN pairs and the
            ' DATUMZU/USERZU pair come before it, which is 1 + 6 + 2 = 9 columns.
            Columns.Add(KRZNAMEColumn)
            Columns.Add(UNIFLDColumn)
            Columns.Add(STATUSColumn)
            ' MWST, 13th, is the first column whose row accessor reads and writes it as Int16, not
            ' as String or DateTime.
            Columns.Add(MWSTColumn)
            Columns.Add(DEBWAEHRSLColumn)
            Columns.Add(EUSTEUERIDColumn)
            Columns.Add(DEBITNRColumn)
            ' ALLGZHLZIEL (17th) and TAXZHLZIEL (18th) are adjacent, and both accessors below type
            ' them as Int64.
            Columns.Add(ALLGZHLZIELColumn)
            Columns.Add(TAXZHLZIELColumn)
            ' DEBWBERECH, 19th, is the first Decimal column. Its partner KREWBERECH is registered
            ' as 28th, nine places further on.
            Columns.Add(DEBWBERECHColumn)
            Columns.Add(MAHNFBRIEFColumn)
            Columns.Add(AUFBREGSLColumn)
            ' LZTMAHNDAT (22nd) and ANZMAHN (23rd) are registered back to back. One is read as
            ' DateTime and the other as Int64.
            Columns.Add(LZTMAHNDATColumn)
            Columns.Add(ANZMAHNColumn)
            Columns.Add(KREDITNRBEIColumn)
            Columns.Add(KREWAEHRSLColumn)
            Columns.Add(KREDITNRColumn)
            Columns.Add(KREZHLZIELColumn)
            Columns.Add(KREWBERECHColumn)
            ' DEBITNRBEI is 29th, five places after KREDITNRBEI (24th). The debtor and creditor
            ' groups are interleaved in this list rather than kept in two blocks.
            Columns.Add(DEBITNRBEIColumn)
            Columns.Add(ADRMEMOColumn)
            ' ORT is registered before PLZ (31st and 32nd). Position-based code that expects the
            ' reverse order would read the wrong field.
            Columns.Add(ORTColumn)
            Columns.Add(PLZColumn)
            Columns.Add(SATZTYPColumn)
            Columns.Add(PERBEZColumn)
            Columns.Add(BANREDEColumn)
            Columns.Add(ANSVORColumn)
            Columns.Add(LIEFADRColumn)
            Columns.Add(POSTADRColumn)
            Columns.Add(STRASSEColumn)
            Columns.Add(POSTFACHColumn)
            Columns.Add(VARIANTEColumn)
            ' DEBITORKZ and KREDITORKZ (42nd and 43rd) are a consecutive Int16 pair in both this
            ' list and the row properties.
            Columns.Add(DEBITORKZColumn)
            Columns.Add(KREDITORKZColumn)
            Columns.Add(KREACColumn)
            Columns.Add(MAHNENTFColumn)
            Columns.Add(ANSICHTP01KURZColumn)
            Columns.Add(ALTERKEYColumn)
            Columns.Add(RGTXINBWSLColumn)
            Columns.Add(ZUWNAMEColumn)
            Columns.Add(DEBWBERECHEINHColumn)
            Columns.Add(KREWBERECHEINHColumn)
            ' UZPRÄFIX is the 52nd column, and its name keeps the umlaut. The Column member, this
            ' registration and the row property all have to be spelled with Ä.
            Columns.Add(UZPRÄFIXColumn)
            ' LENLFDNR opens the run from the 53rd column onward. Each of these is registered in
            ' the same way, with one Columns.Add call per column.
            Columns.Add(LENLFDNRColumn)
            Columns.Add(ARTKENNZANZUAKTEIDBERColumn)
            Columns.Add(KRESKTONRColumn)
            ' AUFBREGSLTAX (56th) is a separate column from AUFBREGSL (21st). Writing one through
            ' its own column object leaves the other untouched.
            Columns.Add(AUFBREGSLTAXColumn)
            Columns.Add(KREWBERECHENTFColumn)
            Columns.Add(KREVSTSLColumn)
            Columns.Add(MASKBEZColumn)
            Columns.Add(TAXZHLZIELRGDTColumn)
            Columns.Add(DEBITORGRColumn)
            Columns.Add(KREVOLGRANZColumn)
            Columns.Add(KREVOLGRBETRColumn)
            Columns.Add(WARNSTGRColumn)
            Columns.Add(BETRGRBERColumn)
            Columns.Add(ANZGRBERColumn)
            Columns.Add(MANDATBERColumn)
            ' STANDDATUM is the 68th column, counted from PKEY as first.
            Columns.Add(STANDDATUMColumn)
            Columns.Add(MANSTBERColumn)
            Columns.Add(ZUWVORNAMEColumn)
            Columns.Add(ZUWBLANDColumn)
            Columns.Add(VOLLMBEABERColumn)
            Columns.Add(P22ADRSBERColumn)
            Columns.Add(P22ANSVORBERColumn)
            ' LZHLGDATUM and LZHLGBETR stay adjacent as the 75th and 76th columns.
            Columns.Add(LZHLGDATUMColumn)
            Columns.Add(LZHLGBETRColumn)
            Columns.Add(CHARSETColumn)
            Columns.Add(ZUSERINNZEITColumn)
            Columns.Add(MAHNMITRGColumn)
            Columns.Add(P23UIDBERColumn)
            Columns.Add(P23BANREDEBERColumn)
            Columns.Add(P23BABREDEBERColumn)
            ' The three DTAEXTRABEGUEN columns (NAME, STRASSE, PLZORT) are registered as one
            ' consecutive run, 83rd to 85th.
            Columns.Add(DTAEXTRABEGUENNAMEColumn)
            Columns.Add(DTAEXTRABEGUENSTRASSEColumn)
            Columns.Add(DTAEXTRABEGUENPLZORTColumn)
            ' VIELZWMULTIIDBER and VIELZWMULTIEL1BER to VIELZWMULTIEL5BER take six consecutive
            ' places, 86th to 91st, with the EL suffixes in ascending numeric order.
            Columns.Add(VIELZWMULTIIDBERColumn)
            Columns.Add(VIELZWMULTIEL1BERColumn)
            Columns.Add(VIELZWMULTIEL2BERColumn)
            Columns.Add(VIELZWMULTIEL3BERColumn)
            Columns.Add(VIELZWMULTIEL4BERColumn)
            Columns.Add(VIELZWMULTIEL5BERColumn)
            Columns.Add(ZUWTITELColumn)
            Columns.Add(NUMERUSColumn)
            Columns.Add(KRESKONTOPZColumn)
            Columns.Add(DTABANKWSLBERColumn)
            ' HOCDGR2BER to HOCDGR5BER are registered in ascending numeric order as the 96th to
            ' 99th columns. HOCDBEZVGRBER follows as the 100th.
            Columns.Add(HOCDGR2BERColumn)
            Columns.Add(HOCDGR3BERColumn)
            Columns.Add(HOCDGR4BERColumn)
            Columns.Add(HOCDGR5BERColumn)
            Columns.Add(HOCDBEZVGRBERColumn)
            Columns.Add(DTAZAHLARTBERColumn)
            Columns.Add(DTAWEISUNGBERColumn)
            Columns.Add(DTAKOSTVERBERColumn)
            ' TAXZHLZIELMAX, 104th, is registered apart from TAXZHLZIEL (18th), so the two are
            ' distinct columns.
            Columns.Add(TAXZHLZIELMAXColumn)
            Columns.Add(SRECFBRIEFColumn)
            Columns.Add(KREWBERGRUNDNBColumn)
            Columns.Add(VSTColumn)
            Columns.Add(ZUSERINNBEZColumn)
            ' DEBKTOBLJAHRESW and KREKTOBLJAHRESW form a debtor/creditor pair as the 109th and
            ' 110th columns.
            Columns.Add(DEBKTOBLJAHRESWColumn)
            Columns.Add(KREKTOBLJAHRESWColumn)
            Columns.Add(P13LANDBERColumn)
            Columns.Add(DTAMNDNRBERColumn)
            ' DTAMNDDTBER is the last of the 113 registrations, PKEY included. A new column added
            ' after it keeps every existing position unchanged.
            Columns.Add(DTAMNDDTBERColumn)
         End Sub

         '------------------------------------------------------------------------------
         '  CreateChildTables                                      last change: 29.07.2016
         '  
         '------------------------------------------------------------------------------
         Protected Overridable Sub CreateChildTables()
            ' Each child table is constructed with this table as its argument. Only the
            ' construction matters here; this method keeps no reference to any child once it
            ' returns.
            Dim lTable As ObroFen.Data.ModelTable
            ' Children are built in the order listed. Since CreateChildTables is Overridable, a
            ' derived table can replace this whole set, and an override that skips
            ' MyBase.CreateChildTables builds none of them.
            lTable = New BV_VGARTGR05BERView.BV_VGARTGR05BERTable(Me)
            ' Each assignment replaces the previous value of lTable, and nothing reads lTable
            ' afterwards. Every class named here must therefore convert to
            ' ObroFen.Data.ModelTable, or the assignment cannot be made.
            lTable = New BV_CMERKIDBERView.BV_CMERKIDBERTable(Me)
            lTable = New BV_KALANDBERView.BV_KALANDBERTable(Me)
            lTable = New BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable(Me)
            lTable = New BV_POSTARTIDBERView.BV_POSTARTIDBERTable(Me)
            lTable = New BV_VARFLDIDBERView.BV_VARFLDIDBERTable(Me)
            lTable = New BV_DTABANKBERView.BV_DTABANKBERTable(Me)
            ' FEGRUTable is reached through FEGRUView like most children here. The outer View
            ' class only qualifies the name; only the nested Table class is constructed.
            lTable = New FEGRUView.FEGRUTable(Me)
            lTable = New MUFUIDBERView.MUFUIDBERTable(Me)
            lTable = New ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable(Me)
            lTable = New AKTIONBERView.AKTIONBERTable(Me)
            lTable = New VERBANDBERView.VERBANDBERTable(Me)
            lTable = New BMERKIDBERView.BMERKIDBERTable(Me)
            ' Constructors run one after another on the calling thread. An exception here ends
            ' CreateChildTables at once and skips every child listed below.
            lTable = New ANMNRIDBERView.ANMNRIDBERTable(Me)
            lTable = New VOLLMIDBERView.VOLLMIDBERTable(Me)
            lTable = New VIELZWIDBERView.VIELZWIDBERTable(Me)
            lTable = New HOCDGRBERView.HOCDGRBERTable(Me)
            lTable = New UIDBEABERView.UIDBEABERTable(Me)
            ' PERSARTTable, and the other unqualified names further down, are resolved through the
            ' enclosing classes and the imported namespaces rather than through a View prefix like
            ' the entries above.
            lTable = New PERSARTTable(Me)
            lTable = New BABREDETable(Me)
            lTable = New KRESEKTIONBERView.KRESEKTIONBERTable(Me)
            lTable = New SEKTIONBERView.SEKTIONBERTable(Me)
            lTable = New GRUPPEIDBERView.GRUPPEIDBERTable(Me)
            ' SPRSLTable and LANDSLTable are constructed consecutively. Like every child here,
            ' each receives this table as its only constructor argument.
            lTable = New SPRSLTable(Me)
            lTable = New LANDSLTable(Me)
            lTable = New GESCHLECHTTable(Me)
            ' BULATable is the 27th and last child built. It is only constructed if all 26 earlier
            ' constructors have returned without throwing.
            lTable = New BULATable(Me)
         End Sub

         '------------------------------------------------------------------------------
         '  CreateView                                          last change: 11.08.2014
         '   
         '------------------------------------------------------------------------------
         Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Both arguments are ignored. Every call yields a new P5ADRSView over this table,
            ' whatever parent relation or parent row is passed in.
            Return New P5ADRSView(Me)
         End Function

         '------------------------------------------------------------------------------
         '  InitRow                                            last change: 21. Sep. 2007
         '  
         '------------------------------------------------------------------------------
         Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Every fresh row gets the shared initialPrimaryKeyValue before it is handed out, so
            ' no row leaves NewRow with an unset key. The key column itself is whatever
            ' PrimaryKeyColumn reports, not a column named here.
            result.Item(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
            ' Returns the same instance it was given, which lets NewRow do construction and key
            ' initialisation in one expression.
            Return result
         End Function

         '------------------------------------------------------------------------------
         '  NewRow                                             last change: 21. Sep. 2007
         '  
         '------------------------------------------------------------------------------
         Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Construction and InitRow always happen together, so any row from NewRow already
            ' carries the initial key. The declared return type is ModelRowBase, and callers cast
            ' to P5ADRSRow to reach the typed properties.
            Return InitRow(New P5ADRSRow(Me))
         End Function

         '------------------------------------------------------------------------------
         '  RowType                                            last change: 21. Sep. 2007
         '  
         '------------------------------------------------------------------------------
         Public Overrides ReadOnly Property RowType() As Type
            Get
               ' Must name the same class that NewRow instantiates. If the two drift apart, code
               ' that checks or creates rows through RowType gets a different class than NewRow
               ' hands out.
               Return GetType(P5ADRSView.P5ADRSTable.P5ADRSRow)
            End Get
         End Property

         '------------------------------------------------------------------------------
         '  TableKind                                          last change: 26.10.2016
         '  
         '------------------------------------------------------------------------------
         Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
               ' Constant: this table always reports Normal, independent of its rows or columns.
               Return enumTableKind.Normal
            End Get
         End Property

         Partial Public Class P5ADRSRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The parameter is typed P5ADRSTable, so a row can only be constructed for this table
            ''' class. Every accessor below relies on that when it casts _container back to
            ''' P5ADRSTable.
            ''' </summary>
            Public Sub New(ByVal table As P5ADRSTable)
               ' The P5ADRSTable argument widens to the parameter type of the ModelRow constructor
               ' unchanged. Nothing in this class assigns _container, so every accessor below
               ' depends on the state the base constructor keeps from this call.
               MyBase.New(table)
            End Sub

            '------------------------------------------------------------------------------
            '  PKEY                                                last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property PKEY() As String
               Get
                  ' _container is cast on every read and write. CType raises InvalidCastException
                  ' if it holds any other type, so a P5ADRSRow is only usable inside a
                  ' P5ADRSTable.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).PKEYColumn)
               End Get
               Set(ByVal Value As String)
                  ' Writing PKEY overwrites the initial key that InitRow placed on a new row.
                  [Set](Of String)(CType(_container, P5ADRSTable).PKEYColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  DATUMÄN1                                            last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property DATUMÄN1() As DateTime
               Get
                  ' Getter and setter use the same type argument, DateTime here. Change both
                  ' together, or reads and writes disagree on the column's type. DateTime is a
                  ' value type, so this property can never return Nothing as a null marker; an
                  ' empty date can only arrive as some DateTime value or as an exception from
                  ' [Get].
                  Return [Get](Of DateTime)(CType(_container, P5ADRSTable).DATUMÄN1Column)
               End Get
               Set(ByVal Value As DateTime)
                  ' The setter passes Value on unchanged. Because DateTime cannot hold Nothing,
                  ' assigning Nothing in VB stores DateTime.MinValue here.
                  [Set](Of DateTime)(CType(_container, P5ADRSTable).DATUMÄN1Column, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  USERÄN1                                             last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property USERÄN1() As String
               Get
                  ' The Ä is part of the identifier. Callers must spell it exactly, because a
                  ' spelling with plain AE names a different member that does not exist here.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).USERÄN1Column)
               End Get
               Set(ByVal Value As String)
                  ' Value is a String reference, so Nothing reaches [Set] exactly as given. This
                  ' property applies no trimming or length check of its own.
                  [Set](Of String)(CType(_container, P5ADRSTable).USERÄN1Column, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  DATUMÄN2                                            last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property DATUMÄN2() As DateTime
               Get
                  ' The returned DateTime is a copy. row.DATUMÄN2.AddDays(1) on its own leaves the
                  ' row unchanged; the result has to be written back with row.DATUMÄN2 =
                  ' row.DATUMÄN2.AddDays(1).
                  Return [Get](Of DateTime)(CType(_container, P5ADRSTable).DATUMÄN2Column)
               End Get
               Set(ByVal Value As DateTime)
                  ' Writes the 4th registered column. The matching USERÄN2 string is a separate
                  ' column, so the user value has to be set separately.
                  [Set](Of DateTime)(CType(_container, P5ADRSTable).DATUMÄN2Column, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  USERÄN2                                             last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property USERÄN2() As String
               Get
                  ' USERÄN2 reads the 5th registered column, directly after its DATUMÄN2 partner.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).USERÄN2Column)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).USERÄN2Column, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  DATUMÄN3                                            last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property DATUMÄN3() As DateTime
               Get
                  ' DATUMÄN3 uses the same DateTime handling as DATUMÄN1 and DATUMÄN2 and reads
                  ' the 6th registered column.
                  Return [Get](Of DateTime)(CType(_container, P5ADRSTable).DATUMÄN3Column)
               End Get
               Set(ByVal Value As DateTime)
                  [Set](Of DateTime)(CType(_container, P5ADRSTable).DATUMÄN3Column, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  USERÄN3                                             last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property USERÄN3() As String
               Get
                  ' USERÄN3 reads the 7th column, the last of the three USERÄN fields.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).USERÄN3Column)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).USERÄN3Column, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  DATUMZU                                             last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property DATUMZU() As DateTime
               Get
                  ' DATUMZU is read as DateTime from the 8th column. Changing it through this
                  ' property leaves the DATUMÄN columns untouched.
                  Return [Get](Of DateTime)(CType(_container, P5ADRSTable).DATUMZUColumn)
               End Get
               Set(ByVal Value As DateTime)
                  [Set](Of DateTime)(CType(_container, P5ADRSTable).DATUMZUColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  USERZU                                              last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property USERZU() As String
               Get
                  ' USERZU, 9th, is the string partner of DATUMZU. The two are written
                  ' independently.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).USERZUColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).USERZUColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  KRZNAME                                             last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property KRZNAME() As String
               Get
                  ' KRZNAME goes through [Get](Of String) unchanged. Any formatting or casing is
                  ' left to the caller or to [Get].
                  Return [Get](Of String)(CType(_container, P5ADRSTable).KRZNAMEColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).KRZNAMEColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  UNIFLD                                              last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property UNIFLD() As String
               Get
                  ' UNIFLD is read as String from the 11th registered column.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).UNIFLDColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).UNIFLDColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  STATUS                                              last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property [STATUS]() As String
               Get
                  ' The square brackets only escape the identifier. Callers still write
                  ' row.STATUS, and the column used is STATUSColumn.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).STATUSColumn)
               End Get
               Set(ByVal Value As String)
                  ' The setter writes the same STATUSColumn that the getter reads, so a value set
                  ' through row.STATUS is the one read back through it.
                  [Set](Of String)(CType(_container, P5ADRSTable).STATUSColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  MWST                                                last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property [MWST]() As Int16
               Get
                  ' Int16 holds -32768 to 32767. A wider value has to be narrowed before it is
                  ' assigned, and that conversion raises OverflowException outside this range,
                  ' e.g. 40000.
                  Return [Get](Of Int16)(CType(_container, P5ADRSTable).MWSTColumn)
               End Get
               Set(ByVal Value As Int16)
                  ' A Short literal such as 16S needs no conversion. CShort(2.5) stores 2 and
                  ' CShort(3.5) stores 4, because VB rounds half-way values to the nearest even
                  ' number.
                  [Set](Of Int16)(CType(_container, P5ADRSTable).MWSTColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  DEBWAEHRSL                                          last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property DEBWAEHRSL() As String
               Get
                  ' DEBWAEHRSL (14th) is handled like KREWAEHRSL (25th): both are plain String
                  ' columns with no conversion in the accessor.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).DEBWAEHRSLColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).DEBWAEHRSLColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  EUSTEUERID                                          last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property EUSTEUERID() As String
               Get
                  ' EUSTEUERID is kept as String, so the value passes through exactly as stored,
                  ' without numeric parsing.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).EUSTEUERIDColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).EUSTEUERIDColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  DEBITNR                                             last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property DEBITNR() As String
               Get
                  ' Because DEBITNR is a String, leading zeros survive: "007" reads back as "007",
                  ' whereas a numeric column would give 7.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).DEBITNRColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).DEBITNRColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  ALLGZHLZIEL                                         last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property ALLGZHLZIEL() As Int64
               Get
                  ' Int64 rather than Integer. Copying this value into an Integer narrows it and
                  ' overflows for anything above 2147483647.
                  Return [Get](Of Int64)(CType(_container, P5ADRSTable).ALLGZHLZIELColumn)
               End Get
               Set(ByVal Value As Int64)
                  ' An Integer widens to Int64 implicitly and without loss. An Integer 30 assigned
                  ' here is stored as 30L.
                  [Set](Of Int64)(CType(_container, P5ADRSTable).ALLGZHLZIELColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  TAXZHLZIEL                                          last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property TAXZHLZIEL() As Int64
               Get
                  ' TAXZHLZIEL follows ALLGZHLZIEL's Int64 handling and reads the 18th registered
                  ' column.
                  Return [Get](Of Int64)(CType(_container, P5ADRSTable).TAXZHLZIELColumn)
               End Get
               Set(ByVal Value As Int64)
                  [Set](Of Int64)(CType(_container, P5ADRSTable).TAXZHLZIELColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  DEBWBERECH                                          last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property DEBWBERECH() As Decimal
               Get
                  ' Decimal keeps base-10 fractions exact. For example, 0.1D + 0.2D is exactly
                  ' 0.3D, while the same sum in Double is not.
                  Return [Get](Of Decimal)(CType(_container, P5ADRSTable).DEBWBERECHColumn)
               End Get
               Set(ByVal Value As Decimal)
                  ' Under Option Strict On, a Double must be converted before it is assigned.
                  ' CDec(0.1) yields 0.1D, which is then stored exactly.
                  [Set](Of Decimal)(CType(_container, P5ADRSTable).DEBWBERECHColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  MAHNFBRIEF                                          last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property MAHNFBRIEF() As String
               Get
                  ' MAHNFBRIEF is read as String from the 20th registered column.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).MAHNFBRIEFColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).MAHNFBRIEFColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  AUFBREGSL                                           last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property AUFBREGSL() As String
               Get
                  ' AUFBREGSL is read from the 21st column, not from the separate AUFBREGSLTAX
                  ' column.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).AUFBREGSLColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).AUFBREGSLColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  LZTMAHNDAT                                          last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property LZTMAHNDAT() As DateTime
               Get
                  ' LZTMAHNDAT is a DateTime value like the DATUMÄN fields. Reading it never
                  ' yields Nothing.
                  Return [Get](Of DateTime)(CType(_container, P5ADRSTable).LZTMAHNDATColumn)
               End Get
               Set(ByVal Value As DateTime)
                  [Set](Of DateTime)(CType(_container, P5ADRSTable).LZTMAHNDATColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  ANZMAHN                                             last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property ANZMAHN() As Int64
               Get
                  ' ANZMAHN is Int64 like the other whole-number fields here. Code that counts up
                  ' must keep the Int64 type to avoid narrowing.
                  Return [Get](Of Int64)(CType(_container, P5ADRSTable).ANZMAHNColumn)
               End Get
               Set(ByVal Value As Int64)
                  ' row.ANZMAHN += 1 reads through [Get], adds one and writes through [Set]. These
                  ' are two separate calls, and nothing here makes them a single step.
                  [Set](Of Int64)(CType(_container, P5ADRSTable).ANZMAHNColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  KREDITNRBEI                                         last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property KREDITNRBEI() As String
               Get
                  ' KREDITNRBEI is a String column (24th) and stays apart from KREDITNR (26th).
                  ' Setting one never changes the other.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).KREDITNRBEIColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).KREDITNRBEIColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  KREWAEHRSL                                          last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property KREWAEHRSL() As String
               Get
                  Return [Get](Of String)(CType(_container, P5ADRSTable).KREWAEHRSLColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).KREWAEHRSLColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  KREDITNR                                            last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property KREDITNR() As String
               Get
                  ' KREDITNR is a String like DEBITNR, so leading zeros are kept as they are.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).KREDITNRColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).KREDITNRColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  KREZHLZIEL                                          last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property KREZHLZIEL() As Int64
               Get
                  ' KREZHLZIEL is read as Int64 from the 27th column, the same type its debtor
                  ' counterparts use.
                  Return [Get](Of Int64)(CType(_container, P5ADRSTable).KREZHLZIELColumn)
               End Get
               Set(ByVal Value As Int64)
                  [Set](Of Int64)(CType(_container, P5ADRSTable).KREZHLZIELColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  KREWBERECH                                          last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property KREWBERECH() As Decimal
               Get
                  ' Same Decimal handling as DEBWBERECH. Keep the two in step if either type
                  ' changes.
                  Return [Get](Of Decimal)(CType(_container, P5ADRSTable).KREWBERECHColumn)
               End Get
               Set(ByVal Value As Decimal)
                  ' The setter stores the Decimal unchanged. No rounding to a fixed number of
                  ' places happens in this property.
                  [Set](Of Decimal)(CType(_container, P5ADRSTable).KREWBERECHColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  DEBITNRBEI                                          last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property DEBITNRBEI() As String
               Get
                  ' DEBITNRBEI reads the 29th column as String, parallel to KREDITNRBEI.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).DEBITNRBEIColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).DEBITNRBEIColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  ADRMEMO                                             last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property ADRMEMO() As String
               Get
                  ' ADRMEMO is read through the same [Get](Of String) path as short fields. This
                  ' accessor sets no limit on the size of the text.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).ADRMEMOColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).ADRMEMOColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  ORT                                                 last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property ORT() As String
               Get
                  ' ORT reads the 31st column, registered before PLZ.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).ORTColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).ORTColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  PLZ                                                 last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property PLZ() As String
               Get
                  ' PLZ is a String, so a value such as "01234" keeps its leading zero; a numeric
                  ' type would give 1234.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).PLZColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).PLZColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  SATZTYP                                             last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property SATZTYP() As String
               Get
                  ' SATZTYP is read as String from the 33rd column. Its value is not checked
                  ' against any list here.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).SATZTYPColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).SATZTYPColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  PERBEZ                                              last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property PERBEZ() As String
               Get
                  ' PERBEZ reads the 34th registered column as String.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).PERBEZColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).PERBEZColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  BANREDE                                             last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property BANREDE() As String
               Get
                  ' BANREDE is read as String from the 35th column.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).BANREDEColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).BANREDEColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  ANSVOR                                              last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property ANSVOR() As String
               Get
                  ' ANSVOR is read as String from the 36th column.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).ANSVORColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).ANSVORColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  LIEFADR                                             last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property LIEFADR() As String
               Get
                  ' LIEFADR (37th) and POSTADR (38th) are separate String columns, each with its
                  ' own accessor pair.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).LIEFADRColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).LIEFADRColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  POSTADR                                             last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property POSTADR() As String
               Get
                  ' POSTADR is read from the 38th column, independent of LIEFADR.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).POSTADRColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).POSTADRColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  STRASSE                                             last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property STRASSE() As String
               Get
                  ' STRASSE (39th) and POSTFACH (40th) are independent String columns. Writing one
                  ' leaves the other as it was.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).STRASSEColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).STRASSEColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  POSTFACH                                            last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property POSTFACH() As String
               Get
                  ' POSTFACH is read as String from the 40th registered column.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).POSTFACHColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).POSTFACHColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  VARIANTE                                            last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property VARIANTE() As String
               Get
                  ' VARIANTE reads the 41st column, the last String column before the Int16 pair
                  ' DEBITORKZ and KREDITORKZ.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).VARIANTEColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).VARIANTEColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  DEBITORKZ                                           last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property DEBITORKZ() As Int16
               Get
                  ' Int16 like MWST, with the same range limit on assignment.
                  Return [Get](Of Int16)(CType(_container, P5ADRSTable).DEBITORKZColumn)
               End Get
               Set(ByVal Value As Int16)
                  ' The setter takes an Int16 directly. The narrowing and its range check have
                  ' already happened on the caller's side.
                  [Set](Of Int16)(CType(_container, P5ADRSTable).DEBITORKZColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  KREDITORKZ                                          last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property KREDITORKZ() As Int16
               Get
                  ' KREDITORKZ is the Int16 counterpart of DEBITORKZ and is registered right after
                  ' it, as the 43rd column.
                  Return [Get](Of Int16)(CType(_container, P5ADRSTable).KREDITORKZColumn)
               End Get
               Set(ByVal Value As Int16)
                  [Set](Of Int16)(CType(_container, P5ADRSTable).KREDITORKZColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  KREAC                                               last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property KREAC() As String
               Get
                  ' KREAC is read as String from the 44th column, between the Int16 fields
                  ' KREDITORKZ and MAHNENTF.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).KREACColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).KREACColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  MAHNENTF                                            last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property MAHNENTF() As Int16
               Get
                  ' MAHNENTF is the 45th column and uses the same Int16 range as MWST.
                  Return [Get](Of Int16)(CType(_container, P5ADRSTable).MAHNENTFColumn)
               End Get
               Set(ByVal Value As Int16)
                  [Set](Of Int16)(CType(_container, P5ADRSTable).MAHNENTFColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  ANSICHTP01KURZ                                      last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property ANSICHTP01KURZ() As Int16
               Get
                  ' ANSICHTP01KURZ reads the 46th column as Int16.
                  Return [Get](Of Int16)(CType(_container, P5ADRSTable).ANSICHTP01KURZColumn)
               End Get
               Set(ByVal Value As Int16)
                  [Set](Of Int16)(CType(_container, P5ADRSTable).ANSICHTP01KURZColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  ALTERKEY                                            last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property ALTERKEY() As String
               Get
                  ' ALTERKEY is a String column separate from the key. InitRow writes only
                  ' PrimaryKeyColumn, so it writes no value here.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).ALTERKEYColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).ALTERKEYColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  RGTXINBWSL                                          last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property RGTXINBWSL() As Int16
               Get
                  ' RGTXINBWSL is read as Int16 from the 48th column, the last Int16 field in this
                  ' class.
                  Return [Get](Of Int16)(CType(_container, P5ADRSTable).RGTXINBWSLColumn)
               End Get
               Set(ByVal Value As Int16)
                  [Set](Of Int16)(CType(_container, P5ADRSTable).RGTXINBWSLColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  ZUWNAME                                             last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property ZUWNAME() As String
               Get
                  ' ZUWNAME is read as String from the 49th registered column.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).ZUWNAMEColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).ZUWNAMEColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  DEBWBERECHEINH                                      last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property DEBWBERECHEINH() As String
               Get
                  ' DEBWBERECHEINH is a String column (50th), separate from the Decimal DEBWBERECH
                  ' (19th). Writing one through its property never changes the other.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).DEBWBERECHEINHColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).DEBWBERECHEINHColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  KREWBERECHEINH                                      last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property KREWBERECHEINH() As String
               Get
                  ' KREWBERECHEINH is a String column (51st), separate from the Decimal KREWBERECH
                  ' (28th).
                  Return [Get](Of String)(CType(_container, P5ADRSTable).KREWBERECHEINHColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(CType(_container, P5ADRSTable).KREWBERECHEINHColumn, Value)
               End Set
            End Property
            '------------------------------------------------------------------------------
            '  UZPRÄFIX                                            last change: 06.07.2016
            '  
            '------------------------------------------------------------------------------
            Public Property UZPRÄFIX() As String
               Get
                  ' The getter reads the same UZPRÄFIXColumn that the setter below writes, the
                  ' 52nd column registered in AddColumns.
                  Return [Get](Of String)(CType(_container, P5ADRSTable).UZPRÄFIXColumn)
               End Get
               Set(ByVal Value As String)
                  ' UZPRÄFIX carries the same Ä rule as USERÄN1: the umlaut is part of the name.
                  [Set](Of String)(CType(_container, P5ADRSTable).UZPRÄFIXColumn, Value)
               End Set
            End Property

         End Class


      End Class

   End Class

End Namespace
