' Defines the typed in-memory schema for K010 records and three child tables, plus a row view that
' exposes K010 and SPRSLK009 fields as bindable properties. Building a K010Table with a
' K010Document adds its twenty-three columns, builds the SPRSLK009, USERDATAENIDBER and
' USERDATZUIDBER child tables with itself as parent, and then links each child's REFPKEY to K010's
' PKEY through named relations. New rows are made by NewRow, which builds the typed row and hands
' it to InitRow to seed the primary key. The parameterless constructors serve Clone and give a
' bare table with columns only. K010RowView reads and writes every value through the column
' objects of its containing K010View.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data


Namespace BaseTypes.P6.K010

    Partial Public Class K010View

        Inherits Specialized.ModelView

#Region "Table definitions"

        Partial Public Class K010Table

            Inherits Specialized.ModelTable

#Region "Columns"

            ''' <summary>
            ''' Each column gets its storage name and a default as the second argument. PKEY is the
            ''' only column here flagged with IsPKey, and it is also the parent side of all three
            ''' relations built in the public constructor.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' DateTime is a value type, so its default is DateTime.MinValue; in VB, passing
            ''' Nothing here would give the same value.
            ''' </summary>
            Public ReadOnly DATUMÄN1Column As New Generic.ModelColumn(Of DateTime)("DATUMÄN1", DateTime.MinValue)
            Public ReadOnly USERÄN1Column As New Generic.ModelColumn(Of String)("USERÄN1", Nothing)
            Public ReadOnly DATUMÄN2Column As New Generic.ModelColumn(Of DateTime)("DATUMÄN2", DateTime.MinValue)
            Public ReadOnly USERÄN2Column As New Generic.ModelColumn(Of String)("USERÄN2", Nothing)
            Public ReadOnly DATUMÄN3Column As New Generic.ModelColumn(Of DateTime)("DATUMÄN3", DateTime.MinValue)
            Public ReadOnly USERÄN3Column As New Generic.ModelColumn(Of String)("USERÄN3", Nothing)
            Public ReadOnly DATUMZUColumn As New Generic.ModelColumn(Of DateTime)("DATUMZU", DateTime.MinValue)
            Public ReadOnly USERZUColumn As New Generic.ModelColumn(Of String)("USERZU", Nothing)
            Public ReadOnly BEZEICHNUNGColumn As New Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            Public ReadOnly BESCHREIBUNGEL01Column As New Generic.ModelColumn(Of String)("BESCHREIBUNGEL01", Nothing)
            Public ReadOnly BESCHREIBUNGEL02Column As New Generic.ModelColumn(Of String)("BESCHREIBUNGEL02", Nothing)
            Public ReadOnly BESCHREIBUNGEL03Column As New Generic.ModelColumn(Of String)("BESCHREIBUNGEL03", Nothing)
            Public ReadOnly BESCHREIBUNGEL04Column As New Generic.ModelColumn(Of String)("BESCHREIBUNGEL04", Nothing)
            Public ReadOnly BESCHREIBUNGEL05Column As New Generic.ModelColumn(Of String)("BESCHREIBUNGEL05", Nothing)
            ''' <summary>
            ''' The RT_FIPASPR columns form four ID/BEZEICHNUNG pairs, numbered 1 to 4, and
            ''' AddColumns registers them in that same pairwise order.
            ''' </summary>
            Public ReadOnly RT_FIPASPRID1Column As New Generic.ModelColumn(Of String)("RT_FIPASPRID1", Nothing)
            Public ReadOnly RT_FIPASPRBEZEICHNUNG1Column As New Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG1", Nothing)
            Public ReadOnly RT_FIPASPRID2Column As New Generic.ModelColumn(Of String)("RT_FIPASPRID2", Nothing)
            Public ReadOnly RT_FIPASPRBEZEICHNUNG2Column As New Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG2", Nothing)
            Public ReadOnly RT_FIPASPRID3Column As New Generic.ModelColumn(Of String)("RT_FIPASPRID3", Nothing)
            Public ReadOnly RT_FIPASPRBEZEICHNUNG3Column As New Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG3", Nothing)
            Public ReadOnly RT_FIPASPRID4Column As New Generic.ModelColumn(Of String)("RT_FIPASPRID4", Nothing)
            Public ReadOnly RT_FIPASPRBEZEICHNUNG4Column As New Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG4", Nothing)

