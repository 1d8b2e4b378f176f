' Defines a typed model view that joins a table keyed by PKEY with three child tables
' (BETRAGIDBER, BETRAGWSLIDBER, BETRAGDATIDBER) linked back through REFPKEY, and exposes their ID
' and VALUE columns as flat, string-typed view columns. BV_BETRAGIDBERTable, when built under a
' P5AKTETable, constructs the three child tables first and then the three PKEY-to-REFPKEY
' relations, because the relations look the children up by name. Each BV_BETRAGIDBERRow reaches
' its children through lookup properties that return the first child whose REFPKEY equals the
' row's PKEY. When no such child exists, these properties add one with a fresh GUID key, so a read
' can grow the child tables. The view's CreateColumns fetches the child tables by name and binds
' one view column per child column, and BV_BETRAGIDBERRowView reads and writes only through those
' bound columns.
Option Explicit On
Option Infer Off
Option Strict On

Namespace BaseTypes.PW.AKTEFHG
    Partial Public Class BV_BETRAGIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Table Reference"

        ''' <summary>
        ''' Table behind the view, holding IDX, PKEY and REFPKEY and owning the three child tables.
        ''' The child tables and their relations are created only when it is constructed under a
        ''' P5AKTETable; the parameterless constructor builds the columns alone. Its rows,
        ''' BV_BETRAGIDBERRow, are the entry point for the child lookups that create missing child
        ''' rows on demand.
        ''' </summary>
        Public Class BV_BETRAGIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Table Columns Declarations"

            ''' <summary>
            ''' IDX is the one Integer column, built with 0 as an extra constructor argument here
            ''' and in each child table, while the string columns are built from a name alone. The
            ''' row's IDX property goes through this field, so it must be assigned in both
            ''' constructors.
            ''' </summary>
            Public ReadOnly IDXColumn As ObroFen.Data.[Generic].ModelColumn(Of Integer)
            ''' <summary>
            ''' PKEY is the only column created with IsPKey set. Its value is what the three
            ''' relations and the child lookups in BV_BETRAGIDBERRow match against each child's
            ''' REFPKEY, so a row's PKEY decides which child rows it sees.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            ''' <summary>
            ''' None of the relations built in this table's constructor uses this column; it is
            ''' reached through the row's REFPKEY property.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ObroFen.Data.[Generic].ModelColumn(Of String)

#End Region

            ''' <summary>
            ''' Parameterless constructor, reached through Clone. It creates and adds the three
            ''' columns and calls InitClass, but it takes no parent table, builds no child tables
            ''' and defines no relations.
            ''' </summary>
            Protected Sub New()
                ' The base receives the table name BV_BETRAGIDBER, while every view built on this
                ' table passes the separate name P5AKTE_BV_BETRAGIDBER.
                MyBase.New("BV_BETRAGIDBER")

                'Create Columns
                IDXColumn = New ObroFen.Data.[Generic].ModelColumn(Of Integer)("IDX", 0)
                ' Both constructors create the same three columns; a column added to one must be
                ' added to the other and to AddColumns, or a table built by Clone would not match
                ' one built under a parent.
                PKEYColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("REFPKEY")

                ' Add Columns to table!
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor used inside the P5AKTE hierarchy. It registers with parentTable through
            ''' the base constructor. It then builds the columns, the child tables and the relations
            ''' in that order, and ends with InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New("BV_BETRAGIDBER", parentTable)

                'Create Columns
                IDXColumn = New ObroFen.Data.[Generic].ModelColumn(Of Integer)("IDX", 0)
                PKEYColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("REFPKEY")

                ' Add Columns to table!
                AddColumns()

                ' The child tables must exist before the relations below are defined. Each
                ' CreateRelation call resolves its child side through Column with a child table
                ' name, for example Column("BETRAGIDBER", "REFPKEY"), and that lookup by name
                ' depends on CreateChildTables having built the children with this table as
                ' parent.
                CreateChildTables()                'Define table relations
                ' Each relation pairs this table's PKEY with a child table's REFPKEY, and all
                ' three pass the same final True argument. For example, a row with PKEY "k1" is
                ' related to each BETRAGIDBER, BETRAGWSLIDBER and BETRAGDATIDBER row whose REFPKEY
                ' is "k1". The relation names join this table's name and the child's with an
                ' underscore.
                CreateRelation("BV_BETRAGIDBER_BETRAGIDBER", Columns.Column("PKEY"), Column("BETRAGIDBER", "REFPKEY"), True)
                CreateRelation("BV_BETRAGIDBER_BETRAGWSLIDBER", Columns.Column("PKEY"), Column("BETRAGWSLIDBER", "REFPKEY"), True)
                CreateRelation("BV_BETRAGIDBER_BETRAGDATIDBER", Columns.Column("PKEY"), Column("BETRAGDATIDBER", "REFPKEY"), True)
                ' InitClass runs last here as well, after the relations, which keeps the same
                ' closing step as the parameterless constructor and the child tables.
                InitClass()
            End Sub

            '*****************************************************************
            '*  Copy table structure (columns and relations)
            '*****************************************************************

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy is built through the parameterless constructor, so it gets the three
                ' columns but no parent table and no child tables or relations of its own. Only
                ' Expressions and ExtendedProperties are carried over, and no rows are copied.
                Dim result As ObroFen.Data.ModelTable = New BV_BETRAGIDBERView.BV_BETRAGIDBERTable
                Expressions.CopyTo(result.Expressions)
                ExtendedProperties.CopyTo(result.ExtendedProperties)
                Return result
            End Function

#Region "Add Columns to Table"

            ''' <summary>
            ''' Sets the column order in Columns as IDX, PKEY, REFPKEY, whereas the child tables add
            ''' PKEY first. It reads the column fields, so both constructors call it only after all
            ''' three fields are assigned.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(IDXColumn)
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
            End Sub

#End Region

            ''' <summary>
            ''' Overridable, so a derived table can build a different set of children. The three
            ''' locals are not read afterwards. What matters is that each child is constructed with
            ''' Me as parentTable, because the relation lookups by table name in the constructor
            ''' rely on these tables having been built that way.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim innerChildTable As BV_BETRAGIDBERView.BETRAGIDBERTable = New BV_BETRAGIDBERView.BETRAGIDBERTable(Me)
                Dim innerChildTable1 As BV_BETRAGIDBERView.BETRAGWSLIDBERTable = New BV_BETRAGIDBERView.BETRAGWSLIDBERTable(Me)
                Dim innerChildTable2 As BV_BETRAGIDBERView.BETRAGDATIDBERTable = New BV_BETRAGIDBERView.BETRAGDATIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Picks the view constructor from the runtime type of parentRow and passes
            ''' parentRelation along. For example, a P5AKTERowView parent produces a view through
            ''' the constructor that takes a P5AKTERowView, and a BV_BETRAGIDBERRow parent produces
            ''' one through the constructor that takes that row type.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' With no parent row the relation is ignored, and the view is built over this
                ' table through the constructor that takes the table itself.
                If (parentRow Is Nothing) Then
                    Return New BV_BETRAGIDBERView(Me)
                Else
                    ' The checks run in the order P5AKTERowView, P5AKTERow, BV_BETRAGIDBERRowView,
                    ' BV_BETRAGIDBERRow, and the first match wins. Each CType follows a TypeOf
                    ' test on the same type, so the cast cannot fail.
                    If (TypeOf parentRow Is P5AKTEView.P5AKTERowView) Then
                        Return New BV_BETRAGIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                    Else
                        If (TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow) Then
                            Return New BV_BETRAGIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                        Else
                            If (TypeOf parentRow Is BV_BETRAGIDBERView.BV_BETRAGIDBERRowView) Then
                                Return New BV_BETRAGIDBERView(CType(parentRow, BV_BETRAGIDBERView.BV_BETRAGIDBERRowView), parentRelation)
                            Else
                                If (TypeOf parentRow Is BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow) Then
                                    Return New BV_BETRAGIDBERView(CType(parentRow, BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow), parentRelation)
                                End If
                            End If
                        End If
                    End If
                End If
                ' Reached only when parentRow is not Nothing and matches none of the four types
                ' above.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            'Typed DataRow Creation
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Stamps the row's RowIdentifier into the primary key column as soon as the row is
                ' created, before any caller sets values. NewRow passes each new row through here,
                ' so a fresh row starts keyed by its RowIdentifier.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Creates the typed row bound to this table and runs it through InitRow. RowType
                ' below names the same type, and the two must change together.
                Return InitRow(New BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Must match the type NewRow creates, because the row accessors and the view's NewRow
            ''' cast to BV_BETRAGIDBERRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
                Get
                    ' This table reports TableModel, while all three child tables report
                    ' TableReference.
                    Return PatConstants.enumTableKind.TableModel
                End Get
            End Property

