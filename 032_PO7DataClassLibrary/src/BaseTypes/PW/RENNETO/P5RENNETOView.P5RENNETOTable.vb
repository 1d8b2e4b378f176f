' Builds the typed P5RENNETO table nested inside its view class, together with its row type. The
' constructor creates 56 ModelColumn objects and registers them with AddColumns. It then builds 19
' child tables and links each one to this table through a named relation, and it calls InitClass
' last. New rows come from NewRow, which wraps a P5RENNETORow around this table and passes it
' through InitRow to seed the primary key. P5RENNETORow reaches back to the owning table's column
' fields through _container, so rows and table share the same column objects. The constructor's
' order matters, because each step uses the objects created by the step before it.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.PW.RENNETO
Partial Public Class P5RENNETOView
    Inherits ObroFen.Data.Specialized.ModelView


    Partial Public Class P5RENNETOTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The document is passed to the base constructor with the table name "P5RENNETO", which
        ''' becomes this table's name. Everything after that call works on the base-class state it
        ''' sets up, such as Columns.
        ''' </summary>
        Public Sub New(document As P5RENNETODocument)
            ' Every relation name in this constructor is "P5RENNETO_" followed by the child table
            ' name.
            MyBase.New("P5RENNETO", document)

            ' Only PKEY is flagged with IsPKey = True, so it is the single key column here. Every
            ' relation below uses it as the parent side.
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ' Creating a column object only assigns a field. It is not part of Columns until
            ' AddColumns runs. The generic argument fixes the type used by the matching typed row
            ' property, so Date here matches DATUMÄN1 As Date on the row.
            DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1")
            USERÄN1Column = New ModelColumn(Of String)("USERÄN1")
            DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2")
            USERÄN2Column = New ModelColumn(Of String)("USERÄN2")
            DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3")
            USERÄN3Column = New ModelColumn(Of String)("USERÄN3")
            DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU")
            USERZUColumn = New ModelColumn(Of String)("USERZU")
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
            FWSLColumn = New ModelColumn(Of String)("FWSL")
            RGEINGNRColumn = New ModelColumn(Of String)("RGEINGNR")
            RGDATUMColumn = New ModelColumn(Of Date)("RGDATUM")
            ZHLFAELLDTColumn = New ModelColumn(Of Date)("ZHLFAELLDT")
            EWSLColumn = New ModelColumn(Of String)("EWSL")
            ' BRUTTOAUFT, ISMUSTERMASKE, ANSICHTJ03KURZ, USTBETR, the
            ' WBELASTEN/WBELASTET/NICHTWBELASTEN group, ZHLVERANL, STORNO, STORNIERT, ISDEAKTIV,
            ' AUSTEILKOS and AUSTEILVAKTE are all Int16. Changing one of these types also means
            ' changing the typed property that reads it.
            BRUTTOAUFTColumn = New ModelColumn(Of Int16)("BRUTTOAUFT")
            ' KURSNACHEURO and KURSVONEURO are Double, while FAKTORNACHEURO and FAKTORVONEURO
            ' below are Int64. Code that combines them mixes floating-point and integer values.
            KURSNACHEUROColumn = New ModelColumn(Of Double)("KURSNACHEURO")
            KURSVONEUROColumn = New ModelColumn(Of Double)("KURSVONEURO")
            FAKTORNACHEUROColumn = New ModelColumn(Of Int64)("FAKTORNACHEURO")
            FAKTORVONEUROColumn = New ModelColumn(Of Int64)("FAKTORVONEURO")
            ' BEAZT, STUNDENSATZ, KSLBETRAG, the three WBEL amounts and BANKSPESEN are Decimal.
            ' The RT_ sums further down are Double, so comparing them across the two groups
            ' involves a type conversion.
            BEAZTColumn = New ModelColumn(Of Decimal)("BEAZT")
            STUNDENSATZColumn = New ModelColumn(Of Decimal)("STUNDENSATZ")
            KSLBETRAGColumn = New ModelColumn(Of Decimal)("KSLBETRAG")
            ISMUSTERMASKEColumn = New ModelColumn(Of Int16)("ISMUSTERMASKE")
            ANSICHTJ03KURZColumn = New ModelColumn(Of Int16)("ANSICHTJ03KURZ")
            LEISTARTColumn = New ModelColumn(Of String)("LEISTART")
            USTBETRColumn = New ModelColumn(Of Int16)("USTBETR")
            ZHLVERANLDTColumn = New ModelColumn(Of Date)("ZHLVERANLDT")
            ZHLLSTNRColumn = New ModelColumn(Of String)("ZHLLSTNR")
            WBELASTENColumn = New ModelColumn(Of Int16)("WBELASTEN")
            WBELASTETColumn = New ModelColumn(Of Int16)("WBELASTET")
            NICHTWBELASTENColumn = New ModelColumn(Of Int16)("NICHTWBELASTEN")
            WBELASTENDTColumn = New ModelColumn(Of Date)("WBELASTENDT")
            WBELASTETDTColumn = New ModelColumn(Of Date)("WBELASTETDT")
            WBELNETTOColumn = New ModelColumn(Of Decimal)("WBELNETTO")
            WBELMWSTColumn = New ModelColumn(Of Decimal)("WBELMWST")
            WBELBRUTTOColumn = New ModelColumn(Of Decimal)("WBELBRUTTO")
            RGAUSGNRColumn = New ModelColumn(Of String)("RGAUSGNR")
            BEMERKUNGColumn = New ModelColumn(Of String)("BEMERKUNG")
            ZHLVERANLColumn = New ModelColumn(Of Int16)("ZHLVERANL")
            TAXKYColumn = New ModelColumn(Of String)("TAXKY")
            STORNOColumn = New ModelColumn(Of Int16)("STORNO")
            STORNIERTColumn = New ModelColumn(Of Int16)("STORNIERT")
            STOBEZPKEYColumn = New ModelColumn(Of String)("STOBEZPKEY")
            BANKSPESENColumn = New ModelColumn(Of Decimal)("BANKSPESEN")
            ISDEAKTIVColumn = New ModelColumn(Of Int16)("ISDEAKTIV")
            STATUSColumn = New ModelColumn(Of String)("STATUS")
            AUSTEILKOSColumn = New ModelColumn(Of Int16)("AUSTEILKOS")
            ' RGDATUMVORG is declared as a String column, not a Date, so its value is stored and
            ' compared as text.
            RGDATUMVORGColumn = New ModelColumn(Of String)("RGDATUMVORG")
            VAKTEColumn = New ModelColumn(Of String)("VAKTE")
            AUSTEILVAKTEColumn = New ModelColumn(Of Int16)("AUSTEILVAKTE")
            RT_ABRCDARTColumn = New ModelColumn(Of String)("RT_ABRCDART")
            ' RT_EWNETTOSUM, RT_EWUSTSUM, RT_EWBRUTTOSUM and RT_BEAGS are Double columns, unlike
            ' the Decimal amount columns above.
            RT_EWNETTOSUMColumn = New ModelColumn(Of Double)("RT_EWNETTOSUM")
            RT_EWUSTSUMColumn = New ModelColumn(Of Double)("RT_EWUSTSUM")
            RT_EWBRUTTOSUMColumn = New ModelColumn(Of Double)("RT_EWBRUTTOSUM")
            RT_BEAGSColumn = New ModelColumn(Of Double)("RT_BEAGS")

            ' This must follow the column assignments above, because AddColumns passes each field
            ' to Columns.Add. Called earlier, it would add Nothing instead of a column. It must
            ' also come before the relations, which look up "PKEY" by name through Columns.Column.
            AddColumns()
            ' Child tables must exist before the CreateRelation calls that follow, because each
            ' relation finds its child column by table name through Column(tableName, columnName).
            ' Every relation pairs this table's PKEY with the child's REFPKEY, except
            ' P5RENNETO_RT_AKTE, which pairs it with the child's PKEY column.
            CreateChildTables()

            'RT_AKTE
            CreateRelation("P5RENNETO_RT_AKTE", Columns.Column("PKEY"), Column("RT_AKTE", "PKEY"), True)

            'BV_AUFT
            CreateRelation("P5RENNETO_BV_AUFT", Columns.Column("PKEY"), Column("BV_AUFT", "REFPKEY"), True)

            'BV_BETRAEGE
            CreateRelation("P5RENNETO_BV_BETRAEGE", Columns.Column("PKEY"), Column("BV_BETRAEGE", "REFPKEY"), True)

            'FEGRU
            CreateRelation("P5RENNETO_FEGRU", Columns.Column("PKEY"), Column("FEGRU", "REFPKEY"), True)

            'VIELZWIDBER
            CreateRelation("P5RENNETO_VIELZWIDBER", Columns.Column("PKEY"), Column("VIELZWIDBER", "REFPKEY"), True)

            'BUTYP
            CreateRelation("P5RENNETO_BUTYP", Columns.Column("PKEY"), Column("BUTYP", "REFPKEY"), True)

            'GEBONR
            CreateRelation("P5RENNETO_GEBONR", Columns.Column("PKEY"), Column("GEBONR", "REFPKEY"), True)

            'ABRCD
            CreateRelation("P5RENNETO_ABRCD", Columns.Column("PKEY"), Column("ABRCD", "REFPKEY"), True)

            'BEAID
            CreateRelation("P5RENNETO_BEAID", Columns.Column("PKEY"), Column("BEAID", "REFPKEY"), True)

            'BEZDATSEG
            CreateRelation("P5RENNETO_BEZDATSEG", Columns.Column("PKEY"), Column("BEZDATSEG", "REFPKEY"), True)

            'KOSTENSTELLE
            CreateRelation("P5RENNETO_KOSTENSTELLE", Columns.Column("PKEY"), Column("KOSTENSTELLE", "REFPKEY"), True)

            'UZ
            CreateRelation("P5RENNETO_UZ", Columns.Column("PKEY"), Column("UZ", "REFPKEY"), True)

            'ADRS
            CreateRelation("P5RENNETO_ADRS", Columns.Column("PKEY"), Column("ADRS", "REFPKEY"), True)

            'FOERDERAKTE
            CreateRelation("P5RENNETO_FOERDERAKTE", Columns.Column("PKEY"), Column("FOERDERAKTE", "REFPKEY"), True)

            'ZHLART
            CreateRelation("P5RENNETO_ZHLART", Columns.Column("PKEY"), Column("ZHLART", "REFPKEY"), True)

            'ZHLVERANLUID
            CreateRelation("P5RENNETO_ZHLVERANLUID", Columns.Column("PKEY"), Column("ZHLVERANLUID", "REFPKEY"), True)

            'WBELASTETUID
            CreateRelation("P5RENNETO_WBELASTETUID", Columns.Column("PKEY"), Column("WBELASTETUID", "REFPKEY"), True)

            'WBELASTENUID
            CreateRelation("P5RENNETO_WBELASTENUID", Columns.Column("PKEY"), Column("WBELASTENUID", "REFPKEY"), True)

            'WBELSTSL
            CreateRelation("P5RENNETO_WBELSTSL", Columns.Column("PKEY"), Column("WBELSTSL", "REFPKEY"), True)

            ' Runs only after all columns, child tables and relations exist, so anything InitClass
            ' does can rely on all of them being in place.
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds a fresh P5RENNETOTable through its parameterless constructor and copies over
        ''' Expressions and ExtendedProperties. This method copies nothing else, so any other
        ''' content of the clone comes from that constructor.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The instance is typed as the base ModelTable so that the ExtendedProperties copy
            ' below has to reach it through a cast.
            Dim result As ObroFen.Data.ModelTable = New P5RENNETOTable()

            'CopyExpressions
            Expressions.CopyTo(result.Expressions)

            'CopyExtendedProperties
            ExtendedProperties.CopyTo(CType(result, ModelRowContainer).ExtendedProperties)

            ' The clone is returned as the base ModelTable type, so callers that need the typed
            ' table must cast it back to P5RENNETOTable.
            Return result
        End Function

        ''' <summary>
        ''' Registers the column fields in a fixed order, which becomes the order of Columns. The
        ''' column list has one field per line, from PKEY through RT_BEAGS, matching the creation
        ''' order in the constructor. Adding a new column means creating its field in the
        ''' constructor and adding it here, or it will not be part of Columns.
        ''' </summary>
        Protected Sub AddColumns()
            ' PKEY is added first, so it is the first entry of Columns. Columns.Column("PKEY") in
            ' the relation calls finds it by name, not by position.
            Columns.Add(PKEYColumn)
            Columns.Add(DATUMÄN1Column)
            Columns.Add(USERÄN1Column)
            Columns.Add(DATUMÄN2Column)
            Columns.Add(USERÄN2Column)
            Columns.Add(DATUMÄN3Column)
            Columns.Add(USERÄN3Column)
            Columns.Add(DATUMZUColumn)
            Columns.Add(USERZUColumn)
            Columns.Add(BEZEICHNUNGColumn)
            Columns.Add(FWSLColumn)
            Columns.Add(RGEINGNRColumn)
            Columns.Add(RGDATUMColumn)
            Columns.Add(ZHLFAELLDTColumn)
            Columns.Add(EWSLColumn)
            Columns.Add(BRUTTOAUFTColumn)
            Columns.Add(KURSNACHEUROColumn)
            Columns.Add(KURSVONEUROColumn)
            Columns.Add(FAKTORNACHEUROColumn)
            Columns.Add(FAKTORVONEUROColumn)
            Columns.Add(BEAZTColumn)
            Columns.Add(STUNDENSATZColumn)
            Columns.Add(KSLBETRAGColumn)
            Columns.Add(ISMUSTERMASKEColumn)
            Columns.Add(ANSICHTJ03KURZColumn)
            Columns.Add(LEISTARTColumn)
            Columns.Add(USTBETRColumn)
            Columns.Add(ZHLVERANLDTColumn)
            Columns.Add(ZHLLSTNRColumn)
            Columns.Add(WBELASTENColumn)
            Columns.Add(WBELASTETColumn)
            Columns.Add(NICHTWBELASTENColumn)
            Columns.Add(WBELASTENDTColumn)
            Columns.Add(WBELASTETDTColumn)
            Columns.Add(WBELNETTOColumn)
            Columns.Add(WBELMWSTColumn)
            Columns.Add(WBELBRUTTOColumn)
            Columns.Add(RGAUSGNRColumn)
            Columns.Add(BEMERKUNGColumn)
            Columns.Add(ZHLVERANLColumn)
            Columns.Add(TAXKYColumn)
            Columns.Add(STORNOColumn)
            Columns.Add(STORNIERTColumn)
            Columns.Add(STOBEZPKEYColumn)
            Columns.Add(BANKSPESENColumn)
            Columns.Add(ISDEAKTIVColumn)
            Columns.Add(STATUSColumn)
            Columns.Add(AUSTEILKOSColumn)
            Columns.Add(RGDATUMVORGColumn)
            Columns.Add(VAKTEColumn)
            Columns.Add(AUSTEILVAKTEColumn)
            Columns.Add(RT_ABRCDARTColumn)
            Columns.Add(RT_EWNETTOSUMColumn)
            Columns.Add(RT_EWUSTSUMColumn)
            Columns.Add(RT_EWBRUTTOSUMColumn)
            ' RT_BEAGS is the 56th and last column added. There is one Columns.Add call for each
            ' field created in the constructor.
            Columns.Add(RT_BEAGSColumn)
        End Sub

        ''' <summary>
        ''' Each child table constructor receives Me, and the local variables are never read
        ''' afterwards. The relations built later reach these tables only by name through Column, so
        ''' they depend on these constructors making each table reachable from this one. The method
        ''' is Overridable and is called from the constructor. An override therefore runs before a
        ''' subclass's own constructor body, and it must still create tables named RT_AKTE through
        ''' WBELSTSL, because the relation calls in the constructor look up those names.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            'RT_AKTE
            Dim rT_AKTETable = New RT_AKTETable(Me)

            'BV_AUFT
            Dim bV_AUFTTable = New BV_AUFTView.BV_AUFTTable(Me)

            'BV_BETRAEGE
            Dim bV_BETRAEGETable = New BV_BETRAEGEView.BV_BETRAEGETable(Me)

            'FEGRU
            Dim fEGRUTable = New FEGRUView.FEGRUTable(Me)

            'VIELZWIDBER
            Dim vIELZWIDBERTable = New VIELZWIDBERView.VIELZWIDBERTable(Me)

            'BUTYP
            Dim bUTYPTable = New BUTYPTable(Me)

            'GEBONR
            Dim gEBONRTable = New GEBONRTable(Me)

            'ABRCD
            Dim aBRCDTable = New ABRCDTable(Me)

            'BEAID
            Dim bEAIDTable = New BEAIDTable(Me)

            'BEZDATSEG
            Dim bEZDATSEGTable = New BEZDATSEGTable(Me)

            'KOSTENSTELLE
            Dim kOSTENSTELLETable = New KOSTENSTELLETable(Me)

            'UZ
            Dim uZTable = New UZTable(Me)

            'ADRS
            Dim aDRSTable = New ADRSTable(Me)

            'FOERDERAKTE
            Dim fOERDERAKTETable = New FOERDERAKTETable(Me)

            'ZHLART
            Dim zHLARTTable = New ZHLARTTable(Me)

            'ZHLVERANLUID
            Dim zHLVERANLUIDTable = New ZHLVERANLUIDTable(Me)

            'WBELASTETUID
            Dim wBELASTETUIDTable = New WBELASTETUIDTable(Me)

            'WBELASTENUID
            Dim wBELASTENUIDTable = New WBELASTENUIDTable(Me)

            'WBELSTSL
            Dim wBELSTSLTable = New WBELSTSLTable(Me)

        End Sub

        ''' <summary>
        ''' Both parameters are ignored. Every call returns a new P5RENNETOView built on this table,
        ''' whatever the parent relation or row.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Return New P5RENNETOView(Me)
        End Function

        ''' <summary>
        ''' Hook used by NewRow. It writes initialPrimaryKeyValue into the primary key column of the
        ''' row it receives and returns that same row object, not a copy.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Every row that passes through here gets the same starting key value. A caller that
            ' needs distinct keys has to assign PKEY afterwards.
            result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' Every new row passes through InitRow, and the concrete type is P5RENNETORow, so callers may
        ''' cast the result to P5RENNETORow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            ' The row is created against this table and then seeded by InitRow. A caller that
            ' builds a P5RENNETORow directly, without NewRow, skips that seeding.
            Return InitRow(New P5RENNETORow(Me))
        End Function

        ''' <summary>
        ''' Reports the concrete row class. This matches the type NewRow creates, so code that
        ''' builds or checks rows from this property gets P5RENNETORow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(P5RENNETORow)
            End Get
        End Property

        ''' <summary>
        ''' This table always reports enumTableKind.THash. No instance state changes the result.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.THash
            End Get
        End Property

        Partial Public Class P5RENNETORow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The table passed here becomes the row's container. The typed properties below cast
            ''' _container back to P5RENNETOTable to find their column objects.
            ''' </summary>
            Public Sub New(table As P5RENNETOTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Each typed property reads and writes through the matching column of the owning
            ''' table. The CType fails with InvalidCastException if the row's container is not a
            ''' P5RENNETOTable.
            ''' </summary>
            Public Property PKEY As String
                Get
                    ' The cast runs on every access, so reads depend on _container still referring
                    ' to a P5RENNETOTable.
                    Return [Get](CType(_container, P5RENNETOTable).PKEYColumn)
                End Get
                Set(value As String)
                    ' The write goes through the base [Set] with the table's PKEY column. It
                    ' reaches the same column that InitRow seeded through PrimaryKeyColumn when
                    ' that column is PKEY, the only one flagged IsPKey.
                    [Set](CType(_container, P5RENNETOTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' A Date property over a ModelColumn(Of Date). The same read-through-container pattern
            ''' applies to DATUMÄN2, DATUMÄN3, DATUMZU, RGDATUM and ZHLFAELLDT below.
            ''' </summary>
            Public Property DATUMÄN1 As Date
                Get
                    Return [Get](CType(_container, P5RENNETOTable).DATUMÄN1Column)
                End Get
                Set(value As Date)
                    [Set](CType(_container, P5RENNETOTable).DATUMÄN1Column, value)
                End Set
            End Property

            ''' <summary>
            ''' A String property over a ModelColumn(Of String). The USERÄN and USERZU properties
            ''' follow the same pattern with their own columns.
            ''' </summary>
            Public Property USERÄN1 As String
                Get
                    Return [Get](CType(_container, P5RENNETOTable).USERÄN1Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, P5RENNETOTable).USERÄN1Column, value)
                End Set
            End Property

            Public Property DATUMÄN2 As Date
                Get
                    Return [Get](CType(_container, P5RENNETOTable).DATUMÄN2Column)
                End Get
                Set(value As Date)
                    [Set](CType(_container, P5RENNETOTable).DATUMÄN2Column, value)
                End Set
            End Property

            Public Property USERÄN2 As String
                Get
                    Return [Get](CType(_container, P5RENNETOTable).USERÄN2Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, P5RENNETOTable).USERÄN2Column, value)
                End Set
            End Property

            Public Property DATUMÄN3 As Date
                Get
                    Return [Get](CType(_container, P5RENNETOTable).DATUMÄN3Column)
                End Get
                Set(value As Date)
                    [Set](CType(_container, P5RENNETOTable).DATUMÄN3Column, value)
                End Set
            End Property

            Public Property USERÄN3 As String
                Get
                    Return [Get](CType(_container, P5RENNETOTable).USERÄN3Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, P5RENNETOTable).USERÄN3Column, value)
                End Set
            End Property

            Public Property DATUMZU As Date
                Get
                    Return [Get](CType(_container, P5RENNETOTable).DATUMZUColumn)
                End Get
                Set(value As Date)
                    [Set](CType(_container, P5RENNETOTable).DATUMZUColumn, value)
                End Set
            End Property

            Public Property USERZU As String
                Get
                    Return [Get](CType(_container, P5RENNETOTable).USERZUColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, P5RENNETOTable).USERZUColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the BEZEICHNUNG column of the owning table through the same cast of
            ''' _container.
            ''' </summary>
            Public Property BEZEICHNUNG As String
                Get
                    Return [Get](CType(_container, P5RENNETOTable).BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, P5RENNETOTable).BEZEICHNUNGColumn, value)
                End Set
            End Property

            Public Property FWSL As String
                Get
                    Return [Get](CType(_container, P5RENNETOTable).FWSLColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, P5RENNETOTable).FWSLColumn, value)
                End Set
            End Property

            Public Property RGEINGNR As String
                Get
                    Return [Get](CType(_container, P5RENNETOTable).RGEINGNRColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, P5RENNETOTable).RGEINGNRColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' RGDATUM is a Date here. The table's separate RGDATUMVORG column is a String and is
            ''' not read through this property.
            ''' </summary>
            Public Property RGDATUM As Date
                Get
                    Return [Get](CType(_container, P5RENNETOTable).RGDATUMColumn)
                End Get
                Set(value As Date)
                    [Set](CType(_container, P5RENNETOTable).RGDATUMColumn, value)
                End Set
            End Property

            Public Property ZHLFAELLDT As Date
                Get
                    Return [Get](CType(_container, P5RENNETOTable).ZHLFAELLDTColumn)
                End Get
                Set(value As Date)
                    [Set](CType(_container, P5RENNETOTable).ZHLFAELLDTColumn, value)
                End Set
            End Property

            Public Property EWSL As String
                Get
                    Return [Get](CType(_container, P5RENNETOTable).EWSLColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, P5RENNETOTable).EWSLColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Int16 on both the property and the column, so a value written here must fit in the
            ''' range −32768 to 32767.
            ''' </summary>
            Public Property BRUTTOAUFT As Int16
                Get
                    Return [Get](CType(_container, P5RENNETOTable).BRUTTOAUFTColumn)
                End Get
                Set(value As Int16)
                    [Set](CType(_container, P5RENNETOTable).BRUTTOAUFTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' KURSNACHEURO and KURSVONEURO are Double properties that pass values straight through
            ''' to their Double columns.
            ''' </summary>
            Public Property KURSNACHEURO As Double
                Get
                    Return [Get](CType(_container, P5RENNETOTable).KURSNACHEUROColumn)
                End Get
                Set(value As Double)
                    [Set](CType(_container, P5RENNETOTable).KURSNACHEUROColumn, value)
                End Set
            End Property

            Public Property KURSVONEURO As Double
                Get
                    Return [Get](CType(_container, P5RENNETOTable).KURSVONEUROColumn)
                End Get
                Set(value As Double)
                    [Set](CType(_container, P5RENNETOTable).KURSVONEUROColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' FAKTORNACHEURO and FAKTORVONEURO are Int64, matching their columns, so whole numbers
            ''' up to the Int64 range pass through unchanged.
            ''' </summary>
            Public Property FAKTORNACHEURO As Int64
                Get
                    Return [Get](CType(_container, P5RENNETOTable).FAKTORNACHEUROColumn)
                End Get
                Set(value As Int64)
                    [Set](CType(_container, P5RENNETOTable).FAKTORNACHEUROColumn, value)
                End Set
            End Property

            Public Property FAKTORVONEURO As Int64
                Get
                    Return [Get](CType(_container, P5RENNETOTable).FAKTORVONEUROColumn)
                End Get
                Set(value As Int64)
                    [Set](CType(_container, P5RENNETOTable).FAKTORVONEUROColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' BEAZT, STUNDENSATZ and KSLBETRAG are Decimal properties backed by Decimal columns,
            ''' so values keep their decimal precision between row and column.
            ''' </summary>
            Public Property BEAZT As Decimal
                Get
                    Return [Get](CType(_container, P5RENNETOTable).BEAZTColumn)
                End Get
                Set(value As Decimal)
                    [Set](CType(_container, P5RENNETOTable).BEAZTColumn, value)
                End Set
            End Property

            Public Property STUNDENSATZ As Decimal
                Get
                    Return [Get](CType(_container, P5RENNETOTable).STUNDENSATZColumn)
                End Get
                Set(value As Decimal)
                    [Set](CType(_container, P5RENNETOTable).STUNDENSATZColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Last typed property in this row class. It follows the same cast-then-[Get]/[Set]
            ''' pattern as the others, through the table's KSLBETRAG column.
            ''' </summary>
            Public Property KSLBETRAG As Decimal
                Get
                    Return [Get](CType(_container, P5RENNETOTable).KSLBETRAGColumn)
                End Get
                Set(value As Decimal)
                    [Set](CType(_container, P5RENNETOTable).KSLBETRAGColumn, value)
                End Set
            End Property

        End Class 'P5RENNETORow
    End Class
End Class
End Namespace