#End Region

#Region "Constructors"

            ''' <summary>
            ''' Used only by Clone in this file: it builds a table with the name and columns but
            ''' without a document, child tables or relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("K010")

                ' Columns are registered before InitClass, in the same order as in the public
                ' constructor, so InitClass always sees the full column set.
                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' The full construction path: columns, then child tables, then relations, then
            ''' InitClass. Each step depends on the ones before it.
            ''' </summary>
            Public Sub New(ByVal document As K010Document)
                MyBase.New("K010", document)

                ' Columns must be in place first, because the relation calls below look up PKEY by
                ' name through Columns.Column.
                AddColumns()

                'Add childtable
                CreateChildTables()

                'Add ChildRelation
                CreateRelation("K010_SPRSLK009", Columns.Column("PKEY"), _
                                                        Column("SPRSLK009", "REFPKEY"), True)

                ' Same PKEY-to-REFPKEY link, here for USERDATAENIDBER. The relation name is the
                ' parent name and the child name joined by an underscore, as with the SPRSLK009
                ' relation above.
                CreateRelation("K010_USERDATAENIDBER", Columns.Column("PKEY"), _
                                                        Column("USERDATAENIDBER", "REFPKEY"), True)

                ' The third relation mirrors the second. If a child table is renamed in its
                ' constructor, the name passed to Column here must change with it, or the lookup
                ' will not find the table.
                CreateRelation("K010_USERDATZUIDBER", Columns.Column("PKEY"), _
                                                        Column("USERDATZUIDBER", "REFPKEY"), True)

                ' InitClass runs last, so by then the children and the relations already exist.
                InitClass()
            End Sub

#End Region

            ''' <summary>
            ''' The new instance comes from the protected parameterless constructor, so it has
            ''' columns but no child tables or relations of its own. What InitClone then copies from
            ''' this table is up to the base class.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New K010Table)
            End Function

#Region "Init of the structures / columns"

            ''' <summary>
            ''' Adds the field instances to Columns in a fixed order. A new column needs both a
            ''' field and a line here. A field that is declared but never added stays out of
            ''' Columns, so name lookups such as Columns.Column("PKEY") cannot find it.
            ''' </summary>
            Protected Sub AddColumns()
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
                Columns.Add(BESCHREIBUNGEL01Column)
                Columns.Add(BESCHREIBUNGEL02Column)
                Columns.Add(BESCHREIBUNGEL03Column)
                Columns.Add(BESCHREIBUNGEL04Column)
                Columns.Add(BESCHREIBUNGEL05Column)
                Columns.Add(RT_FIPASPRID1Column)
                Columns.Add(RT_FIPASPRBEZEICHNUNG1Column)
                Columns.Add(RT_FIPASPRID2Column)
                Columns.Add(RT_FIPASPRBEZEICHNUNG2Column)
                Columns.Add(RT_FIPASPRID3Column)
                Columns.Add(RT_FIPASPRBEZEICHNUNG3Column)
                Columns.Add(RT_FIPASPRID4Column)
                Columns.Add(RT_FIPASPRBEZEICHNUNG4Column)
            End Sub

            ''' <summary>
            ''' Overridable so that a derived table can build a different set of children. The
            ''' constructor still creates relations to SPRSLK009, USERDATAENIDBER and USERDATZUIDBER
            ''' by name, so an override must keep tables with those names and REFPKEY columns.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' The locals are never read again. Each child is linked to this table only through
                ' its constructor, which passes Me on to the base ModelTable as the parent.
                Dim sprslk009Child As New SPRSLK009Table(Me)
                ' The two user-reference children are the USERDATAENIDBERTable and
                ' USERDATZUIDBERTable classes nested in K010View, as SPRSLK009 uses the nested
                ' SPRSLK009Table.
                Dim userDatAenIdBerChild As New K010View.USERDATAENIDBERTable(Me)
                ' The two user-reference tables have the same thirteen columns. Only their table
                ' names, and so their relation names, differ.
                Dim userDatZuIdBerChild As New K010View.USERDATZUIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Both arguments are ignored. Every request, whatever relation or parent row it comes
            ''' from, gets a fresh K010View built on this table.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, _
                                            ByVal parentRow As ModelRowBase) As ModelView
                Return New K010View(Me)
            End Function

            ''' <summary>
            ''' Unlike the three child tables, which key each new row by its own RowIdentifier, K010
            ''' rows are seeded from initialPrimaryKeyValue, a member inherited from the base class.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' The row is built as a K010Row owned by this table and then passed through InitRow. A
            ''' row created any other way misses the key seeding.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New K010Row(Me))
            End Function

#End Region

#Region "Properties"


            ''' <summary>
            ''' Must name the same class that NewRow instantiates, so that code creating rows by
            ''' type and code calling NewRow get matching objects.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(K010Table.K010Row)
                End Get
            End Property

            ''' <summary>
            ''' Standard marks K010 as the top-level table of this document. The three tables below
            ''' report Child.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Standard
                End Get
            End Property

#End Region

        End Class

        Partial Public Class SPRSLK009Table

            Inherits Specialized.ModelTable

#Region "Columns"

            ''' <summary>
            ''' PKEY is this row's own key, filled from RowIdentifier in InitRow. REFPKEY holds the
            ''' owning K010 row's PKEY and is the child side of the K010_SPRSLK009 relation.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only integer column and defaults to 0, so rows that never set it all
            ''' share index 0.
            ''' </summary>
            Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' VALUE comes with four companion columns that share its prefix and use the suffixes
            ''' FIC, QMODE, INFOCONDPARAM and DB. The two user-reference tables repeat this suffix
            ''' set for both ID and VALUE.
            ''' </summary>
            Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

#Region "Constructors"

            ''' <summary>
            ''' Parameterless path used by Clone: the table has a name and columns but no parent
            ''' table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("SPRSLK009")

                'Add Columns
                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Normal path: the K010Table is passed to the base constructor as the parent, which is
            ''' how CreateChildTables attaches this table.
            ''' </summary>
            Public Sub New(ByVal parentTable As K010Table)
                MyBase.New("SPRSLK009", parentTable)

                'Add Columns
                AddColumns()

                InitClass()
            End Sub