#Region "Inner Row Type Declaration"

            ''' <summary>
            ''' Typed row for BV_BETRAGIDBERTable. Its plain properties read and write the table's
            ''' column fields. The child-row properties resolve or create one child row in each
            ''' child table, and the paired value properties read and write through that child.
            ''' </summary>
            Public Class BV_BETRAGIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BV_BETRAGIDBERView.BV_BETRAGIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property IDX() As Integer
                    Get
                        ' Each accessor casts _container to BV_BETRAGIDBERTable to reach the
                        ' column field, so the cast runs on every get and set and throws
                        ' InvalidCastException if the row sits in a container of another type.
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BV_BETRAGIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BV_BETRAGIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property PKEY() As String
                    Get
                        ' This is the value the three child lookups below match on, so setting
                        ' PKEY changes which child rows this row finds.
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BV_BETRAGIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BV_BETRAGIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BV_BETRAGIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BV_BETRAGIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

#Region "Child Row Properties"

                ''' <summary>
                ''' Returns this row's BETRAGIDBER child, creating one if none exists. It looks the
                ''' child up through the REFPKEY index of the child table, keyed by this row's PKEY,
                ''' and returns the first match. If there is no match, it makes a new child, gives
                ''' it a GUID key, points its REFPKEY at this row and adds it to the table.
                ''' </summary>
                Public ReadOnly Property BETRAGIDBER_Row() As BETRAGIDBERTable.BETRAGIDBERRow
                    Get
                        ' The child table is resolved by the name BETRAGIDBER, the same name the
                        ' child table passes to its base constructor. The CType throws if that
                        ' name resolves to a table of another type.
                        Dim childTable As BV_BETRAGIDBERView.BETRAGIDBERTable = CType(Me.GetSafeChildTableProperties("BETRAGIDBER"), BV_BETRAGIDBERView.BETRAGIDBERTable)
                        ' Uses an index lookup instead of a scan, returning the rows whose REFPKEY
                        ' equals this row's PKEY. Example: for PKEY "k1", with child rows whose
                        ' REFPKEY values are "k1" and "k2", the collection holds only the "k1"
                        ' row.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        ' If several children match, only rows(0) is used. The other matching rows
                        ' stay in the table, but BETRAG and BETRAG_DESC do not see them.
                        If (rows.Count <> 0) Then
                            Return CType(rows(0), BV_BETRAGIDBERView.BETRAGIDBERTable.BETRAGIDBERRow)
                        End If
                        'create own child row
                        Dim row As BV_BETRAGIDBERView.BETRAGIDBERTable.BETRAGIDBERRow = CType(childTable.NewRow, BV_BETRAGIDBERView.BETRAGIDBERTable.BETRAGIDBERRow)
                        ' The "N" format yields 32 hexadecimal digits with no hyphens, and this
                        ' becomes the child's PKEY.
                        row.PKEY = System.Guid.NewGuid.ToString("N")
                        ' Setting REFPKEY to this row's PKEY is what lets the index lookup above
                        ' match this child on later reads.
                        row.REFPKEY = PKEY
                        ' This runs on any read that finds no child, so even the BETRAG and
                        ' BETRAG_DESC getters can insert a row. To test whether a child exists
                        ' without adding one, query the child table's REFPKEY index directly
                        ' instead of using this property.
                        childTable.AddRow(row)
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Exposes the child's VALUEDB as this row's value. The getter and the setter both
                ''' go through BETRAGIDBER_Row, so each access performs an index lookup and may
                ''' create the child row first.
                ''' </summary>
                Public Property BETRAG() As String
                    Get
                        Return BETRAGIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With BETRAGIDBER_Row
                            ' With evaluates BETRAGIDBER_Row only once, so the compare and both
                            ' writes act on the same child. The writes happen only when
                            ' Compare.String reports the stored VALUEDB and the new value as
                            ' different, so assigning a value it treats as equal leaves the child
                            ' untouched.
                            If (Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                ' VALUEDB and VALUE are set together, in that order, to the same
                                ' string. After this setter runs, BETRAG_DESC returns what BETRAG
                                ' returns, until VALUE is changed separately through the child row
                                ' or the view column.
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE, not VALUEDB. The two agree after a write through BETRAG, but VALUE
                ''' can be set on its own, so this result may differ from BETRAG. Like BETRAG, it
                ''' creates the child row if it is missing.
                ''' </summary>
                Public ReadOnly Property BETRAG_DESC() As String
                    Get
                        Return BETRAGIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same lookup-or-create pattern as BETRAGIDBER_Row, but against the BETRAGWSLIDBER
                ''' table. It returns the first child whose REFPKEY equals PKEY, or otherwise a new
                ''' child with a 32-digit GUID key, added on the spot.
                ''' </summary>
                Public ReadOnly Property BETRAGWSLIDBER_Row() As BETRAGWSLIDBERTable.BETRAGWSLIDBERRow
                    Get
                        Dim childTable As BV_BETRAGIDBERView.BETRAGWSLIDBERTable = CType(Me.GetSafeChildTableProperties("BETRAGWSLIDBER"), BV_BETRAGIDBERView.BETRAGWSLIDBERTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        If (rows.Count <> 0) Then
                            Return CType(rows(0), BV_BETRAGIDBERView.BETRAGWSLIDBERTable.BETRAGWSLIDBERRow)
                        End If
                        'create own child row
                        Dim row As BV_BETRAGIDBERView.BETRAGWSLIDBERTable.BETRAGWSLIDBERRow = CType(childTable.NewRow, BV_BETRAGIDBERView.BETRAGWSLIDBERTable.BETRAGWSLIDBERRow)
                        ' Each created child gets its own GUID, so the child rows made for one
                        ' parent row in the three tables have unrelated keys and share only
                        ' REFPKEY.
                        row.PKEY = System.Guid.NewGuid.ToString("N")
                        row.REFPKEY = PKEY
                        childTable.AddRow(row)
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Reads and writes VALUEDB of the BETRAGWSLIDBER child. Example: if VALUEDB holds
                ''' "y", setting "x" writes "x" into both VALUEDB and VALUE. Setting a value that
                ''' Compare.String finds equal to VALUEDB writes nothing.
                ''' </summary>
                Public Property BETRAGWSL() As String
                    Get
                        Return BETRAGWSLIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With BETRAGWSLIDBER_Row
                            ' The same change check as BETRAG, with With resolving the child once,
                            ' so the compare and both writes target the same BETRAGWSLIDBER row.
                            If (Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the BETRAGWSLIDBER child, creating the child first if it is
                ''' absent. It may therefore differ from BETRAGWSL when VALUE was written on its
                ''' own.
                ''' </summary>
                Public ReadOnly Property BETRAGWSL_DESC() As String
                    Get
                        Return BETRAGWSLIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Third use of the lookup-or-create pattern, this time for BETRAGDATIDBER. The
                ''' three child getters are independent, so reading one never creates rows in the
                ''' other two child tables.
                ''' </summary>
                Public ReadOnly Property BETRAGDATIDBER_Row() As BETRAGDATIDBERTable.BETRAGDATIDBERRow
                    Get
                        Dim childTable As BV_BETRAGIDBERView.BETRAGDATIDBERTable = CType(Me.GetSafeChildTableProperties("BETRAGDATIDBER"), BV_BETRAGIDBERView.BETRAGDATIDBERTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        If (rows.Count <> 0) Then
                            Return CType(rows(0), BV_BETRAGIDBERView.BETRAGDATIDBERTable.BETRAGDATIDBERRow)
                        End If
                        'create own child row
                        Dim row As BV_BETRAGIDBERView.BETRAGDATIDBERTable.BETRAGDATIDBERRow = CType(childTable.NewRow, BV_BETRAGIDBERView.BETRAGDATIDBERTable.BETRAGDATIDBERRow)
                        row.PKEY = System.Guid.NewGuid.ToString("N")
                        row.REFPKEY = PKEY
                        childTable.AddRow(row)
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Reads and writes VALUEDB of the BETRAGDATIDBER child with the same change check
                ''' as BETRAG and BETRAGWSL. All three setters write VALUEDB first and then VALUE.
                ''' </summary>
                Public Property BETRAGDAT() As String
                    Get
                        Return BETRAGDATIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With BETRAGDATIDBER_Row
                            If (Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Like the other _DESC properties, it returns VALUE and may add the child row.
                ''' There is no setter, so VALUE alone can only be written through the child row or
                ''' the view's BETRAGDATIDBER_VALUE column.
                ''' </summary>
                Public ReadOnly Property BETRAGDAT_DESC() As String
                    Get
                        Return BETRAGDATIDBER_Row.VALUE
                    End Get
                End Property
#End Region

            End Class

#End Region
        End Class

        ''' <summary>
        ''' Child table BETRAGIDBER, with rows keyed by PKEY and pointing to their parent through
        ''' REFPKEY. Besides IDX it carries paired ID and VALUE string columns. The parent row uses
        ''' VALUEDB and VALUE, and the view maps all ten ID and VALUE columns into columns of its
        ''' own.
        ''' </summary>
        Public Class BETRAGIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable


#Region "Table Columns Declarations"

            ''' <summary>
            ''' PKEY and REFPKEY lead the column list here, whereas IDX comes first in the parent
            ''' table. REFPKEY is the child column named in the parent's relation and indexed by the
            ''' parent row's lookup.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.[Generic].ModelColumn(Of Integer)
            ''' <summary>
            ''' The ten columns from ID through VALUEDB are the ones the view's CreateColumns binds,
            ''' one view column each. PKEY, REFPKEY and IDX get no view column.
            ''' </summary>
            Public ReadOnly IDColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            ''' <summary>
            ''' VALUEDB is what the parent row's BETRAG property reads, and VALUE is what
            ''' BETRAG_DESC reads.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ObroFen.Data.[Generic].ModelColumn(Of String)

#End Region

            ''' <summary>
            ''' Parameterless constructor, used by Clone. It builds the thirteen columns and calls
            ''' InitClass without registering under a parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BETRAGIDBER")

                'Create Columns
                PKEYColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.[Generic].ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("ID")
                IDFICColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("IDDB")
                VALUEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUEDB")

                ' Add Columns to table!
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor called from the parent's CreateChildTables. Passing parentTable to the
            ''' base is the only link made here. Unlike the parent table, this one creates no child
            ''' tables or relations of its own.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_BETRAGIDBERView.BV_BETRAGIDBERTable)
                MyBase.New("BETRAGIDBER", parentTable)

                'Create Columns
                PKEYColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.[Generic].ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("ID")
                IDFICColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("IDDB")
                VALUEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUEDB")

                ' Add Columns to table!
                AddColumns()

                InitClass()
            End Sub

            '*****************************************************************
            '*  Copy table structure (columns and relations)
            '*****************************************************************

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Returns a new, empty table built through the parameterless constructor, with
                ' Expressions and ExtendedProperties copied over. Rows and the parent link are not
                ' copied.
                Dim result As ObroFen.Data.ModelTable = New BV_BETRAGIDBERView.BETRAGIDBERTable
                Expressions.CopyTo(result.Expressions)
                ExtendedProperties.CopyTo(result.ExtendedProperties)
                Return result
            End Function

#Region "Add Columns to Table"

            ''' <summary>
            ''' Adds all thirteen columns. A column created in the constructors but left out here
            ''' would have a field but no place in Columns.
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

#End Region

            'Typed DataRow Creation
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Same key stamping as the parent table. When the parent row's lookup-or-create
                ' properties make a child, they overwrite this key with a GUID right after.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Creates the typed BETRAGIDBERRow. The parent row's BETRAGIDBER_Row casts the
                ' result of NewRow to this type, so the two must stay in step.
                Return InitRow(New BV_BETRAGIDBERView.BETRAGIDBERTable.BETRAGIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BV_BETRAGIDBERView.BETRAGIDBERTable.BETRAGIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
                Get
                    ' Marks the table as TableReference, the kind shared by all three child
                    ' tables.
                    Return PatConstants.enumTableKind.TableReference
                End Get
            End Property

#Region "Inner Row Type Declaration"

            ''' <summary>
            ''' Typed row for the BETRAGIDBER table. Each property is a direct Get or Set on the
            ''' matching column field of the container, which is cast to BETRAGIDBERTable on every
            ''' access.
            ''' </summary>
            Public Class BETRAGIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BV_BETRAGIDBERView.BETRAGIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' For children created by the parent row's lookup, this holds a 32-digit
                        ' GUID string that replaced the initial RowIdentifier.
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        ' Holds the owning parent row's PKEY, and the parent's index lookup
                        ' matches on this value. Changing it makes the child visible to whichever
                        ' parent row has the new value as its PKEY.
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        ' Written by the parent's BETRAG setter together with VALUEDB, and read by
                        ' BETRAG_DESC.
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        ' Read by the parent's BETRAG getter, and compared in its setter before
                        ' any write.
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region
        End Class

        ''' <summary>
        ''' Child table BETRAGWSLIDBER, with the same thirteen columns, the same key stamping and
        ''' the same TableReference kind as BETRAGIDBERTable. Only the table name and the row type
        ''' differ, so a column change made in one child table does not carry over to the others.
        ''' </summary>
        Public Class BETRAGWSLIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Table Columns Declarations"

            Public ReadOnly PKEYColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.[Generic].ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.[Generic].ModelColumn(Of String)

#End Region

            Protected Sub New()
                ' The name BETRAGWSLIDBER must match the name the parent uses in CreateRelation
                ' and in GetSafeChildTableProperties, and the name the view uses when it looks up
                ' tables in CreateColumns.
                MyBase.New("BETRAGWSLIDBER")

                'Create Columns
                PKEYColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.[Generic].ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("ID")
                IDFICColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("IDDB")
                VALUEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUEDB")

                ' Add Columns to table!
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Links to the parent table only through the base constructor. No relations are made
            ''' here, because the parent table defines them after building its children.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_BETRAGIDBERView.BV_BETRAGIDBERTable)
                MyBase.New("BETRAGWSLIDBER", parentTable)

                'Create Columns
                PKEYColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.[Generic].ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("ID")
                IDFICColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("IDDB")
                VALUEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUEDB")

                ' Add Columns to table!
                AddColumns()

                InitClass()
            End Sub

            '*****************************************************************
            '*  Copy table structure (columns and relations)
            '*****************************************************************

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Like the other Clone methods, it yields an empty, parentless table with the
                ' thirteen columns, plus copies of Expressions and ExtendedProperties.
                Dim result As ObroFen.Data.ModelTable = New BV_BETRAGIDBERView.BETRAGWSLIDBERTable
                Expressions.CopyTo(result.Expressions)
                ExtendedProperties.CopyTo(result.ExtendedProperties)
                Return result
            End Function

