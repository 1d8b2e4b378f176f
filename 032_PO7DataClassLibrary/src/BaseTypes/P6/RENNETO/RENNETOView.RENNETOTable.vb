' Defines the in-memory table model for RENNETO records: a table class that declares typed columns
' with default values and wires up 25 child tables, plus a row class whose properties give typed
' access to those columns. The table constructor sets everything up in a fixed order: it builds
' the column objects, AddColumns registers them, CreateChildTables attaches each child table to
' this table, CreateRelation links PKEY to every child's REFPKEY column, and InitClass runs last.
' New rows come from NewRow, which builds a RENNETORow and lets InitRow write the initial primary
' key value. Each RENNETORow property reaches its column through the row's container table, so all
' rows of one table share the same column objects.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.P6.LIT
Imports PO7DataClassLibrary.BaseTypes.P6.[FOR].BCDICTLZ
Imports PO7DataClassLibrary.BaseTypes.P6.[FOR].BCDICTLQ

Namespace BaseTypes.P6.RENNETO
Partial Public Class RENNETOView
    Inherits ObroFen.Data.Specialized.ModelView
    Partial Public Class RENNETOTable
        Inherits ObroFen.Data.Specialized.ModelTable
        Public Sub New(ByVal document As RENNETODocument)
            ' The name "RENNETO" passed to the base is the same prefix used in every relation name
            ' further down, so renaming the table means changing both places.
            MyBase.New("RENNETO", document)

            ' PKEY is the only column created with IsPKey set. Its String default of Nothing is
            ' not what fresh rows end up with, because NewRow sends each row through InitRow,
            ' which writes initialPrimaryKeyValue into PrimaryKeyColumn.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ' Date columns default to Date.MinValue because Date is a value type. In VB, assigning
            ' Nothing to a Date also yields Date.MinValue, so by value alone a default date and an
            ' explicit Nothing look the same.
            DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Date.MinValue)
            ' String columns use Nothing as default rather than an empty string, and the two are
            ' different values for any Is Nothing check.
            USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
            DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Date.MinValue)
            USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
            DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Date.MinValue)
            USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
            DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Date.MinValue)
            USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            BEZDATSEGColumn = New ModelColumn(Of String)("BEZDATSEG", Nothing)
            RGEINGNRColumn = New ModelColumn(Of String)("RGEINGNR", Nothing)
            RGDATUMColumn = New ModelColumn(Of Date)("RGDATUM", Date.MinValue)
            ZHLFAELLDTColumn = New ModelColumn(Of Date)("ZHLFAELLDT", Date.MinValue)
            ' Integer columns such as this one default to 0, so the default and a deliberately
            ' stored 0 cannot be told apart from the value alone.
            BRUTTOAUFTColumn = New ModelColumn(Of Integer)("BRUTTOAUFT", 0)
            ' The four KURS and FAKTOR columns are Double, which is binary floating point: 0.1 +
            ' 0.2 gives 0.30000000000000004. In VB, an expression that mixes one of them with a
            ' Decimal column yields a Double.
            KURSNACHEUROColumn = New ModelColumn(Of Double)("KURSNACHEURO", 0.0)
            KURSVONEUROColumn = New ModelColumn(Of Double)("KURSVONEURO", 0.0)
            FAKTORNACHEUROColumn = New ModelColumn(Of Double)("FAKTORNACHEURO", 0.0)
            FAKTORVONEUROColumn = New ModelColumn(Of Double)("FAKTORVONEURO", 0.0)
            ' The Decimal columns, starting here, default to 0D. Decimal keeps base-10 digits
            ' exactly, so 0.1D + 0.2D is exactly 0.3D.
            BEAZTColumn = New ModelColumn(Of Decimal)("BEAZT", 0D)
            STUNDENSATZColumn = New ModelColumn(Of Decimal)("STUNDENSATZ", 0D)
            KSLBETRAGColumn = New ModelColumn(Of Decimal)("KSLBETRAG", 0D)
            ISMUSTERMASKEColumn = New ModelColumn(Of Integer)("ISMUSTERMASKE", 0)
            ANSICHTJ03KURZColumn = New ModelColumn(Of Integer)("ANSICHTJ03KURZ", 0)
            LEISTARTColumn = New ModelColumn(Of String)("LEISTART", Nothing)
            USTBETRColumn = New ModelColumn(Of Integer)("USTBETR", 0)
            ' ZHLVERANLDT (Date) and ZHLVERANL (Integer, further down) are separate columns with
            ' their own defaults, and nothing in this class keeps them in step.
            ZHLVERANLDTColumn = New ModelColumn(Of Date)("ZHLVERANLDT", Date.MinValue)
            WBELASTENColumn = New ModelColumn(Of Integer)("WBELASTEN", 0)
            WBELASTETColumn = New ModelColumn(Of Integer)("WBELASTET", 0)
            NICHTWBELASTENColumn = New ModelColumn(Of Integer)("NICHTWBELASTEN", 0)
            WBELASTENDTColumn = New ModelColumn(Of Date)("WBELASTENDT", Date.MinValue)
            WBELASTETDTColumn = New ModelColumn(Of Date)("WBELASTETDT", Date.MinValue)
            ' WBELNETTO, WBELMWST and WBELBRUTTO are three separately stored Decimal columns.
            ' Nothing in this class computes one of them from the others, so keeping them
            ' consistent is up to whoever sets them.
            WBELNETTOColumn = New ModelColumn(Of Decimal)("WBELNETTO", 0D)
            WBELMWSTColumn = New ModelColumn(Of Decimal)("WBELMWST", 0D)
            WBELBRUTTOColumn = New ModelColumn(Of Decimal)("WBELBRUTTO", 0D)
            BEMERKUNGColumn = New ModelColumn(Of String)("BEMERKUNG", Nothing)
            ZHLVERANLColumn = New ModelColumn(Of Integer)("ZHLVERANL", 0)
            TAXKYColumn = New ModelColumn(Of String)("TAXKY", Nothing)
            ' STORNO and STORNIERT are independent Integer columns, both defaulting to 0. Setting
            ' one does not touch the other anywhere in this class.
            STORNOColumn = New ModelColumn(Of Integer)("STORNO", 0)
            STORNIERTColumn = New ModelColumn(Of Integer)("STORNIERT", 0)
            ' STOBEZPKEY is a String like PKEY, but it carries no IsPKey flag and takes part in
            ' none of the relations built below.
            STOBEZPKEYColumn = New ModelColumn(Of String)("STOBEZPKEY", Nothing)
            BANKSPESENColumn = New ModelColumn(Of Decimal)("BANKSPESEN", 0D)
            ISDEAKTIVColumn = New ModelColumn(Of Integer)("ISDEAKTIV", 0)
            AUSTEILKOSColumn = New ModelColumn(Of Integer)("AUSTEILKOS", 0)
            ' RGDATUMVORG is a String column even though RGDATUM above is a Date, so comparing or
            ' sorting the two together needs an explicit conversion.
            RGDATUMVORGColumn = New ModelColumn(Of String)("RGDATUMVORG", Nothing)
            AUSTEILVAKTEColumn = New ModelColumn(Of Integer)("AUSTEILVAKTE", 0)

            ' AddColumns reads the column fields assigned above, so it has to follow them. Called
            ' any earlier, it would pass Nothing references to Columns.Add.
            AddColumns()

            'create child tables
            CreateChildTables()

            'create relations
            CreateRelation("RENNETO_BV_AUFT", Columns.Column("PKEY"), Column("BV_AUFT", "REFPKEY"), True)
            ' Each relation joins this table's PKEY to the REFPKEY column of the child table with
            ' the same name, and its name is "RENNETO_" plus that child name. A new relation needs a
            ' matching table in CreateChildTables. Otherwise Column(childName, "REFPKEY") has no
            ' table to resolve against.
            CreateRelation("RENNETO_BV_BETRAEGE", Columns.Column("PKEY"), Column("BV_BETRAEGE", "REFPKEY"), True)
            CreateRelation("RENNETO_FEGRU", Columns.Column("PKEY"), Column("FEGRU", "REFPKEY"), True)
            CreateRelation("RENNETO_VIELZWIDBER", Columns.Column("PKEY"), Column("VIELZWIDBER", "REFPKEY"), True)
            CreateRelation("RENNETO_ABRCD", Columns.Column("PKEY"), Column("ABRCD", "REFPKEY"), True)
            CreateRelation("RENNETO_ADRS", Columns.Column("PKEY"), Column("ADRS", "REFPKEY"), True)
            CreateRelation("RENNETO_BEAID", Columns.Column("PKEY"), Column("BEAID", "REFPKEY"), True)
            CreateRelation("RENNETO_BUTYP", Columns.Column("PKEY"), Column("BUTYP", "REFPKEY"), True)
            CreateRelation("RENNETO_EWSL", Columns.Column("PKEY"), Column("EWSL", "REFPKEY"), True)
            CreateRelation("RENNETO_FOERDERAKTE", Columns.Column("PKEY"), Column("FOERDERAKTE", "REFPKEY"), True)
            CreateRelation("RENNETO_FWSL", Columns.Column("PKEY"), Column("FWSL", "REFPKEY"), True)
            CreateRelation("RENNETO_GEBONR", Columns.Column("PKEY"), Column("GEBONR", "REFPKEY"), True)
            CreateRelation("RENNETO_KOSTENSTELLE", Columns.Column("PKEY"), Column("KOSTENSTELLE", "REFPKEY"), True)
            CreateRelation("RENNETO_RGAUSGNR", Columns.Column("PKEY"), Column("RGAUSGNR", "REFPKEY"), True)
            CreateRelation("RENNETO_STATUS", Columns.Column("PKEY"), Column("STATUS", "REFPKEY"), True)
            CreateRelation("RENNETO_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
            CreateRelation("RENNETO_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
            CreateRelation("RENNETO_UZ", Columns.Column("PKEY"), Column("UZ", "REFPKEY"), True)
            CreateRelation("RENNETO_VAKTE", Columns.Column("PKEY"), Column("VAKTE", "REFPKEY"), True)
            CreateRelation("RENNETO_WBELASTENUID", Columns.Column("PKEY"), Column("WBELASTENUID", "REFPKEY"), True)
            CreateRelation("RENNETO_WBELASTETUID", Columns.Column("PKEY"), Column("WBELASTETUID", "REFPKEY"), True)
            CreateRelation("RENNETO_WBELSTSL", Columns.Column("PKEY"), Column("WBELSTSL", "REFPKEY"), True)
            CreateRelation("RENNETO_ZHLART", Columns.Column("PKEY"), Column("ZHLART", "REFPKEY"), True)
            CreateRelation("RENNETO_ZHLLSTNR", Columns.Column("PKEY"), Column("ZHLLSTNR", "REFPKEY"), True)
            ' The relations appear in the same order as the tables in CreateChildTables: 25
            ' relations for 25 child tables, and every one passes True as its last argument.
            CreateRelation("RENNETO_ZHLVERANLUID", Columns.Column("PKEY"), Column("ZHLVERANLUID", "REFPKEY"), True)

            ' InitClass comes last, so it runs against the complete set of columns, child tables
            ' and relations.
            InitClass()
        End Sub
        ''' <summary>
        ''' The copy starts from a new RENNETOTable, so it keeps the concrete type, and InitClone fills
        ''' it from this instance.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New RENNETOTable())
        End Function
        ''' <summary>
        ''' The Columns.Add calls follow the same order as the assignments in the constructor. A new
        ''' column needs three matching edits: create it in the constructor, add it here and, for
        ''' typed access, add a RENNETORow property that uses the same column field and type.
        ''' </summary>
        Protected Sub AddColumns()
            ' PKEY is added first, so it is the first entry in Columns.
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
            Columns.Add(BEZDATSEGColumn)
            Columns.Add(RGEINGNRColumn)
            Columns.Add(RGDATUMColumn)
            Columns.Add(ZHLFAELLDTColumn)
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
            Columns.Add(WBELASTENColumn)
            Columns.Add(WBELASTETColumn)
            Columns.Add(NICHTWBELASTENColumn)
            Columns.Add(WBELASTENDTColumn)
            Columns.Add(WBELASTETDTColumn)
            Columns.Add(WBELNETTOColumn)
            Columns.Add(WBELMWSTColumn)
            Columns.Add(WBELBRUTTOColumn)
            Columns.Add(BEMERKUNGColumn)
            Columns.Add(ZHLVERANLColumn)
            Columns.Add(TAXKYColumn)
            Columns.Add(STORNOColumn)
            Columns.Add(STORNIERTColumn)
            Columns.Add(STOBEZPKEYColumn)
            Columns.Add(BANKSPESENColumn)
            Columns.Add(ISDEAKTIVColumn)
            Columns.Add(AUSTEILKOSColumn)
            Columns.Add(RGDATUMVORGColumn)
            Columns.Add(AUSTEILVAKTEColumn)

        End Sub
        ''' <summary>
        ''' CreateChildTables is Overridable and is called from the constructor. An override in a
        ''' derived class therefore runs before that class's own field initializers, which VB runs
        ''' only after MyBase.New returns.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()

            'create child table instances just to register themself to parentTable by invoking ClassCode of base constructor
            Dim t1 = New BV_AUFTView.BV_AUFTTable(Me)
            ' The first four child classes are reached through their View classes, and the two
            ' USERDAT tables through RENNETOView. The others resolve by plain name through the
            ' imports or the enclosing namespaces.
            Dim t2 = New BV_BETRAEGEView.BV_BETRAEGETable(Me)
            Dim t3 = New FEGRUView.FEGRUTable(Me)
            Dim t4 = New VIELZWIDBERView.VIELZWIDBERTable(Me)
            Dim t5 = New ABRCDTable(Me)
            Dim t6 = New ADRSTable(Me)
            Dim t7 = New BEAIDTable(Me)
            Dim t8 = New BUTYPTable(Me)
            Dim t9 = New EWSLTable(Me)
            Dim t10 = New FOERDERAKTETable(Me)
            Dim t11 = New FWSLTable(Me)
            Dim t12 = New GEBONRTable(Me)
            Dim t13 = New KOSTENSTELLETable(Me)
            Dim t14 = New RGAUSGNRTable(Me)
            Dim t15 = New STATUSTable(Me)
            Dim t16 = New RENNETOView.USERDATAENIDBERTable(Me)
            Dim t17 = New RENNETOView.USERDATZUIDBERTable(Me)
            Dim t18 = New UZTable(Me)
            Dim t19 = New VAKTETable(Me)
            Dim t20 = New WBELASTENUIDTable(Me)
            ' The variable names t22 and t21 are out of sequence, but only the order of
            ' construction matters. That order (WBELASTENUID, WBELASTETUID, WBELSTSL) matches the
            ' relation order in the constructor.
            Dim t22 = New WBELASTETUIDTable(Me)
            Dim t21 = New WBELSTSLTable(Me)
            Dim t23 = New ZHLARTTable(Me)
            Dim t24 = New ZHLLSTNRTable(Me)
            ' ZHLVERANLUIDTable is the 25th and last child. Adding a child means a new line here
            ' plus a matching CreateRelation call in the constructor.
            Dim t25 = New ZHLVERANLUIDTable(Me)

        End Sub
        ''' <summary>
        ''' Both parentRelation and parentRow are ignored. Every call returns a new RENNETOView over
        ''' this same table, whatever the parent is.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Return New RENNETOView(Me)
        End Function
        ''' <summary>
        ''' InitRow is the step NewRow routes every fresh row through. It edits the row it is given
        ''' in place and returns that same object, which lets NewRow wrap the constructor call in a
        ''' single expression.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' initialPrimaryKeyValue is reached through the base class name, so it is a Shared or
            ' Const member. Every table of this kind therefore gives its new rows the same
            ' starting key.
            result.Item(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
            Return result
        End Function
        ''' <summary>
        ''' Returns the row typed as ModelRowBase. Callers that need the typed properties cast it to
        ''' RENNETORow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New RENNETORow(Me))
        End Function
        ''' <summary>
        ''' This has to name the same class that NewRow constructs, which is RENNETORow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(RENNETORow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                ' The kind is fixed at Standard for every instance, regardless of the document or
                ' the table's contents.
                Return enumTableKind.Standard
            End Get
        End Property
        Partial Public Class RENNETORow
            Inherits ObroFen.Data.ModelRow


            ''' <summary>
            ''' Takes only an RENNETOTable, so a row of this type cannot be constructed against any
            ''' other table class.
            ''' </summary>
            Public Sub New(ByVal table As RENNETOTable)
                MyBase.New(table)
            End Sub
            ''' <summary>
            ''' Every property below follows the same pattern. It casts _container to RENNETOTable and
            ''' reads or writes the matching column. DirectCast throws InvalidCastException if
            ''' _container is not an RENNETOTable.
            ''' </summary>
            Public Property PKEY As String
                Get
                    ' Get is qualified with Me and Set is written as [Set] because both are VB
                    ' keywords. Without this, the compiler would read them as property accessor
                    ' syntax.
                    Return Me.Get(Of String)(DirectCast(_container, RENNETOTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    ' The setter passes the same column object the getter reads, so a value
                    ' written through PKEY is what the next read of PKEY goes after.
                    [Set](Of String)(DirectCast(_container, RENNETOTable).PKEYColumn, value)
                End Set
            End Property
            Public Property DATUMÄN1 As Date
                Get
                    ' The type argument given to Get and Set has to be the same T as the
                    ' ModelColumn(Of T) built in the constructor (Date here), and the property
                    ' type matches it as well.
                    Return Me.Get(Of Date)(DirectCast(_container, RENNETOTable).DATUMÄN1Column)
                End Get
                Set(ByVal value As Date)
                    [Set](Of Date)(DirectCast(_container, RENNETOTable).DATUMÄN1Column, value)
                End Set
            End Property
            Public Property USERÄN1 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, RENNETOTable).USERÄN1Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, RENNETOTable).USERÄN1Column, value)
                End Set
            End Property
            Public Property DATUMÄN2 As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(_container, RENNETOTable).DATUMÄN2Column)
                End Get
                Set(ByVal value As Date)
                    [Set](Of Date)(DirectCast(_container, RENNETOTable).DATUMÄN2Column, value)
                End Set
            End Property
            Public Property USERÄN2 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, RENNETOTable).USERÄN2Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, RENNETOTable).USERÄN2Column, value)
                End Set
            End Property
            Public Property DATUMÄN3 As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(_container, RENNETOTable).DATUMÄN3Column)
                End Get
                Set(ByVal value As Date)
                    [Set](Of Date)(DirectCast(_container, RENNETOTable).DATUMÄN3Column, value)
                End Set
            End Property
            Public Property USERÄN3 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, RENNETOTable).USERÄN3Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, RENNETOTable).USERÄN3Column, value)
                End Set
            End Property
            Public Property DATUMZU As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(_container, RENNETOTable).DATUMZUColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](Of Date)(DirectCast(_container, RENNETOTable).DATUMZUColumn, value)
                End Set
            End Property
            Public Property USERZU As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, RENNETOTable).USERZUColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, RENNETOTable).USERZUColumn, value)
                End Set
            End Property
            Public Property BEZEICHNUNG As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, RENNETOTable).BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, RENNETOTable).BEZEICHNUNGColumn, value)
                End Set
            End Property
            Public Property BEZDATSEG As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, RENNETOTable).BEZDATSEGColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, RENNETOTable).BEZDATSEGColumn, value)
                End Set
            End Property
            Public Property RGEINGNR As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, RENNETOTable).RGEINGNRColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, RENNETOTable).RGEINGNRColumn, value)
                End Set
            End Property
            Public Property RGDATUM As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(_container, RENNETOTable).RGDATUMColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](Of Date)(DirectCast(_container, RENNETOTable).RGDATUMColumn, value)
                End Set
            End Property
            Public Property ZHLFAELLDT As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(_container, RENNETOTable).ZHLFAELLDTColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](Of Date)(DirectCast(_container, RENNETOTable).ZHLFAELLDTColumn, value)
                End Set
            End Property
            Public Property BRUTTOAUFT As Integer
                Get
                    ' BRUTTOAUFT is an Integer, so only values from -2,147,483,648 to
                    ' 2,147,483,647 fit. Narrowing a larger Long to it throws OverflowException
                    ' before Set is reached.
                    Return Me.Get(Of Integer)(DirectCast(_container, RENNETOTable).BRUTTOAUFTColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, RENNETOTable).BRUTTOAUFTColumn, value)
                End Set
            End Property
            Public Property KURSNACHEURO As Double
                Get
                    ' KURSNACHEURO is read and written as Double, matching its column. A Decimal
                    ' handed to the setter is converted to Double on the way in and can lose
                    ' exactness.
                    Return Me.Get(Of Double)(DirectCast(_container, RENNETOTable).KURSNACHEUROColumn)
                End Get
                Set(ByVal value As Double)
                    [Set](Of Double)(DirectCast(_container, RENNETOTable).KURSNACHEUROColumn, value)
                End Set
            End Property
            Public Property KURSVONEURO As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(_container, RENNETOTable).KURSVONEUROColumn)
                End Get
                Set(ByVal value As Double)
                    [Set](Of Double)(DirectCast(_container, RENNETOTable).KURSVONEUROColumn, value)
                End Set
            End Property
            Public Property FAKTORNACHEURO As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(_container, RENNETOTable).FAKTORNACHEUROColumn)
                End Get
                Set(ByVal value As Double)
                    [Set](Of Double)(DirectCast(_container, RENNETOTable).FAKTORNACHEUROColumn, value)
                End Set
            End Property
            Public Property FAKTORVONEURO As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(_container, RENNETOTable).FAKTORVONEUROColumn)
                End Get
                Set(ByVal value As Double)
                    [Set](Of Double)(DirectCast(_container, RENNETOTable).FAKTORVONEUROColumn, value)
                End Set
            End Property
            Public Property BEAZT As Decimal
                Get
                    ' This row class does no rounding on Decimal properties such as BEAZT. What
                    ' reaches Set is the Decimal exactly as given.
                    Return Me.Get(Of Decimal)(DirectCast(_container, RENNETOTable).BEAZTColumn)
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(_container, RENNETOTable).BEAZTColumn, value)
                End Set
            End Property
            Public Property STUNDENSATZ As Decimal
                Get
                    Return Me.Get(Of Decimal)(DirectCast(_container, RENNETOTable).STUNDENSATZColumn)
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(_container, RENNETOTable).STUNDENSATZColumn, value)
                End Set
            End Property
            Public Property KSLBETRAG As Decimal
                Get
                    Return Me.Get(Of Decimal)(DirectCast(_container, RENNETOTable).KSLBETRAGColumn)
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(_container, RENNETOTable).KSLBETRAGColumn, value)
                End Set
            End Property
            Public Property ISMUSTERMASKE As Integer
                Get
                    ' Any Integer is accepted here; this row class makes no range check before
                    ' calling Set.
                    Return Me.Get(Of Integer)(DirectCast(_container, RENNETOTable).ISMUSTERMASKEColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, RENNETOTable).ISMUSTERMASKEColumn, value)
                End Set
            End Property
            Public Property ANSICHTJ03KURZ As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, RENNETOTable).ANSICHTJ03KURZColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, RENNETOTable).ANSICHTJ03KURZColumn, value)
                End Set
            End Property
            Public Property LEISTART As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, RENNETOTable).LEISTARTColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, RENNETOTable).LEISTARTColumn, value)
                End Set
            End Property
            Public Property USTBETR As Integer
                Get
                    ' USTBETR is an Integer column with default 0. Like the other Integer
                    ' properties, it passes its value straight to the base Get and Set.
                    Return Me.Get(Of Integer)(DirectCast(_container, RENNETOTable).USTBETRColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, RENNETOTable).USTBETRColumn, value)
                End Set
            End Property
            Public Property ZHLVERANLDT As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(_container, RENNETOTable).ZHLVERANLDTColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](Of Date)(DirectCast(_container, RENNETOTable).ZHLVERANLDTColumn, value)
                End Set
            End Property
            Public Property WBELASTEN As Integer
                Get
                    ' WBELASTEN, WBELASTET and NICHTWBELASTEN are independent Integer properties.
                    ' Setting one does not change the others in this class.
                    Return Me.Get(Of Integer)(DirectCast(_container, RENNETOTable).WBELASTENColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, RENNETOTable).WBELASTENColumn, value)
                End Set
            End Property
            Public Property WBELASTET As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, RENNETOTable).WBELASTETColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, RENNETOTable).WBELASTETColumn, value)
                End Set
            End Property
            Public Property NICHTWBELASTEN As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, RENNETOTable).NICHTWBELASTENColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, RENNETOTable).NICHTWBELASTENColumn, value)
                End Set
            End Property
            Public Property WBELASTENDT As Date
                Get
                    ' Like every Date property here, WBELASTENDT reads a column whose default, set
                    ' in the constructor, is Date.MinValue.
                    Return Me.Get(Of Date)(DirectCast(_container, RENNETOTable).WBELASTENDTColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](Of Date)(DirectCast(_container, RENNETOTable).WBELASTENDTColumn, value)
                End Set
            End Property


        End Class

    End Class

End Class
End Namespace