#End Region

            ''' <summary>
            ''' The copy starts from the parent-less constructor, as in K010Table.Clone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New SPRSLK009Table)
            End Function

#Region "Init of the structures / columns"

            ''' <summary>
            ''' The column order here matches the field order above. Keep both in step when adding a
            ''' column.
            ''' </summary>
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

            ''' <summary>
            ''' Each new child row takes its RowIdentifier as PKEY, so keys differ per row without a
            ''' shared seed. REFPKEY is left at its default of Nothing until the caller or the
            ''' relation sets it.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Same two-step creation as K010Table.NewRow: build the typed row owned by this table,
            ''' then seed its key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New SPRSLK009Row(Me))
            End Function

#End Region

#Region "Properties"


            ''' <summary>
            ''' Must stay in step with the class that NewRow instantiates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(SPRSLK009Table.SPRSLK009Row)
                End Get
            End Property
            ''' <summary>
            ''' Child tells the framework that this table hangs under K010 through the
            ''' K010_SPRSLK009 relation.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Child
                End Get
            End Property

#End Region

        End Class

        Partial Public Class USERDATAENIDBERTable

            Inherits Specialized.ModelTable

#Region "Columns"

            ''' <summary>
            ''' Same key pair as SPRSLK009: PKEY is the per-row key, and REFPKEY points at K010.PKEY
            ''' through the K010_USERDATAENIDBER relation.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' Two parallel groups follow, ID and VALUE. Each has a base column plus FIC, QMODE,
            ''' INFOCONDPARAM and DB variants, all strings defaulting to Nothing.
            ''' </summary>
            Public ReadOnly IDColumn As New Generic.ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New Generic.ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New Generic.ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

#Region "Constructors"

            ''' <summary>
            ''' Parent-less constructor reached only through Clone in this file.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")

                'Add Columns
                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Called from K010Table.CreateChildTables with the owning table. The name passed here
            ''' is the one the K010_USERDATAENIDBER relation looks up.
            ''' </summary>
            Public Sub New(ByVal parentTable As K010Table)
                MyBase.New("USERDATAENIDBER", parentTable)

                'Add Columns
                AddColumns()

                InitClass()
            End Sub

#End Region

            ''' <summary>
            ''' Clones start bare, without a parent, as in the other tables.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable)
            End Function

#Region "Init of the structures / columns"

            ''' <summary>
            ''' Thirteen columns, added in field order: the key pair, IDX, then the ID group, then
            ''' the VALUE group.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' New rows are keyed by their own RowIdentifier, exactly as in SPRSLK009Table.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds the typed USERDATAENIDBERRow and seeds its key through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