#Region "Add Columns to Table"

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

#End Region

            'Typed DataRow Creation
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' This row type is what BETRAGWSLIDBER_Row in the parent row casts the result of
                ' NewRow to.
                Return InitRow(New BV_BETRAGIDBERView.BETRAGWSLIDBERTable.BETRAGWSLIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BV_BETRAGIDBERView.BETRAGWSLIDBERTable.BETRAGWSLIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.TableReference
                End Get
            End Property

#Region "Inner Row Type Declaration"

            ''' <summary>
            ''' Typed row for BETRAGWSLIDBER, whose accessors cast the container to
            ''' BETRAGWSLIDBERTable on every access.
            ''' </summary>
            Public Class BETRAGWSLIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BV_BETRAGIDBERView.BETRAGWSLIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        ' Matched against the parent's PKEY by BETRAGWSLIDBER_Row, and set to that
                        ' PKEY when the parent creates this row.
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        ' Read by the parent's BETRAGWSL getter and compared in its setter before
                        ' VALUEDB and VALUE are both written.
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGWSLIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region
        End Class

        ''' <summary>
        ''' Child table BETRAGDATIDBER, laid out like the other two child tables, with the same
        ''' thirteen columns and the same TableReference kind.
        ''' </summary>
        Public Class BETRAGDATIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable


#Region "Table Columns Declarations"

            Public ReadOnly PKEYColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.[Generic].ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.[Generic].ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.[Generic].ModelColumn(Of String)

#End Region

            Protected Sub New()
                ' The name BETRAGDATIDBER is the key by which the parent's relation, the parent
                ' row's lookup and the view's CreateColumns find this table.
                MyBase.New("BETRAGDATIDBER")

                'Create Columns
                PKEYColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.[Generic].ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("ID")
                IDFICColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("IDDB")
                VALUEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUEDB")

                ' Add Columns to table!
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches to the parent table through the base constructor and then builds its
            ''' columns, with no child tables or relations.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_BETRAGIDBERView.BV_BETRAGIDBERTable)
                MyBase.New("BETRAGDATIDBER", parentTable)

                'Create Columns
                PKEYColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.[Generic].ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("ID")
                IDFICColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("IDDB")
                VALUEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.[Generic].ModelColumn(Of String)("VALUEDB")

                ' Add Columns to table!
                AddColumns()

                InitClass()
            End Sub

            '*****************************************************************
            '*  Copy table structure (columns and relations)
            '*****************************************************************

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Produces an empty, parentless copy through the parameterless constructor.
                Dim result As ObroFen.Data.ModelTable = New BV_BETRAGIDBERView.BETRAGDATIDBERTable
                Expressions.CopyTo(result.Expressions)
                ExtendedProperties.CopyTo(result.ExtendedProperties)
                Return result
            End Function

#Region "Add Columns to Table"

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

#End Region

            'Typed DataRow Creation
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The parent row's BETRAGDATIDBER_Row casts the result of this NewRow to
                ' BETRAGDATIDBERRow, so the two types must match.
                Return InitRow(New BV_BETRAGIDBERView.BETRAGDATIDBERTable.BETRAGDATIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BV_BETRAGIDBERView.BETRAGDATIDBERTable.BETRAGDATIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
                Get
                    ' TableReference, as for the other child tables.
                    Return PatConstants.enumTableKind.TableReference
                End Get
            End Property

#Region "Inner Row Type Declaration"

            ''' <summary>
            ''' Typed row for BETRAGDATIDBER, whose accessors cast the container to
            ''' BETRAGDATIDBERTable on every access.
            ''' </summary>
            Public Class BETRAGDATIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BV_BETRAGIDBERView.BETRAGDATIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        ' Holds the parent's PKEY, and BETRAGDATIDBER_Row finds this row by that
                        ' value.
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        ' Read by the parent's BETRAGDAT getter and compared in its setter.
                        Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView.BETRAGDATIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region
        End Class

#End Region

#Region "Table Columns Declarations"

        ''' <summary>
        ''' View columns, one for each ID and VALUE column of each child table, thirty in all. They
        ''' start as Nothing and are assigned only in CreateColumns, so the properties below and the
        ''' row view accessors return Nothing until that method has run.
        ''' </summary>
        Protected _BETRAGIDBER_IDColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGIDBER_IDFICColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGIDBER_IDQMODEColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGIDBER_IDDBColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGIDBER_VALUEColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGIDBER_VALUEFICColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGIDBER_VALUEQMODEColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGIDBER_VALUEDBColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGWSLIDBER_IDColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGWSLIDBER_IDFICColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGWSLIDBER_IDQMODEColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGWSLIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGWSLIDBER_IDDBColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGWSLIDBER_VALUEColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGWSLIDBER_VALUEFICColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGWSLIDBER_VALUEQMODEColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGWSLIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGWSLIDBER_VALUEDBColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGDATIDBER_IDColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGDATIDBER_IDFICColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGDATIDBER_IDQMODEColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGDATIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGDATIDBER_IDDBColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGDATIDBER_VALUEColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGDATIDBER_VALUEFICColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGDATIDBER_VALUEQMODEColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGDATIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)
        Protected _BETRAGDATIDBER_VALUEDBColumn As ObroFen.Data.[Generic].ModelColumn(Of String, String)

