' Declares the "LAND" table of a LANDView, its typed rows, and access from each row to its
' LANDST01 and LANDST02 child rows. The constructor creates 39 typed column fields and adds them
' to the table through AddColumns. It then builds ten child tables and ties each child's REFPKEY
' column to this table's PKEY through named relations, and calls InitClass last. NewRow creates a
' LANDRow and seeds its primary key through InitRow. Each LANDRow reads and writes its values
' through the column fields of its owning LANDTable, and finds child rows through an index on the
' child's REFPKEY.
Imports ObroFen.Data.Collections
Imports PatConstants
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.LAND

Partial Public Class LANDView
    Inherits ModelView

    Partial Public Class LANDTable
        Inherits ModelTable

        ''' <summary>
        ''' The order inside this constructor matters: column fields are assigned, then added to
        ''' Columns, then child tables are created, then relations are built, and InitClass runs
        ''' last.
        ''' </summary>
        Public Sub New(ByVal document As LANDDocument)
            ' The table is registered under the name "LAND" together with the owning document.
            MyBase.New("LAND", document)

            ' Spalten sowie untergeordnete Tabellen erzeugen und hinzufügen
            PKEYColumn = New ModelColumn(Of String)("PKEY", CStr(Nothing)) With {.IsPKey = True}
            ' The second argument is the column's default value: DateTime.MinValue for date
            ' columns, Nothing for String and Byte() columns, and 0 or 0.0 for numeric columns.
            ' Only the PKEY column above is flagged with IsPKey = True.
            DATUMÄN1Column = New ModelColumn(Of DateTime)("DATUMÄN1", DateTime.MinValue)
            USERÄN1Column = New ModelColumn(Of String)("USERÄN1", CStr(Nothing))
            DATUMÄN2Column = New ModelColumn(Of DateTime)("DATUMÄN2", DateTime.MinValue)
            USERÄN2Column = New ModelColumn(Of String)("USERÄN2", CStr(Nothing))
            DATUMÄN3Column = New ModelColumn(Of DateTime)("DATUMÄN3", DateTime.MinValue)
            USERÄN3Column = New ModelColumn(Of String)("USERÄN3", CStr(Nothing))
            DATUMZUColumn = New ModelColumn(Of DateTime)("DATUMZU", DateTime.MinValue)
            USERZUColumn = New ModelColumn(Of String)("USERZU", CStr(Nothing))
            KRZNAMColumn = New ModelColumn(Of String)("KRZNAM", CStr(Nothing))
            ' The SPR columns come in five numbered sets of three (SPRNAMEL, SPRADJEL, SPRINTXEL
            ' with suffixes 01 to 05). All of them are String columns defaulting to Nothing.
            SPRNAMEL01Column = New ModelColumn(Of String)("SPRNAMEL01", CStr(Nothing))
            SPRADJEL01Column = New ModelColumn(Of String)("SPRADJEL01", CStr(Nothing))
            SPRINTXEL01Column = New ModelColumn(Of String)("SPRINTXEL01", CStr(Nothing))
            SPRNAMEL02Column = New ModelColumn(Of String)("SPRNAMEL02", CStr(Nothing))
            SPRADJEL02Column = New ModelColumn(Of String)("SPRADJEL02", CStr(Nothing))
            SPRINTXEL02Column = New ModelColumn(Of String)("SPRINTXEL02", CStr(Nothing))
            SPRNAMEL03Column = New ModelColumn(Of String)("SPRNAMEL03", CStr(Nothing))
            SPRADJEL03Column = New ModelColumn(Of String)("SPRADJEL03", CStr(Nothing))
            SPRINTXEL03Column = New ModelColumn(Of String)("SPRINTXEL03", CStr(Nothing))
            SPRNAMEL04Column = New ModelColumn(Of String)("SPRNAMEL04", CStr(Nothing))
            SPRADJEL04Column = New ModelColumn(Of String)("SPRADJEL04", CStr(Nothing))
            SPRINTXEL04Column = New ModelColumn(Of String)("SPRINTXEL04", CStr(Nothing))
            SPRNAMEL05Column = New ModelColumn(Of String)("SPRNAMEL05", CStr(Nothing))
            SPRADJEL05Column = New ModelColumn(Of String)("SPRADJEL05", CStr(Nothing))
            SPRINTXEL05Column = New ModelColumn(Of String)("SPRINTXEL05", CStr(Nothing))
            DTASLColumn = New ModelColumn(Of String)("DTASL", CStr(Nothing))
            DTATXTColumn = New ModelColumn(Of String)("DTATXT", CStr(Nothing))
            LANDSRTColumn = New ModelColumn(Of String)("LANDSRT", CStr(Nothing))
            LNDANSColumn = New ModelColumn(Of String)("LNDANS", CStr(Nothing))
            UZPRÄFIXColumn = New ModelColumn(Of String)("UZPRÄFIX", CStr(Nothing))
            ' EGLAND, BRENGL and USENGL are Integer columns and PLZLNG is a Double column. All
            ' four default to zero, unlike the String columns around them, which default to
            ' Nothing.
            EGLANDColumn = New ModelColumn(Of Integer)("EGLAND", 0)
            PLZLNGColumn = New ModelColumn(Of Double)("PLZLNG", 0.0)
            BRENGLColumn = New ModelColumn(Of Integer)("BRENGL", 0)
            USENGLColumn = New ModelColumn(Of Integer)("USENGL", 0)
            AMTSPRColumn = New ModelColumn(Of String)("AMTSPR", CStr(Nothing))
            PATENTAMTColumn = New ModelColumn(Of String)("PATENTAMT", CStr(Nothing))
            ALPHA3CDColumn = New ModelColumn(Of String)("ALPHA3CD", CStr(Nothing))
            ' DirectCast(Nothing, Byte()) passes a null reference typed as a byte array as the
            ' default for FLAG.
            FLAGColumn = New ModelColumn(Of Byte())("FLAG", DirectCast(Nothing, Byte()))
            RT_K070Column = New ModelColumn(Of String)("RT_K070", CStr(Nothing))
            ' AddColumns adds whatever the column fields hold at the moment it runs, so it must
            ' come after every field is assigned. A field assigned after this call would never
            ' reach Columns.
            AddColumns()
            ' Child tables must exist before the relations below, because each relation looks up a
            ' child column through Me(childName, "REFPKEY").
            CreateChildTables()

            ' Relationen erzeugen
            CreateRelation("LAND_LANDST01", Me.Columns("PKEY"), Me("LANDST01", "REFPKEY"), True)
            ' Each relation links this table's PKEY column to the REFPKEY column of one child
            ' table, under the name LAND_ plus the child name. The ten relations match the ten
            ' tables created in CreateChildTables one to one, so a new child table needs an entry
            ' in both places.
            CreateRelation("LAND_LANDST02", Me.Columns("PKEY"), Me("LANDST02", "REFPKEY"), True)
            CreateRelation("LAND_BMERKIDBER", Me.Columns("PKEY"), Me("BMERKIDBER", "REFPKEY"), True)
            CreateRelation("LAND_VARFLDIDBER", Me.Columns("PKEY"), Me("VARFLDIDBER", "REFPKEY"), True)
            CreateRelation("LAND_ADRSALGO", Me.Columns("PKEY"), Me("ADRSALGO", "REFPKEY"), True)
            CreateRelation("LAND_AUSLFAKT", Me.Columns("PKEY"), Me("AUSLFAKT", "REFPKEY"), True)
            CreateRelation("LAND_ERDTEIL", Me.Columns("PKEY"), Me("ERDTEIL", "REFPKEY"), True)
            CreateRelation("LAND_PORTO", Me.Columns("PKEY"), Me("PORTO", "REFPKEY"), True)
            CreateRelation("LAND_USERDATAENIDBER", Me.Columns("PKEY"), Me("USERDATAENIDBER", "REFPKEY"), True)
            CreateRelation("LAND_USERDATZUIDBER", Me.Columns("PKEY"), Me("USERDATZUIDBER", "REFPKEY"), True)

            ' InitClass runs after the columns, child tables and relations are all in place.
            InitClass()
        End Sub


        ''' <summary>
        ''' Clone hands a new LANDTable instance to InitClone and returns its result typed only as
        ''' ModelTable, so callers need a cast to reach the typed column fields.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The parameterless constructor used here does not take a document, unlike the
            ' constructor above.
            Return InitClone(New LANDTable())
        End Function

        ''' <summary>
        ''' Create columns, add to table
        ''' </summary>
        Protected Sub AddColumns()
            ' Columns are added in the same order in which the constructor assigns them, which
            ' fixes their position in Columns. A new column needs a field assignment in the
            ' constructor, a line here and a typed property on LANDRow.
            Columns.Add(PKEYColumn)
            Columns.Add(DATUMÄN1Column)
            Columns.Add(USERÄN1Column)
            Columns.Add(DATUMÄN2Column)
            Columns.Add(USERÄN2Column)
            Columns.Add(DATUMÄN3Column)
            Columns.Add(USERÄN3Column)
            Columns.Add(DATUMZUColumn)
            Columns.Add(USERZUColumn)
            Columns.Add(KRZNAMColumn)
            Columns.Add(SPRNAMEL01Column)
            Columns.Add(SPRADJEL01Column)
            Columns.Add(SPRINTXEL01Column)
            Columns.Add(SPRNAMEL02Column)
            Columns.Add(SPRADJEL02Column)
            Columns.Add(SPRINTXEL02Column)
            Columns.Add(SPRNAMEL03Column)
            Columns.Add(SPRADJEL03Column)
            Columns.Add(SPRINTXEL03Column)
            Columns.Add(SPRNAMEL04Column)
            Columns.Add(SPRADJEL04Column)
            Columns.Add(SPRINTXEL04Column)
            Columns.Add(SPRNAMEL05Column)
            Columns.Add(SPRADJEL05Column)
            Columns.Add(SPRINTXEL05Column)
            Columns.Add(DTASLColumn)
            Columns.Add(DTATXTColumn)
            Columns.Add(LANDSRTColumn)
            Columns.Add(LNDANSColumn)
            Columns.Add(UZPRÄFIXColumn)
            Columns.Add(EGLANDColumn)
            Columns.Add(PLZLNGColumn)
            Columns.Add(BRENGLColumn)
            Columns.Add(USENGLColumn)
            Columns.Add(AMTSPRColumn)
            Columns.Add(PATENTAMTColumn)
            Columns.Add(ALPHA3CDColumn)
            ' FLAG is the only Byte() column, and it is added like any other.
            Columns.Add(FLAGColumn)
            Columns.Add(RT_K070Column)
        End Sub

        ''' <summary>
        ''' Collection-Properties für alle Tabellen setzen, die im MasterView abgebildet werden
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' childTable is overwritten on every line and never read, so this method keeps no
            ' reference to the child instances. Each child constructor receives Me, and whatever
            ' ties a child to this table happens through that argument.
            Dim childTable As ModelTable

            ' LANDST01Table and LANDST02Table are nested in their own views, LANDST01View and
            ' LANDST02View.
            childTable = New PO7DataClassLibrary.BaseTypes.P6.LAND.LANDST01View.LANDST01Table(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.LAND.LANDST02View.LANDST02Table(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.LAND.BMERKIDBERView.BMERKIDBERTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.LAND.VARFLDIDBERView.VARFLDIDBERTable(Me)
            ' From this line on, the child table classes are nested directly in LANDView rather
            ' than in a view of their own.
            childTable = New PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView.ADRSALGOTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView.AUSLFAKTTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView.ERDTEILTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView.PORTOTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView.USERDATAENIDBERTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView.USERDATZUIDBERTable(Me)
        End Sub


        ''' <summary>
        ''' Neither parentRelation nor parentRow is used. Every call returns a new LANDView built
        ''' over this table, whatever the caller passes.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Dim rowView As ObroFen.Data.ModelView = Nothing
            rowView = New LANDView(Me)
            Return rowView
        End Function

        ''' <summary>
        ''' Daten der Zeile mit Standardwerten vorbesetzen
        ''' </summary>
        ''' <param name="result">Zeile, die initialisiert werden soll</param>
        ''' <returns>initialisierte Zeile</returns>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' automatisch erstellten Primärschlüsselwert setzen
            result(PrimaryKeyColumn) = ModelTable.initialPrimaryKeyValue
            ' Only the primary key column is written. It gets the shared
            ' ModelTable.initialPrimaryKeyValue, so every freshly initialized row starts with the
            ' same key value until a caller assigns a real one.
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' The row is built against this table and initialized, but it is not added here. The
            ' child accessors below show the pattern: NewRow, set the fields, then AddRow.
            Return InitRow(New LANDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                ' RowType must name the same class that NewRow constructs, LANDRow.
                Return GetType(LANDRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                ' This value is the same for every instance, whatever its contents.
                Return enumTableKind.VirtualTable
            End Get
        End Property


        Partial Public Class LANDRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Because the constructor accepts only a LANDTable, the DirectCast of _container in
            ''' the properties below holds for rows created through it.
            ''' </summary>
            Public Sub New(ByVal table As LANDTable)
                MyBase.New(table)
            End Sub

            ' Je eine Property zum Typisierten Zugriff auf jede Spalte der Tabelle
            Public Property PKEY() As String
                Get
                    ' Every accessor casts _container back to LANDTable on each call to reach the
                    ' column field, then uses the generic [Get]/[Set] with the type argument the
                    ' column was declared with. If the row's container were not a LANDTable,
                    ' DirectCast would throw InvalidCastException.
                    Return [Get](Of String)(DirectCast(_container, LANDTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The DateTime properties are not nullable, and their columns default to
            ''' DateTime.MinValue.
            ''' </summary>
            Public Property DATUMÄN1() As DateTime
                Get
                    Return [Get](Of DateTime)(DirectCast(_container, LANDTable).DATUMÄN1Column)
                End Get
                Set(value As DateTime)
                    [Set](Of DateTime)(DirectCast(_container, LANDTable).DATUMÄN1Column, value)
                End Set
            End Property

            Public Property USERÄN1() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).USERÄN1Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).USERÄN1Column, value)
                End Set
            End Property

            Public Property DATUMÄN2() As DateTime
                Get
                    Return [Get](Of DateTime)(DirectCast(_container, LANDTable).DATUMÄN2Column)
                End Get
                Set(value As DateTime)
                    [Set](Of DateTime)(DirectCast(_container, LANDTable).DATUMÄN2Column, value)
                End Set
            End Property

            Public Property USERÄN2() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).USERÄN2Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).USERÄN2Column, value)
                End Set
            End Property

            Public Property DATUMÄN3() As DateTime
                Get
                    Return [Get](Of DateTime)(DirectCast(_container, LANDTable).DATUMÄN3Column)
                End Get
                Set(value As DateTime)
                    [Set](Of DateTime)(DirectCast(_container, LANDTable).DATUMÄN3Column, value)
                End Set
            End Property

            Public Property USERÄN3() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).USERÄN3Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).USERÄN3Column, value)
                End Set
            End Property

            Public Property DATUMZU() As DateTime
                Get
                    Return [Get](Of DateTime)(DirectCast(_container, LANDTable).DATUMZUColumn)
                End Get
                Set(value As DateTime)
                    [Set](Of DateTime)(DirectCast(_container, LANDTable).DATUMZUColumn, value)
                End Set
            End Property

            Public Property USERZU() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).USERZUColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).USERZUColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' KRZNAM is a plain String column. Like the other String accessors, it passes values
            ''' through [Get]/[Set] unchanged.
            ''' </summary>
            Public Property KRZNAM() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).KRZNAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).KRZNAMColumn, value)
                End Set
            End Property

            Public Property SPRNAMEL01() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).SPRNAMEL01Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).SPRNAMEL01Column, value)
                End Set
            End Property

            Public Property SPRADJEL01() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).SPRADJEL01Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).SPRADJEL01Column, value)
                End Set
            End Property

            Public Property SPRINTXEL01() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).SPRINTXEL01Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).SPRINTXEL01Column, value)
                End Set
            End Property

            Public Property SPRNAMEL02() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).SPRNAMEL02Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).SPRNAMEL02Column, value)
                End Set
            End Property

            Public Property SPRADJEL02() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).SPRADJEL02Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).SPRADJEL02Column, value)
                End Set
            End Property

            Public Property SPRINTXEL02() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).SPRINTXEL02Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).SPRINTXEL02Column, value)
                End Set
            End Property

            Public Property SPRNAMEL03() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).SPRNAMEL03Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).SPRNAMEL03Column, value)
                End Set
            End Property

            Public Property SPRADJEL03() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).SPRADJEL03Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).SPRADJEL03Column, value)
                End Set
            End Property

            Public Property SPRINTXEL03() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).SPRINTXEL03Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).SPRINTXEL03Column, value)
                End Set
            End Property

            Public Property SPRNAMEL04() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).SPRNAMEL04Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).SPRNAMEL04Column, value)
                End Set
            End Property

            Public Property SPRADJEL04() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).SPRADJEL04Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).SPRADJEL04Column, value)
                End Set
            End Property

            Public Property SPRINTXEL04() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).SPRINTXEL04Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).SPRINTXEL04Column, value)
                End Set
            End Property

            Public Property SPRNAMEL05() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).SPRNAMEL05Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).SPRNAMEL05Column, value)
                End Set
            End Property

            Public Property SPRADJEL05() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).SPRADJEL05Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).SPRADJEL05Column, value)
                End Set
            End Property

            Public Property SPRINTXEL05() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).SPRINTXEL05Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).SPRINTXEL05Column, value)
                End Set
            End Property

            Public Property DTASL() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).DTASLColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).DTASLColumn, value)
                End Set
            End Property

            Public Property DTATXT() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).DTATXTColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).DTATXTColumn, value)
                End Set
            End Property

            Public Property LANDSRT() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).LANDSRTColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).LANDSRTColumn, value)
                End Set
            End Property

            Public Property LNDANS() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).LNDANSColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).LNDANSColumn, value)
                End Set
            End Property

            Public Property UZPRÄFIX() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).UZPRÄFIXColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).UZPRÄFIXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Int32 and the column's Integer are the same type, so the type argument matches
            ''' EGLANDColumn.
            ''' </summary>
            Public Property EGLAND() As Int32
                Get
                    Return [Get](Of Int32)(DirectCast(_container, LANDTable).EGLANDColumn)
                End Get
                Set(value As Int32)
                    [Set](Of Int32)(DirectCast(_container, LANDTable).EGLANDColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' PLZLNG is stored as Double, although its neighbours EGLAND, BRENGL and USENGL are
            ''' Int32.
            ''' </summary>
            Public Property PLZLNG() As Double
                Get
                    Return [Get](Of Double)(DirectCast(_container, LANDTable).PLZLNGColumn)
                End Get
                Set(value As Double)
                    [Set](Of Double)(DirectCast(_container, LANDTable).PLZLNGColumn, value)
                End Set
            End Property

            Public Property BRENGL() As Int32
                Get
                    Return [Get](Of Int32)(DirectCast(_container, LANDTable).BRENGLColumn)
                End Get
                Set(value As Int32)
                    [Set](Of Int32)(DirectCast(_container, LANDTable).BRENGLColumn, value)
                End Set
            End Property

            Public Property USENGL() As Int32
                Get
                    Return [Get](Of Int32)(DirectCast(_container, LANDTable).USENGLColumn)
                End Get
                Set(value As Int32)
                    [Set](Of Int32)(DirectCast(_container, LANDTable).USENGLColumn, value)
                End Set
            End Property

            Public Property AMTSPR() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).AMTSPRColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).AMTSPRColumn, value)
                End Set
            End Property

            Public Property PATENTAMT() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).PATENTAMTColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).PATENTAMTColumn, value)
                End Set
            End Property

            Public Property ALPHA3CD() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).ALPHA3CDColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).ALPHA3CDColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' FLAG returns and stores a Byte() reference, and this accessor performs no array copy
            ''' of its own.
            ''' </summary>
            Public Property FLAG() As Byte()
                Get
                    Return [Get](Of Byte())(DirectCast(_container, LANDTable).FLAGColumn)
                End Get
                Set(value As Byte())
                    [Set](Of Byte())(DirectCast(_container, LANDTable).FLAGColumn, value)
                End Set
            End Property

            Public Property RT_K070() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDTable).RT_K070Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDTable).RT_K070Column, value)
                End Set
            End Property


            ''' <summary>
            ''' As the Default property, row(i) or row(i, True) on a LANDRow reaches its LANDST01
            ''' child rows. Missing rows are returned as Nothing unless ensureRow is True, in which
            ''' case the gaps up to rowIndex are filled with new child rows.
            ''' </summary>
            Default Public ReadOnly Property LANDST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As LANDST01View.LANDST01Table.LANDST01Row
                Get
                    ' The child table is fetched by its name "LANDST01" from the tables created in
                    ' CreateChildTables, then cast to the concrete child table type.
                    Dim container As LANDST01View.LANDST01Table = DirectCast(GetSafeChildTableProperties("LANDST01"), LANDST01View.LANDST01Table)
                    ' The index on the child's REFPKEY column returns the rows whose REFPKEY
                    ' equals this row's current PKEY. This is the same pairing the LAND_LANDST01
                    ' relation declares.
                    Dim resultRows As ModelRowCollection = container.IndexContainer.GetIndex(container.REFPKEYColumn).Rows(PKEY)
                    ' Example: with 3 matching rows, rowIndex 0 to 2 returns an existing row, and
                    ' rowIndex 3 goes on to the next branches.
                    If resultRows.Count > rowIndex Then
                        Return DirectCast(resultRows(rowIndex), LANDST01View.LANDST01Table.LANDST01Row)
                    ElseIf ensureRow Then
                        Dim newRow As LANDST01View.LANDST01Table.LANDST01Row
                        ' Example: with 2 existing rows and rowIndex 4, the loop adds rows with
                        ' IDX 2, 3 and 4 and stops once the count reaches 5. The row returned is
                        ' the one at position 4.
                        Do
                            newRow = DirectCast(container.NewRow(), LANDST01View.LANDST01Table.LANDST01Row)
                            ' ToString("N") formats the new Guid as 32 hex digits without hyphens,
                            ' and this becomes the child row's own primary key. It replaces the
                            ' value that InitRow seeded.
                            newRow.PKEY = System.Guid.NewGuid().ToString("N")
                            ' REFPKEY takes this row's PKEY as it is at this moment, which places
                            ' the new row in the same index group that resultRows reads.
                            newRow.REFPKEY = Me.PKEY
                            ' IDX is the count before the row is added, so each new row numbers
                            ' itself after the rows already present.
                            newRow.IDX = resultRows.Count
                            container.AddRow(newRow)
                        Loop While resultRows.Count <= rowIndex
                        ' The last row created in the loop is the one at position rowIndex.
                        Return newRow
                    Else
                        ' With ensureRow False, an index past the end yields Nothing and leaves
                        ' the child table unchanged.
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Returns every LANDST01 row whose REFPKEY equals this row's PKEY, typed through
            ''' AsEnumerable. Nothing is created, so a row without children yields an empty
            ''' sequence.
            ''' </summary>
            Public ReadOnly Property LANDST01_Rows As IEnumerable(Of LANDST01View.LANDST01Table.LANDST01Row)
                Get
                    Dim container As LANDST01View.LANDST01Table = DirectCast(GetSafeChildTableProperties("LANDST01"), LANDST01View.LANDST01Table)
                    Return container.IndexContainer.GetIndex(container.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of LANDST01View.LANDST01Table.LANDST01Row)()
                End Get
            End Property

            ''' <summary>
            ''' This accessor works like LANDST01_Row but for LANDST02. It is not the Default
            ''' property, so it must be called by name.
            ''' </summary>
            Public ReadOnly Property LANDST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As LANDST02View.LANDST02Table.LANDST02Row
                Get
                    ' The lookup uses the name "LANDST02", which must match the table created in
                    ' CreateChildTables.
                    Dim container As LANDST02View.LANDST02Table = DirectCast(GetSafeChildTableProperties("LANDST02"), LANDST02View.LANDST02Table)
                    Dim resultRows As ModelRowCollection = container.IndexContainer.GetIndex(container.REFPKEYColumn).Rows(PKEY)
                    If resultRows.Count > rowIndex Then
                        Return DirectCast(resultRows(rowIndex), LANDST02View.LANDST02Table.LANDST02Row)
                    ElseIf ensureRow Then
                        Dim newRow As LANDST02View.LANDST02Table.LANDST02Row
                        Do
                            newRow = DirectCast(container.NewRow(), LANDST02View.LANDST02Table.LANDST02Row)
                            ' Each created LANDST02 row gets its own 32-hex-digit key, in the same
                            ' way as the LANDST01 path.
                            newRow.PKEY = System.Guid.NewGuid().ToString("N")
                            newRow.REFPKEY = Me.PKEY
                            ' As with LANDST01, IDX is the count before the add, so new rows
                            ' continue the existing numbering.
                            newRow.IDX = resultRows.Count
                            container.AddRow(newRow)
                        Loop While resultRows.Count <= rowIndex
                        ' When the loop ends, newRow is the row at position rowIndex.
                        Return newRow
                    Else
                        ' Without ensureRow, a missing position returns Nothing.
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Enumerates the LANDST02 children keyed by the current PKEY. If PKEY changes, later
            ''' reads look up a different group of children.
            ''' </summary>
            Public ReadOnly Property LANDST02_Rows As IEnumerable(Of LANDST02View.LANDST02Table.LANDST02Row)
                Get
                    Dim container As LANDST02View.LANDST02Table = DirectCast(GetSafeChildTableProperties("LANDST02"), LANDST02View.LANDST02Table)
                    Return container.IndexContainer.GetIndex(container.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of LANDST02View.LANDST02Table.LANDST02Row)()
                End Get
            End Property

        End Class
    End Class
End Class

End Namespace