#End Region

#Region "Properties"


            ''' <summary>
            ''' Must match the row class that NewRow builds.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATAENIDBERTable.USERDATAENIDBERRow)
                End Get
            End Property
            ''' <summary>
            ''' Reported as Child because rows here only exist under a K010 row through REFPKEY.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Child
                End Get
            End Property

#End Region

        End Class

        Partial Public Class USERDATZUIDBERTable

            Inherits Specialized.ModelTable

#Region "Columns"

            ''' <summary>
            ''' Column layout identical to USERDATAENIDBERTable. A schema change to one of the two
            ''' user-reference tables usually needs the same change in the other.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX defaults to 0, as in the other two child tables.
            ''' </summary>
            Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As New Generic.ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New Generic.ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New Generic.ModelColumn(Of String)("IDDB", Nothing)
            ''' <summary>
            ''' The VALUE group repeats the suffix set used by the ID group above it.
            ''' </summary>
            Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

#Region "Constructors"

            ''' <summary>
            ''' Parent-less constructor for Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")

                'Add Columns
                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Attached to K010 by CreateChildTables. The table name given here must match the name
            ''' used in the K010_USERDATZUIDBER relation.
            ''' </summary>
            Public Sub New(ByVal parentTable As K010Table)
                MyBase.New("USERDATZUIDBER", parentTable)

                'Add Columns
                AddColumns()

                InitClass()
            End Sub

#End Region

            ''' <summary>
            ''' Clone goes through the parameterless constructor and so has no parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable)
            End Function

#Region "Init of the structures / columns"

            ''' <summary>
            ''' Same thirteen columns in the same order as USERDATAENIDBERTable.AddColumns.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' The per-row RowIdentifier becomes the key. REFPKEY is not set here.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds a USERDATZUIDBERRow owned by this table and seeds its key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

#End Region

#Region "Properties"


            ''' <summary>
            ''' Kept in step with the class NewRow returns.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATZUIDBERTable.USERDATZUIDBERRow)
                End Get
            End Property
            ''' <summary>
            ''' Child, like the other two tables linked to K010.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Child
                End Get
            End Property

#End Region

        End Class

#End Region

#Region "Rows"

        Partial Public Class K010RowView

            Inherits ModelRowView

            ''' <summary>
            ''' Every property below casts _container to K010View and passes that view's matching
            ''' column to the inherited [Get] or [Set]. If this row view sits in any other kind of
            ''' container, CType throws InvalidCastException on first access. DisplayName, from
            ''' System.ComponentModel, is the label shown by property grids and by
            ''' TypeDescriptor-based binding.
            ''' </summary>
            <DisplayName("BESCHREIBUNGEL01")> _
            Public Property K010_BESCHREIBUNGEL01() As String 'BESCHREIBUNGEL01
                Get
                    Return [Get](Of String)(CType(_container, K010View).K010_BESCHREIBUNGEL01Column)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(CType(_container, K010View).K010_BESCHREIBUNGEL01Column, newValue)
                End Set
            End Property
            ''' <summary>
            ''' The K010 properties are ordered by name, not by the table's column order.
            ''' DisplayName drops the K010_ prefix.
            ''' </summary>
            <DisplayName("BESCHREIBUNGEL02")> _
            Public Property K010_BESCHREIBUNGEL02() As String 'BESCHREIBUNGEL02
                Get
                    Return [Get](Of String)(CType(_container, K010View).K010_BESCHREIBUNGEL02Column)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(CType(_container, K010View).K010_BESCHREIBUNGEL02Column, newValue)
                End Set
            End Property
            ''' <summary>
            ''' Like every string property here, this returns whatever [Get] yields for the view
            ''' column, so a value never set comes back as that column's default.
            ''' </summary>
            <DisplayName("BESCHREIBUNGEL03")> _
            Public Property K010_BESCHREIBUNGEL03() As String 'BESCHREIBUNGEL03
                Get
                    Return [Get](Of String)(CType(_container, K010View).K010_BESCHREIBUNGEL03Column)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(CType(_container, K010View).K010_BESCHREIBUNGEL03Column, newValue)
                End Set
            End Property
            <DisplayName("BESCHREIBUNGEL04")> _
            Public Property K010_BESCHREIBUNGEL04() As String 'BESCHREIBUNGEL04
                Get
                    Return [Get](Of String)(CType(_container, K010View).K010_BESCHREIBUNGEL04Column)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(CType(_container, K010View).K010_BESCHREIBUNGEL04Column, newValue)
                End Set
            End Property
            <DisplayName("BESCHREIBUNGEL05")> _
            Public Property K010_BESCHREIBUNGEL05() As String 'BESCHREIBUNGEL05
                Get
                    Return [Get](Of String)(CType(_container, K010View).K010_BESCHREIBUNGEL05Column)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(CType(_container, K010View).K010_BESCHREIBUNGEL05Column, newValue)
                End Set
            End Property
            ''' <summary>
            ''' Reads and writes the view's K010_BEZEICHNUNG column, not K010Table.BEZEICHNUNGColumn
            ''' directly; the view supplies the column object.
            ''' </summary>
            <DisplayName("BEZEICHNUNG")> _
            Public Property K010_BEZEICHNUNG() As String 'BEZEICHNUNG
                Get
                    Return [Get](Of String)(CType(_container, K010View).K010_BEZEICHNUNGColumn)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(CType(_container, K010View).K010_BEZEICHNUNGColumn, newValue)
                End Set
            End Property
            ''' <summary>
            ''' The date properties are typed System.DateTime, matching the ModelColumn(Of DateTime)
            ''' columns in K010Table.
            ''' </summary>
            <DisplayName("DATUMÄN1")> _
            Public Property K010_DATUMÄN1() As System.DateTime 'DATUMÄN1
                Get
                    Return [Get](Of DateTime)(CType(_container, K010View).K010_DATUMÄN1Column)
                End Get
                Set(ByVal newValue As System.DateTime)
                    [Set](Of DateTime)(CType(_container, K010View).K010_DATUMÄN1Column, newValue)
                End Set
            End Property
            <DisplayName("DATUMÄN2")> _
            Public Property K010_DATUMÄN2() As System.DateTime 'DATUMÄN2
                Get
                    Return [Get](Of DateTime)(CType(_container, K010View).K010_DATUMÄN2Column)
                End Get
                Set(ByVal newValue As System.DateTime)
                    [Set](Of DateTime)(CType(_container, K010View).K010_DATUMÄN2Column, newValue)
                End Set
            End Property
            ''' <summary>
            ''' DATUMÄN3 follows the same pattern as DATUMÄN1 and DATUMÄN2, each paired with a
            ''' USERÄN column of the same number.
            ''' </summary>
            <DisplayName("DATUMÄN3")> _
            Public Property K010_DATUMÄN3() As System.DateTime 'DATUMÄN3
                Get
                    Return [Get](Of DateTime)(CType(_container, K010View).K010_DATUMÄN3Column)
                End Get
                Set(ByVal newValue As System.DateTime)
                    [Set](Of DateTime)(CType(_container, K010View).K010_DATUMÄN3Column, newValue)
                End Set
            End Property
            ''' <summary>
            ''' DATUMZU pairs with USERZU, separate from the three numbered date and user pairs.
            ''' </summary>
            <DisplayName("DATUMZU")> _
            Public Property K010_DATUMZU() As System.DateTime 'DATUMZU
                Get
                    Return [Get](Of DateTime)(CType(_container, K010View).K010_DATUMZUColumn)
                End Get
                Set(ByVal newValue As System.DateTime)
                    [Set](Of DateTime)(CType(_container, K010View).K010_DATUMZUColumn, newValue)
                End Set
            End Property
            ''' <summary>
            ''' The key is writable through the view. Nothing in this setter updates the REFPKEY
            ''' values of existing child rows.
            ''' </summary>
            <DisplayName("PKEY")> _
            Public Property K010_PKEY() As String 'PKEY
                Get
                    Return [Get](Of String)(CType(_container, K010View).K010_PKEYColumn)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(CType(_container, K010View).K010_PKEYColumn, newValue)
                End Set
            End Property
            ''' <summary>
            ''' The four RT_FIPASPRBEZEICHNUNG properties come first and the four RT_FIPASPRID
            ''' properties follow, because the list is alphabetical.
            ''' </summary>
            <DisplayName("RT_FIPASPRBEZEICHNUNG1")> _
            Public Property K010_RT_FIPASPRBEZEICHNUNG1() As String 'RT_FIPASPRBEZEICHNUNG1
                Get
                    Return [Get](Of String)(CType(_container, K010View).K010_RT_FIPASPRBEZEICHNUNG1Column)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(CType(_container, K010View).K010_RT_FIPASPRBEZEICHNUNG1Column, newValue)
                End Set
            End Property
            <DisplayName("RT_FIPASPRBEZEICHNUNG2")> _
            Public Property K010_RT_FIPASPRBEZEICHNUNG2() As String 'RT_FIPASPRBEZEICHNUNG2
                Get
                    Return [Get](Of String)(CType(_container, K010View).K010_RT_FIPASPRBEZEICHNUNG2Column)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(CType(_container, K010View).K010_RT_FIPASPRBEZEICHNUNG2Column, newValue)
                End Set
            End Property
            <DisplayName("RT_FIPASPRBEZEICHNUNG3")> _
            Public Property K010_RT_FIPASPRBEZEICHNUNG3() As String 'RT_FIPASPRBEZEICHNUNG3
                Get
                    Return [Get](Of String)(CType(_container, K010View).K010_RT_FIPASPRBEZEICHNUNG3Column)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(CType(_container, K010View).K010_RT_FIPASPRBEZEICHNUNG3Column, newValue)
                End Set
            End Property
            <DisplayName("RT_FIPASPRBEZEICHNUNG4")> _
            Public Property K010_RT_FIPASPRBEZEICHNUNG4() As String 'RT_FIPASPRBEZEICHNUNG4
                Get
                    Return [Get](Of String)(CType(_container, K010View).K010_RT_FIPASPRBEZEICHNUNG4Column)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(CType(_container, K010View).K010_RT_FIPASPRBEZEICHNUNG4Column, newValue)
                End Set
            End Property
            ''' <summary>
            ''' RT_FIPASPRID1 through RT_FIPASPRID4 each pair with the BEZEICHNUNG property of the
            ''' same number above.
            ''' </summary>
            <DisplayName("RT_FIPASPRID1")> _
            Public Property K010_RT_FIPASPRID1() As String 'RT_FIPASPRID1
                Get
                    Return [Get](Of String)(CType(_container, K010View).K010_RT_FIPASPRID1Column)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(CType(_container, K010View).K010_RT_FIPASPRID1Column, newValue)
                End Set
            End Property
            <DisplayName("RT_FIPASPRID2")> _
            Public Property K010_RT_FIPASPRID2() As String 'RT_FIPASPRID2
                Get
                    Return [Get](Of String)(CType(_container, K010View).K010_RT_FIPASPRID2Column)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(CType(_container, K010View).K010_RT_FIPASPRID2Column, newValue)
                End Set
            End Property
            <DisplayName("RT_FIPASPRID3")> _
            Public Property K010_RT_FIPASPRID3() As String 'RT_FIPASPRID3
                Get
                    Return [Get](Of String)(CType(_container, K010View).K010_RT_FIPASPRID3Column)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(CType(_container, K010View).K010_RT_FIPASPRID3Column, newValue)
                End Set
            End Property
            <DisplayName("RT_FIPASPRID4")> _
            Public Property K010_RT_FIPASPRID4() As String 'RT_FIPASPRID4
                Get
                    Return [Get](Of String)(CType(_container, K010View).K010_RT_FIPASPRID4Column)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(CType(_container, K010View).K010_RT_FIPASPRID4Column, newValue)
                End Set
            End Property
            ''' <summary>
            ''' The USERÄN properties carry the same numbers as the DATUMÄN dates they pair with.
            ''' </summary>
            <DisplayName("USERÄN1")> _
            Public Property K010_USERÄN1() As String 'USERÄN1
                Get
                    Return [Get](Of String)(CType(_container, K010View).K010_USERÄN1Column)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(CType(_container, K010View).K010_USERÄN1Column, newValue)
                End Set
            End Property
            <DisplayName("USERÄN2")> _
            Public Property K010_USERÄN2() As String 'USERÄN2
                Get
                    Return [Get](Of String)(CType(_container, K010View).K010_USERÄN2Column)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(CType(_container, K010View).K010_USERÄN2Column, newValue)
                End Set
            End Property
            <DisplayName("USERÄN3")> _
            Public Property K010_USERÄN3() As String 'USERÄN3
                Get
                    Return [Get](Of String)(CType(_container, K010View).K010_USERÄN3Column)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(CType(_container, K010View).K010_USERÄN3Column, newValue)
                End Set
            End Property
            ''' <summary>
            ''' USERZU is the last K010 field. The properties after it come from the SPRSLK009 child
            ''' through the view's SPRSLK009_ columns.
            ''' </summary>
            <DisplayName("USERZU")> _
            Public Property K010_USERZU() As String 'USERZU
                Get
                    Return [Get](Of String)(CType(_container, K010View).K010_USERZUColumn)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(CType(_container, K010View).K010_USERZUColumn, newValue)
                End Set
            End Property
            ''' <summary>
            ''' The display name SPRSLK009_DESC differs from the property name SPRSLK009_VALUE. Code
            ''' that matches properties by DisplayName must use SPRSLK009_DESC.
            ''' </summary>
            <DisplayName("SPRSLK009_DESC")> _
            Public Property SPRSLK009_VALUE() As String
                Get
                    Return [Get](Of String)(CType(_container, K010View).SPRSLK009_VALUEColumn)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(CType(_container, K010View).SPRSLK009_VALUEColumn, newValue)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is shown under the bare name SPRSLK009, so in a grid this column, not VALUE,
            ''' carries the child table's name.
            ''' </summary>
            <DisplayName("SPRSLK009")> _
            Public Property SPRSLK009_VALUEDB() As String
                Get
                    Return [Get](Of String)(CType(_container, K010View).SPRSLK009_VALUEDBColumn)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(CType(_container, K010View).SPRSLK009_VALUEDBColumn, newValue)
                End Set
            End Property

            ''' <summary>
            ''' The remaining SPRSLK009 properties keep display names equal to their property names.
            ''' </summary>
            <DisplayName("SPRSLK009_VALUEFIC")> _
            Public Property SPRSLK009_VALUEFIC() As String
                Get
                    Return [Get](Of String)(CType(_container, K010View).SPRSLK009_VALUEFICColumn)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(CType(_container, K010View).SPRSLK009_VALUEFICColumn, newValue)
                End Set
            End Property

            ''' <summary>
            ''' Only the VALUE group of SPRSLK009 is exposed here. Its PKEY, REFPKEY and IDX have no
            ''' property on this view, and neither do the two user-reference tables.
            ''' </summary>
            <DisplayName("SPRSLK009_VALUEINFOCONDPARAM")> _
            Public Property SPRSLK009_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(CType(_container, K010View).SPRSLK009_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(CType(_container, K010View).SPRSLK009_VALUEINFOCONDPARAMColumn, newValue)
                End Set
            End Property

            ''' <summary>
            ''' Like the others, this goes through a column the K010View must provide. A view
            ''' without SPRSLK009_VALUEQMODEColumn would fail when this property is accessed, not
            ''' when the row view is created.
            ''' </summary>
            <DisplayName("SPRSLK009_VALUEQMODE")> _
            Public Property SPRSLK009_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(CType(_container, K010View).SPRSLK009_VALUEQMODEColumn)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(CType(_container, K010View).SPRSLK009_VALUEQMODEColumn, newValue)
                End Set
            End Property

        End Class

#End Region

    End Class

End Namespace