#End Region

        ''' <summary>
        ''' Each constructor passes the same view name, P5AKTE_BV_BETRAGIDBER. This one takes the
        ''' table itself instead of a parent row, and CreateView uses it when there is no parent
        ''' row.
        ''' </summary>
        Public Sub New(ByVal mt As BV_BETRAGIDBERView.BV_BETRAGIDBERTable)
            MyBase.New("P5AKTE_BV_BETRAGIDBER", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row constructors differ only in the parent type they accept. Each passes
        ''' parentRow and relation to the base unchanged, which lets CreateView choose one by the
        ''' parent's runtime type.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("P5AKTE_BV_BETRAGIDBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("P5AKTE_BV_BETRAGIDBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_BETRAGIDBERView.BV_BETRAGIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("P5AKTE_BV_BETRAGIDBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("P5AKTE_BV_BETRAGIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds the thirty view columns, binding each to a column of a child table. The child
        ''' tables are fetched by name from _tables and cast to their typed classes. A mismatched
        ''' type makes the cast throw InvalidCastException, and a lookup that yields Nothing makes
        ''' the first column access below throw NullReferenceException.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim BETRAGIDBER As BETRAGIDBERTable = CType(_tables.Value("BETRAGIDBER"), BETRAGIDBERTable)
            Dim BETRAGWSLIDBER As BETRAGWSLIDBERTable = CType(_tables.Value("BETRAGWSLIDBER"), BETRAGWSLIDBERTable)
            Dim BETRAGDATIDBER As BETRAGDATIDBERTable = CType(_tables.Value("BETRAGDATIDBER"), BETRAGDATIDBERTable)

            'Add columns to table
            _BETRAGIDBER_IDColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGIDBER_ID", BETRAGIDBER.IDColumn)
            ' Each column is added right after it is built, so Columns holds all ten BETRAGIDBER
            ' columns first, then the BETRAGWSLIDBER columns, then the BETRAGDATIDBER columns.
            ' Within each group the order is ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB, VALUE,
            ' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB.
            Columns.Add(_BETRAGIDBER_IDColumn)
            _BETRAGIDBER_IDFICColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGIDBER_IDFIC", BETRAGIDBER.IDFICColumn)
            Columns.Add(_BETRAGIDBER_IDFICColumn)
            _BETRAGIDBER_IDQMODEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGIDBER_IDQMODE", BETRAGIDBER.IDQMODEColumn)
            Columns.Add(_BETRAGIDBER_IDQMODEColumn)
            _BETRAGIDBER_IDINFOCONDPARAMColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGIDBER_IDINFOCONDPARAM", BETRAGIDBER.IDINFOCONDPARAMColumn)
            Columns.Add(_BETRAGIDBER_IDINFOCONDPARAMColumn)
            _BETRAGIDBER_IDDBColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGIDBER_IDDB", BETRAGIDBER.IDDBColumn)
            Columns.Add(_BETRAGIDBER_IDDBColumn)
            _BETRAGIDBER_VALUEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGIDBER_VALUE", BETRAGIDBER.VALUEColumn)
            Columns.Add(_BETRAGIDBER_VALUEColumn)
            _BETRAGIDBER_VALUEFICColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGIDBER_VALUEFIC", BETRAGIDBER.VALUEFICColumn)
            Columns.Add(_BETRAGIDBER_VALUEFICColumn)
            _BETRAGIDBER_VALUEQMODEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGIDBER_VALUEQMODE", BETRAGIDBER.VALUEQMODEColumn)
            Columns.Add(_BETRAGIDBER_VALUEQMODEColumn)
            _BETRAGIDBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGIDBER_VALUEINFOCONDPARAM", BETRAGIDBER.VALUEINFOCONDPARAMColumn)
            Columns.Add(_BETRAGIDBER_VALUEINFOCONDPARAMColumn)
            ' VALUEDB of BETRAGIDBER becomes the view column BETRAGIDBER_VALUEDB, which the row
            ' view shows under the display name BETRAGIDBER.
            _BETRAGIDBER_VALUEDBColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGIDBER_VALUEDB", BETRAGIDBER.VALUEDBColumn)
            Columns.Add(_BETRAGIDBER_VALUEDBColumn)
            ' The second group binds the ten BETRAGWSLIDBER columns with the same naming and
            ' order.
            _BETRAGWSLIDBER_IDColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGWSLIDBER_ID", BETRAGWSLIDBER.IDColumn)
            Columns.Add(_BETRAGWSLIDBER_IDColumn)
            _BETRAGWSLIDBER_IDFICColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGWSLIDBER_IDFIC", BETRAGWSLIDBER.IDFICColumn)
            Columns.Add(_BETRAGWSLIDBER_IDFICColumn)
            _BETRAGWSLIDBER_IDQMODEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGWSLIDBER_IDQMODE", BETRAGWSLIDBER.IDQMODEColumn)
            Columns.Add(_BETRAGWSLIDBER_IDQMODEColumn)
            _BETRAGWSLIDBER_IDINFOCONDPARAMColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGWSLIDBER_IDINFOCONDPARAM", BETRAGWSLIDBER.IDINFOCONDPARAMColumn)
            Columns.Add(_BETRAGWSLIDBER_IDINFOCONDPARAMColumn)
            _BETRAGWSLIDBER_IDDBColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGWSLIDBER_IDDB", BETRAGWSLIDBER.IDDBColumn)
            Columns.Add(_BETRAGWSLIDBER_IDDBColumn)
            _BETRAGWSLIDBER_VALUEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGWSLIDBER_VALUE", BETRAGWSLIDBER.VALUEColumn)
            Columns.Add(_BETRAGWSLIDBER_VALUEColumn)
            _BETRAGWSLIDBER_VALUEFICColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGWSLIDBER_VALUEFIC", BETRAGWSLIDBER.VALUEFICColumn)
            Columns.Add(_BETRAGWSLIDBER_VALUEFICColumn)
            _BETRAGWSLIDBER_VALUEQMODEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGWSLIDBER_VALUEQMODE", BETRAGWSLIDBER.VALUEQMODEColumn)
            Columns.Add(_BETRAGWSLIDBER_VALUEQMODEColumn)
            _BETRAGWSLIDBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGWSLIDBER_VALUEINFOCONDPARAM", BETRAGWSLIDBER.VALUEINFOCONDPARAMColumn)
            Columns.Add(_BETRAGWSLIDBER_VALUEINFOCONDPARAMColumn)
            _BETRAGWSLIDBER_VALUEDBColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGWSLIDBER_VALUEDB", BETRAGWSLIDBER.VALUEDBColumn)
            Columns.Add(_BETRAGWSLIDBER_VALUEDBColumn)
            ' The third group binds the ten BETRAGDATIDBER columns the same way.
            _BETRAGDATIDBER_IDColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGDATIDBER_ID", BETRAGDATIDBER.IDColumn)
            Columns.Add(_BETRAGDATIDBER_IDColumn)
            _BETRAGDATIDBER_IDFICColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGDATIDBER_IDFIC", BETRAGDATIDBER.IDFICColumn)
            Columns.Add(_BETRAGDATIDBER_IDFICColumn)
            _BETRAGDATIDBER_IDQMODEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGDATIDBER_IDQMODE", BETRAGDATIDBER.IDQMODEColumn)
            Columns.Add(_BETRAGDATIDBER_IDQMODEColumn)
            _BETRAGDATIDBER_IDINFOCONDPARAMColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGDATIDBER_IDINFOCONDPARAM", BETRAGDATIDBER.IDINFOCONDPARAMColumn)
            Columns.Add(_BETRAGDATIDBER_IDINFOCONDPARAMColumn)
            _BETRAGDATIDBER_IDDBColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGDATIDBER_IDDB", BETRAGDATIDBER.IDDBColumn)
            Columns.Add(_BETRAGDATIDBER_IDDBColumn)
            _BETRAGDATIDBER_VALUEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGDATIDBER_VALUE", BETRAGDATIDBER.VALUEColumn)
            Columns.Add(_BETRAGDATIDBER_VALUEColumn)
            _BETRAGDATIDBER_VALUEFICColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGDATIDBER_VALUEFIC", BETRAGDATIDBER.VALUEFICColumn)
            Columns.Add(_BETRAGDATIDBER_VALUEFICColumn)
            _BETRAGDATIDBER_VALUEQMODEColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGDATIDBER_VALUEQMODE", BETRAGDATIDBER.VALUEQMODEColumn)
            Columns.Add(_BETRAGDATIDBER_VALUEQMODEColumn)
            _BETRAGDATIDBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGDATIDBER_VALUEINFOCONDPARAM", BETRAGDATIDBER.VALUEINFOCONDPARAMColumn)
            Columns.Add(_BETRAGDATIDBER_VALUEINFOCONDPARAMColumn)
            _BETRAGDATIDBER_VALUEDBColumn = New ObroFen.Data.[Generic].ModelColumn(Of String, String)("BETRAGDATIDBER_VALUEDB", BETRAGDATIDBER.VALUEDBColumn)
            Columns.Add(_BETRAGDATIDBER_VALUEDBColumn)
        End Sub

#Region "Column Properties"

        ''' <summary>
        ''' Read-only access to the view column fields, each of which returns Nothing until
        ''' CreateColumns has assigned it. The row view casts its container to BV_BETRAGIDBERView
        ''' and reads one of these properties on each Get and Set.
        ''' </summary>
        Public ReadOnly Property BETRAGIDBER_IDColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGIDBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGIDBER_IDFICColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGIDBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGIDBER_IDQMODEColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGIDBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGIDBER_IDINFOCONDPARAMColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGIDBER_IDDBColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGIDBER_IDDBColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGIDBER_VALUEColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGIDBER_VALUEFICColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGIDBER_VALUEQMODEColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGIDBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGIDBER_VALUEDBColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGIDBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Accessors for the BETRAGWSLIDBER group, with the same contract as the BETRAGIDBER group
        ''' above.
        ''' </summary>
        Public ReadOnly Property BETRAGWSLIDBER_IDColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGWSLIDBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGWSLIDBER_IDFICColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGWSLIDBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGWSLIDBER_IDQMODEColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGWSLIDBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGWSLIDBER_IDINFOCONDPARAMColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGWSLIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGWSLIDBER_IDDBColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGWSLIDBER_IDDBColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGWSLIDBER_VALUEColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGWSLIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGWSLIDBER_VALUEFICColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGWSLIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGWSLIDBER_VALUEQMODEColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGWSLIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGWSLIDBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGWSLIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGWSLIDBER_VALUEDBColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGWSLIDBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Accessors for the BETRAGDATIDBER group, assigned in the last block of CreateColumns.
        ''' </summary>
        Public ReadOnly Property BETRAGDATIDBER_IDColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGDATIDBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGDATIDBER_IDFICColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGDATIDBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGDATIDBER_IDQMODEColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGDATIDBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGDATIDBER_IDINFOCONDPARAMColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGDATIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGDATIDBER_IDDBColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGDATIDBER_IDDBColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGDATIDBER_VALUEColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGDATIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGDATIDBER_VALUEFICColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGDATIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGDATIDBER_VALUEQMODEColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGDATIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGDATIDBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGDATIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGDATIDBER_VALUEDBColumn() As ObroFen.Data.[Generic].ModelColumn(Of String, String)
            Get
                Return _BETRAGDATIDBER_VALUEDBColumn
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Wraps an inner table row in a BV_BETRAGIDBERRowView bound to this view. innerRow must be
        ''' a BV_BETRAGIDBERRow, because any other row type makes the CType throw
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BV_BETRAGIDBERView.BV_BETRAGIDBERRowView(Me, CType(innerRow, BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow))
        End Function

        ''' <summary>
        ''' Must stay in step with the type that NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_BETRAGIDBERView.BV_BETRAGIDBERRowView)
            End Get
        End Property

    End Class

#Region "RowView"

    Partial Public Class BV_BETRAGIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class BV_BETRAGIDBERRowView
            Inherits ObroFen.Data.ModelRowView

#Region "Properties"

            ''' <summary>
            ''' Each property pairs a DisplayName with a view column bound in CreateColumns. Most
            ''' display names equal the column name, but the VALUE columns are shown with a _DESC
            ''' suffix and the VALUEDB columns under the bare table name. This matches the row's
            ''' BETRAG/BETRAG_DESC pairing of VALUEDB and VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("BETRAGIDBER_ID")>
            Public Property BETRAGIDBER_ID() As String
                Get
                    ' The cast of _container to BV_BETRAGIDBERView runs on every access and throws
                    ' InvalidCastException if this row view belongs to another view type.
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGIDBER_IDColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGIDBER_IDColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BETRAGIDBER_IDFIC")>
            Public Property BETRAGIDBER_IDFIC() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGIDBER_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGIDBER_IDFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BETRAGIDBER_IDQMODE")>
            Public Property BETRAGIDBER_IDQMODE() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGIDBER_IDQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BETRAGIDBER_IDINFOCONDPARAM")>
            Public Property BETRAGIDBER_IDINFOCONDPARAM() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BETRAGIDBER_IDDB")>
            Public Property BETRAGIDBER_IDDB() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGIDBER_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGIDBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as BETRAGIDBER_DESC although it reads the VALUE column, the same column that
            ''' the row's BETRAG_DESC reads.
            ''' </summary>
            <System.ComponentModel.DisplayName("BETRAGIDBER_DESC")>
            Public Property BETRAGIDBER_VALUE() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes only VALUE. Unlike the row's BETRAG setter, it neither touches
                    ' VALUEDB nor compares first, so the two columns can hold different values
                    ' after an edit here.
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BETRAGIDBER_VALUEFIC")>
            Public Property BETRAGIDBER_VALUEFIC() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BETRAGIDBER_VALUEQMODE")>
            Public Property BETRAGIDBER_VALUEQMODE() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BETRAGIDBER_VALUEINFOCONDPARAM")>
            Public Property BETRAGIDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown under the bare table name BETRAGIDBER, and it is the VALUEDB column that the
            ''' row's BETRAG property reads.
            ''' </summary>
            <System.ComponentModel.DisplayName("BETRAGIDBER")>
            Public Property BETRAGIDBER_VALUEDB() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes VALUEDB alone, with no change check and no copy into VALUE, unlike
                    ' BV_BETRAGIDBERRow.BETRAG.
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' BETRAGWSLIDBER group, bound to the columns from the second block of CreateColumns
            ''' and using the same display-name pattern.
            ''' </summary>
            <System.ComponentModel.DisplayName("BETRAGWSLIDBER_ID")>
            Public Property BETRAGWSLIDBER_ID() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BETRAGWSLIDBER_IDFIC")>
            Public Property BETRAGWSLIDBER_IDFIC() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BETRAGWSLIDBER_IDQMODE")>
            Public Property BETRAGWSLIDBER_IDQMODE() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BETRAGWSLIDBER_IDINFOCONDPARAM")>
            Public Property BETRAGWSLIDBER_IDINFOCONDPARAM() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BETRAGWSLIDBER_IDDB")>
            Public Property BETRAGWSLIDBER_IDDB() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as BETRAGWSLIDBER_DESC. It reads VALUE, the column that BETRAGWSL_DESC reads
            ''' on the row side.
            ''' </summary>
            <System.ComponentModel.DisplayName("BETRAGWSLIDBER_DESC")>
            Public Property BETRAGWSLIDBER_VALUE() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes VALUE only, leaving VALUEDB as it was.
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BETRAGWSLIDBER_VALUEFIC")>
            Public Property BETRAGWSLIDBER_VALUEFIC() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BETRAGWSLIDBER_VALUEQMODE")>
            Public Property BETRAGWSLIDBER_VALUEQMODE() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BETRAGWSLIDBER_VALUEINFOCONDPARAM")>
            Public Property BETRAGWSLIDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown under the name BETRAGWSLIDBER. It is the VALUEDB column behind the row's
            ''' BETRAGWSL property.
            ''' </summary>
            <System.ComponentModel.DisplayName("BETRAGWSLIDBER")>
            Public Property BETRAGWSLIDBER_VALUEDB() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes VALUEDB without copying it into VALUE and without a change check.
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' BETRAGDATIDBER group, bound to the columns from the last block of CreateColumns.
            ''' </summary>
            <System.ComponentModel.DisplayName("BETRAGDATIDBER_ID")>
            Public Property BETRAGDATIDBER_ID() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BETRAGDATIDBER_IDFIC")>
            Public Property BETRAGDATIDBER_IDFIC() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BETRAGDATIDBER_IDQMODE")>
            Public Property BETRAGDATIDBER_IDQMODE() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BETRAGDATIDBER_IDINFOCONDPARAM")>
            Public Property BETRAGDATIDBER_IDINFOCONDPARAM() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BETRAGDATIDBER_IDDB")>
            Public Property BETRAGDATIDBER_IDDB() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as BETRAGDATIDBER_DESC. It reads VALUE, the column that BETRAGDAT_DESC reads
            ''' on the row side.
            ''' </summary>
            <System.ComponentModel.DisplayName("BETRAGDATIDBER_DESC")>
            Public Property BETRAGDATIDBER_VALUE() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes VALUE only, so BETRAGDATIDBER_VALUEDB keeps its previous value.
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BETRAGDATIDBER_VALUEFIC")>
            Public Property BETRAGDATIDBER_VALUEFIC() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BETRAGDATIDBER_VALUEQMODE")>
            Public Property BETRAGDATIDBER_VALUEQMODE() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BETRAGDATIDBER_VALUEINFOCONDPARAM")>
            Public Property BETRAGDATIDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown under the name BETRAGDATIDBER. It is the VALUEDB column behind the row's
            ''' BETRAGDAT property.
            ''' </summary>
            <System.ComponentModel.DisplayName("BETRAGDATIDBER")>
            Public Property BETRAGDATIDBER_VALUEDB() As String
                Get
                    Return MyBase.[Get](CType(Me._container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes VALUEDB alone. To keep VALUE in step, as BETRAGDAT does,
                    ' BETRAGDATIDBER_VALUE must be set as well.
                    MyBase.[Set](CType(Me._container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEDBColumn, value)
                End Set
            End Property

#End Region

        End Class

    End Class

#End Region

End Namespace
