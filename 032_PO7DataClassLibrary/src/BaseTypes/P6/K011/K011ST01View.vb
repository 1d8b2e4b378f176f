' Builds a flattened, typed view over a K011ST01 table and its two child tables, VST1 and VST2, so
' that each K011ST01 row can be read and edited together with the values of its children through
' one row view. K011ST01Table creates both child tables in its constructor and links its PKEY to
' their REFPKEY. CreateView picks a K011ST01View constructor from the parent row's type.
' CreateColumns then wraps chosen source columns in view columns with table-prefixed names, and
' K011ST01RowView reads and writes through those view columns. At row level, K011ST01Row reaches
' its VST1 or VST2 child through an index on REFPKEY and creates that child on first access.
' Option Strict Off lets the implicit casts below compile, such as the typed table locals taken
' from _tables and the Integer Count used as a condition.
Option Strict Off
Option Explicit On

Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Attributes
Imports ObroFen.Data.Generic
Imports ObroFen.Collections
Imports ObroFen.Collections.Generic

Namespace BaseTypes.P6.K011

#Region "K011 Tableview"

    Partial Public Class K011ST01View
        Inherits ObroFen.Data.Specialized.ModelView



#Region "Columns"

        'Columns K011ST01
        Protected _K011ST01_VIDColumn As ModelColumn(Of Short, Short)
        ''' <summary>
        ''' Like its neighbours, this field holds Nothing until CreateColumns assigns it, and the
        ''' getters below and every K011ST01RowView property read it through the view, so that
        ''' method must have run before any row view is used. Of the seven K011ST01Table columns,
        ''' only VID, VTXT and SPRACHE get a view column; PKEY, REFPKEY, REFPKEYMAIN and IDX stay
        ''' out of the view.
        ''' </summary>
        Protected _K011ST01_VTXTColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Both type arguments are Integer, to match the ModelColumn(Of Integer) SPRACHEColumn that
        ''' CreateColumns passes in; the VID pair is Short for the same reason.
        ''' </summary>
        Protected _K011ST01_SPRACHEColumn As ModelColumn(Of Integer, Integer)

        'Columns VST1
        Protected _VST1_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The VST1 fields mirror the five string columns of VST1Table that follow PKEY, REFPKEY
        ''' and IDX; those two keys and the index are not exposed in the view.
        ''' </summary>
        Protected _VST1_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _VST1_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _VST1_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' VALUEDB is the column that the row-level VST1 property reads and compares, while VALUE
        ''' is what VST1_DESC returns.
        ''' </summary>
        Protected _VST1_VALUEDBColumn As ModelColumn(Of String, String)

        'Columns VST2
        Protected _VST2_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The VST2 group repeats the VST1 group column for column; the VST2_ prefix keeps the view
        ''' names apart, because both source tables use identical column names.
        ''' </summary>
        Protected _VST2_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _VST2_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _VST2_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Pairs with VST2 VALUEDB, which the row-level VST2 property reads and writes.
        ''' </summary>
        Protected _VST2_VALUEDBColumn As ModelColumn(Of String, String)

#End Region
#Region "Constructors"

        ''' <summary>
        ''' Root view over a whole K011ST01Table, chosen by CreateView when no parent row is given;
        ''' all five constructors pass the same view name to the base.
        ''' </summary>
        Public Sub New(ByVal mt As K011ST01Table)
            'Only necessary if I define other typed rowviews
            MyBase.New("K011_K011ST01", mt)
        End Sub

        ''' <summary>
        ''' Shows K011ST01 rows related to a K011 row view through the given relation; CreateView
        ''' selects this overload when the parent is a K011RowView.
        ''' </summary>
        Public Sub New(ByVal parentRow As K011View.K011RowView, ByVal relation As ObroFen.Data.ModelRelation)
            'Only necessary if I define other typed rowviews
            MyBase.New("K011_K011ST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the overload above, but for a plain K011Row parent rather than its row view.
        ''' </summary>
        Public Sub New(parentRow As K011View.K011Table.K011Row, relation As ModelRelation)
            'Only necessary if I define other typed rowviews
            MyBase.New("K011_K011ST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Lets a row view of this same view type act as the parent of another K011ST01View,
        ''' reached through the given relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As K011ST01View.K011ST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
            'Only necessary if I define other typed rowviews
            MyBase.New("K011_K011ST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Parent is a raw K011ST01Row; CreateView reaches this overload only after the row-view
        ''' check before it has failed.
        ''' </summary>
        Public Sub New(parentRow As K011ST01View.K011ST01Table.K011ST01Row, relation As ModelRelation)
            'Only necessary if I define other typed rowviews
            MyBase.New("K011_K011ST01", parentRow, relation)
        End Sub

#End Region

#Region "CreateColumns"
        ''' <summary>
        ''' Wraps each exposed source column in a view column and registers it in this view. The
        ''' keys used with _tables are the same strings that the three table constructors pass to
        ''' MyBase.New.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            'Get References to the Tables
            Dim t01 As K011ST01Table = _tables.Value("K011ST01")
            ' Option Strict Off allows this implicit narrowing from whatever _tables.Value
            ' returns; if it yields Nothing, the first tv1 column access below throws.
            Dim tv1 As VST1Table = _tables.Value("VST1")
            Dim tv2 As VST2Table = _tables.Value("VST2")

            'Columns K011ST01
            _K011ST01_VIDColumn = New ModelColumn(Of Short, Short)("K011ST01_VID", t01.VIDColumn)
            ' Each view column is named after its table plus its source column, for example VID of
            ' K011ST01 becomes K011ST01_VID, and holds a reference to that source column.
            Me.Columns.Add(_K011ST01_VIDColumn)
            _K011ST01_VTXTColumn = New ModelColumn(Of String, String)("K011ST01_VTXT", t01.VTXTColumn)
            Me.Columns.Add(_K011ST01_VTXTColumn)
            _K011ST01_SPRACHEColumn = New ModelColumn(Of Integer, Integer)("K011ST01_SPRACHE", t01.SPRACHEColumn)
            Me.Columns.Add(_K011ST01_SPRACHEColumn)

            'Columns VST1
            _VST1_VALUEColumn = New ModelColumn(Of String, String)("VST1_VALUE", tv1.VALUEColumn)
            ' VALUE from VST1 becomes VST1_VALUE and VALUE from VST2 becomes VST2_VALUE, so the
            ' two same-named source columns stay apart in one view.
            Me.Columns.Add(_VST1_VALUEColumn)
            _VST1_VALUEFICColumn = New ModelColumn(Of String, String)("VST1_VALUEFIC", tv1.VALUEFICColumn)
            Me.Columns.Add(_VST1_VALUEFICColumn)
            _VST1_VALUEQMODEColumn = New ModelColumn(Of String, String)("VST1_VALUEQMODE", tv1.VALUEQMODEColumn)
            Me.Columns.Add(_VST1_VALUEQMODEColumn)
            _VST1_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VST1_VALUEINFOCONDPARAM", tv1.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_VST1_VALUEINFOCONDPARAMColumn)
            ' K011ST01RowView shows this column under the display name VST1, matching the
            ' row-level VST1 property, which also works on VALUEDB.
            _VST1_VALUEDBColumn = New ModelColumn(Of String, String)("VST1_VALUEDB", tv1.VALUEDBColumn)
            Me.Columns.Add(_VST1_VALUEDBColumn)

            'Columns VST2
            _VST2_VALUEColumn = New ModelColumn(Of String, String)("VST2_VALUE", tv2.VALUEColumn)
            Me.Columns.Add(_VST2_VALUEColumn)
            _VST2_VALUEFICColumn = New ModelColumn(Of String, String)("VST2_VALUEFIC", tv2.VALUEFICColumn)
            Me.Columns.Add(_VST2_VALUEFICColumn)
            _VST2_VALUEQMODEColumn = New ModelColumn(Of String, String)("VST2_VALUEQMODE", tv2.VALUEQMODEColumn)
            Me.Columns.Add(_VST2_VALUEQMODEColumn)
            _VST2_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VST2_VALUEINFOCONDPARAM", tv2.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_VST2_VALUEINFOCONDPARAMColumn)
            ' After this call the view holds thirteen columns: three from K011ST01 and five from
            ' each of the two child tables.
            _VST2_VALUEDBColumn = New ModelColumn(Of String, String)("VST2_VALUEDB", tv2.VALUEDBColumn)
            Me.Columns.Add(_VST2_VALUEDBColumn)

        End Sub
#End Region

#Region "Columns K011ST01"
        ''' <summary>
        ''' The read-only accessors hand out the view columns built in CreateColumns;
        ''' K011ST01RowView casts its container to this view and uses them for every Get and Set.
        ''' </summary>
        Public ReadOnly Property K011ST01_VIDColumn As ModelColumn(Of Short, Short)
            Get
                Return _K011ST01_VIDColumn
            End Get
        End Property
        Public ReadOnly Property K011ST01_VTXTColumn As ModelColumn(Of String, String)
            Get
                Return _K011ST01_VTXTColumn
            End Get
        End Property
        Public ReadOnly Property K011ST01_SPRACHEColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _K011ST01_SPRACHEColumn
            End Get
        End Property
#End Region

#Region "Columns VST1"
        ''' <summary>
        ''' The VST1 accessors return the view columns that wrap VST1Table columns and carry the
        ''' VST1_ prefix.
        ''' </summary>
        Public ReadOnly Property VST1_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _VST1_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property VST1_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _VST1_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property VST1_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VST1_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property VST1_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VST1_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property VST1_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _VST1_VALUEDBColumn
            End Get
        End Property
#End Region

#Region "Columns VST2"
        ''' <summary>
        ''' The VST2 accessors mirror the VST1 ones and return Nothing just the same if read before
        ''' CreateColumns.
        ''' </summary>
        Public ReadOnly Property VST2_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _VST2_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property VST2_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _VST2_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property VST2_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VST2_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property VST2_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VST2_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property VST2_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _VST2_VALUEDBColumn
            End Get
        End Property
#End Region

#Region "Create Rows"
        'Create the Rowviews
        Protected Overloads Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' Wraps a raw table row into the typed row view. CType throws InvalidCastException
            ' when innerRow is not a K011ST01Row, so this view works only with K011ST01 rows as
            ' inner rows.
            Return New K011ST01RowView(Me, CType(innerRow, K011ST01Table.K011ST01Row))
        End Function


        ''' <summary>
        ''' Reports the same row view type that NewRow creates; the two must be changed together if
        ''' the row view class is replaced.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(K011ST01RowView)
            End Get
        End Property

#End Region

#Region "K011ST01 Table"
        ''' <summary>
        ''' Table K011ST01 K011ST01 Tabelle
        ''' </summary>
        Public Class K011ST01Table
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' Marked as primary key. InitRow copies each new row's RowIdentifier into the primary
            ''' key column, and the relations in the public constructor link this column to REFPKEY
            ''' of VST1 and VST2.
            ''' </summary>
            Public Readonly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY and REFPKEYMAIN are plain string columns here; neither relation built in
            ''' this file uses them.
            ''' </summary>
            Public Readonly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public Readonly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
            Public Readonly IDXColumn As New ModelColumn(Of Integer)("IDX")
            ''' <summary>
            ''' VID, VTXT and SPRACHE are the only K011ST01 columns that CreateColumns puts into the
            ''' view.
            ''' </summary>
            Public Readonly VIDColumn As New ModelColumn(Of Short)("VID")
            Public Readonly VTXTColumn As New ModelColumn(Of String)("VTXT")
            Public Readonly SPRACHEColumn As New ModelColumn(Of Integer)("SPRACHE")

            ''' <summary>
            '''  Protected Constructor for clone
            ''' </summary>
            ''' <remarks>
            ''' Trivial if all Template parameters are Reference types
            ''' </remarks>
            Protected Sub New()
                ' The clone path builds columns only: unlike the public constructor, it creates no
                ' child tables and no relations.
                MyBase.New("K011ST01")
                AddColumns()
                ' InitClass runs last on both construction paths, after every column has been
                ' added.
                InitClass()
            End Sub

            ''' <summary>
            ''' Normal construction under a K011 table runs in four steps: columns first, then the
            ''' VST1 and VST2 child tables, then the two relations, and InitClass last.
            ''' </summary>
            Public Sub New(parentTable As K011View.K011Table)
                MyBase.New("K011ST01", parentTable)
                AddColumns()
                ' The relations below look up VST1 and VST2 columns by table name, so the child
                ' tables must already exist when CreateRelation is called.
                CreateChildTables()
                'Add any new relations
                MyBase.CreateRelation("K011ST01_VST1", MyBase.Columns.Column("PKEY"), MyBase.Column("VST1", "REFPKEY"), True)
                ' VST2 gets the identical PKEY to REFPKEY link under its own relation name, and
                ' VST2_Row relies on it the same way.
                MyBase.CreateRelation("K011ST01_VST2", MyBase.Columns.Column("PKEY"), MyBase.Column("VST2", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' InitClone Methode, definiert, dass bei Clone() eine neue Instanz dieser Tabelle erzeugt wird
            ''' </summary>
            ''' <returns> Eine neue Instanz dieser Tabelle</returns>
            ''' <remarks></remarks>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The instance comes from the protected constructor, so it carries this table's
                ' columns but no child tables or relations of its own when it is handed to
                ' InitClone.
                Return MyBase.InitClone(New K011ST01Table)
            End Function

            ''' <summary>
            ''' Both constructors call this, so a column added here reaches both the clone path and
            ''' the normal path; a new column also needs a typed property in K011ST01Row.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(REFPKEYMAINColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(VIDColumn)
                MyBase.Columns.Add(VTXTColumn)
                MyBase.Columns.Add(SPRACHEColumn)
            End Sub

            'Override in derived classes if there are childtables
            Protected Overridable Sub CreateChildTables()
                ' Each child table receives Me as its parent table, which its constructor passes
                ' to MyBase.New together with its own name, VST1 or VST2.
                Dim vst1 As VST1Table = New VST1Table(Me)
                Dim vst2 As VST2Table = New VST2Table(Me)
            End Sub


            ''' <summary>
            ''' Chooses the view constructor from the run-time type of parentRow. The checks run in
            ''' order and the first match wins; any parent type not listed falls back to the base
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' With no parent row, the view covers the whole table rather than only rows
                ' reached through a relation.
                If parentRow Is Nothing Then
                    Return New K011ST01View(Me)
                End If

                ' A K011 row view and a raw K011 row are distinct types, so each needs its own
                ' check and its own constructor overload.
                If TypeOf parentRow Is K011View.K011RowView Then
                    Return New K011ST01View(CType(parentRow, K011View.K011RowView), parentRelation)
                End If

                If TypeOf parentRow Is K011View.K011Table.K011Row Then
                    Return New K011ST01View(CType(parentRow, K011View.K011Table.K011Row), parentRelation)
                End If

                ' Parent rows of this same table are handled too: first as a row view, then as a
                ' raw row.
                If TypeOf parentRow Is K011ST01RowView Then
                    Return New K011ST01View(CType(parentRow, K011ST01RowView), parentRelation)
                End If

                If TypeOf parentRow Is K011ST01Table.K011ST01Row Then
                    Return New K011ST01View(CType(parentRow, K011ST01Table.K011ST01Row), parentRelation)
                End If

                ' Any other parent type, including rows of VST1 or VST2, goes to the base
                ' CreateView unchanged.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

#Region "NewRow"

            ''' <summary>
            ''' Gives each new row its RowIdentifier as primary key value, so it has a key before it
            ''' is added. VST1_Row and VST2_Row overwrite this key on their child rows with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                'Can be overridden in inherited classes
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' NewRow always passes through InitRow, so rows created here already carry a key.
                Return InitRow(New K011ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(K011ST01Row)
                End Get
            End Property
#End Region
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Only this table reports K011Main; both child tables report K011Values.
                    Return PatConstants.enumTableKind.K011Main
                End Get
            End Property

            ''' <summary>
            ''' Typed row of K011ST01Table. Every property casts _container to K011ST01Table to find
            ''' its column, so a K011ST01Row works only while it is held by that table type.
            ''' </summary>
            Public Class K011ST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As K011ST01Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' The column object is fetched from the container on every access; the row
                        ' keeps no reference of its own to it.
                        Return Me.Get(CType(Me._container, K011ST01Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(Me._container, K011ST01Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(Me._container, K011ST01Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(Me._container, K011ST01Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN As String
                    Get
                        Return Me.Get(CType(Me._container, K011ST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(Me._container, K011ST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(Me._container, K011ST01Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](CType(Me._container, K011ST01Table).IDXColumn, value)
                    End Set
                End Property
                Public Property VID As Short
                    Get
                        Return Me.Get(CType(Me._container, K011ST01Table).VIDColumn)
                    End Get
                    Set(value As Short)
                        Me.[Set](CType(Me._container, K011ST01Table).VIDColumn, value)
                    End Set
                End Property
                Public Property VTXT As String
                    Get
                        Return Me.Get(CType(Me._container, K011ST01Table).VTXTColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(Me._container, K011ST01Table).VTXTColumn, value)
                    End Set
                End Property
                Public Property SPRACHE As Integer
                    Get
                        Return Me.Get(CType(Me._container, K011ST01Table).SPRACHEColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](CType(Me._container, K011ST01Table).SPRACHEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Finds this row's VST1 child or creates one on the spot, so merely reading this
                ''' property, or VST1 or VST1_DESC, can add a row to the VST1 table.
                ''' </summary>
                Public ReadOnly Property VST1_Row As VST1Table.VST1Row
                    Get
                        ' The child table is fetched by the name VST1 and cast to VST1Table, which
                        ' is the table CreateChildTables built under that name.
                        Dim t As VST1Table = CType(Me.GetSafeChildTableProperties("VST1"), VST1Table)
                        ' Uses the table's index on REFPKEY instead of scanning rows; the lookup
                        ' key is this row's PKEY, the same pair that the K011ST01_VST1 relation
                        ' joins.
                        Dim index = t.IndexContainer.GetIndex(t.REFPKEYColumn)
                        Dim foundRows = index.Rows(Me.PKEY)
                        ' Count is an Integer used as a condition, so any non-zero count is
                        ' treated as found; when several children match, only the first one is
                        ' returned.
                        If foundRows.Count Then
                            Return foundRows(0)
                        End If
                        ' No child exists yet, so a new row is built through NewRow, which sets
                        ' its key to the RowIdentifier; the lines below then give it its own key
                        ' and link it.
                        Dim createdRow As VST1Table.VST1Row = t.NewRow
                        ' The RowIdentifier key set by InitRow is replaced with a new GUID in N
                        ' format, which is 32 hex digits without hyphens.
                        createdRow.PKEY = Guid.NewGuid.ToString("N")
                        ' The new row's REFPKEY is set to this row's PKEY, which is the value the
                        ' index lookup above searches for.
                        createdRow.REFPKEY = Me.PKEY
                        ' AddRow puts the row into the VST1 table before it is returned, so the
                        ' caller gets a row that is already part of the table.
                        t.AddRow(createdRow)
                        Return createdRow
                    End Get
                End Property
                ''' <summary>
                ''' Exposes the child's VALUEDB as if it were a column of this row; both getter and
                ''' setter go through VST1_Row and so create the child when it is missing.
                ''' </summary>
                Public Property VST1 As String
                    Get
                        Return VST1_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row As VST1Table.VST1Row = VST1_Row
                        ' Writes only when the new value differs from VALUEDB, as judged by
                        ' CommonFunctions.Compare.String, so setting the same value twice leaves
                        ' the row untouched.
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            ' Both columns receive the same value. For example, setting VST1 to
                            ' "A" on a row whose VALUEDB was "B" leaves VALUEDB and VALUE both at
                            ' "A", so VST1_DESC also returns "A" until VALUE is changed elsewhere.
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE rather than VALUEDB. Because this property is read-only, VALUE
                ''' changes only through the VST1 setter or directly on the child row.
                ''' </summary>
                Public ReadOnly Property VST1_DESC As String
                    Get
                        Return VST1_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Runs the same lookup-or-create logic as VST1_Row against the VST2 child table; a
                ''' change to one of them should be made to both.
                ''' </summary>
                Public ReadOnly Property VST2_Row As VST2Table.VST2Row
                    Get
                        ' The table is looked up by the name VST2, the name that VST2Table passes
                        ' to its base constructor.
                        Dim t As VST2Table = CType(Me.GetSafeChildTableProperties("VST2"), VST2Table)
                        Dim index = t.IndexContainer.GetIndex(t.REFPKEYColumn)
                        ' Any non-zero match count returns the first VST2 child and skips
                        ' creation.
                        Dim foundRows = index.Rows(Me.PKEY)
                        If foundRows.Count Then
                            Return foundRows(0)
                        End If
                        ' The new child starts with its RowIdentifier as key, and the next two
                        ' lines replace that key and link the child to this row.
                        Dim createdRow As VST2Table.VST2Row = t.NewRow
                        createdRow.PKEY = Guid.NewGuid.ToString("N")
                        createdRow.REFPKEY = Me.PKEY
                        t.AddRow(createdRow)
                        Return createdRow
                    End Get
                End Property
                ''' <summary>
                ''' Works on the VST2 child exactly as VST1 works on VST1: it reads VALUEDB and, on
                ''' change, writes VALUEDB and VALUE together.
                ''' </summary>
                Public Property VST2 As String
                    Get
                        Return VST2_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row As VST2Table.VST2Row = VST2_Row
                        ' An unchanged value writes nothing, so VALUE keeps whatever was set on it
                        ' directly.
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns the VST2 child's VALUE and creates the child if none exists yet.
                ''' </summary>
                Public ReadOnly Property VST2_DESC As String
                    Get
                        Return VST2_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

#End Region

#Region "VST1 Table"
        ''' <summary>
        ''' Table VST1, Alle Beziehugen zum Vorgang.
        ''' </summary>
        Public Class VST1Table
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' VST1Table has no REFPKEYMAIN column; its REFPKEY holds the PKEY of the owning
            ''' K011ST01 row.
            ''' </summary>
            Public Readonly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public Readonly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public Readonly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public Readonly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public Readonly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public Readonly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public Readonly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            ''' <summary>
            ''' VALUEDB and VALUE are the two columns that the parent row's VST1 setter writes
            ''' together.
            ''' </summary>
            Public Readonly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            '''  Protected Constructor for clone
            ''' </summary>
            ''' <remarks>
            ''' Trivial if all Template parameters are Reference types
            ''' </remarks>
            Protected Sub New()
                ' Clone path: columns only, with no parent table passed to the base.
                MyBase.New("VST1")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Only a K011ST01Table is accepted as parent; K011ST01Table.CreateChildTables calls
            ''' this constructor with Me.
            ''' </summary>
            Public Sub New(parentTable As K011ST01View.K011ST01Table)
                MyBase.New("VST1", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' InitClone Methode, definiert, dass bei Clone() eine neue Instanz dieser Tabelle erzeugt wird
            ''' </summary>
            ''' <returns> Eine neue Instanz dieser Tabelle</returns>
            ''' <remarks></remarks>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The protected constructor supplies columns and table name, without a parent
                ' table, before InitClone runs.
                Return MyBase.InitClone(New VST1Table)
            End Function

            ''' <summary>
            ''' Shared by both constructors, so column changes here affect both the clone path and
            ''' the normal path.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)
            End Sub

#Region "NewRow"

            ''' <summary>
            ''' Same key rule as in K011ST01Table: the RowIdentifier becomes the primary key, and
            ''' VST1_Row replaces it with a GUID right after NewRow returns.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                'Can be overridden in inherited classes
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every new VST1 row goes through InitRow, so it carries a key before any caller sees
            ''' it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VST1Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VST1Row)
                End Get
            End Property
#End Region
            ''' <summary>
            ''' Both child tables report K011Values, so TableKind alone does not tell VST1 from
            ''' VST2.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.K011Values
                End Get
            End Property

            ''' <summary>
            ''' Typed row of VST1Table. Its properties cast _container to VST1Table, so the row
            ''' works only inside that table type.
            ''' </summary>
            Public Class VST1Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As VST1Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY is the GUID written by VST1_Row when the parent row created this child.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(Me._container, VST1Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(Me._container, VST1Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(Me._container, VST1Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(Me._container, VST1Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(Me._container, VST1Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](CType(Me._container, VST1Table).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(Me._container, VST1Table).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(Me._container, VST1Table).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(Me._container, VST1Table).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(Me._container, VST1Table).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(Me._container, VST1Table).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(Me._container, VST1Table).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(Me._container, VST1Table).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(Me._container, VST1Table).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is what the parent row's VST1 property returns and compares against
                ''' before writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(Me._container, VST1Table).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(Me._container, VST1Table).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class

#End Region

#Region "VST2 Table"
        ''' <summary>
        ''' Table VST2, Alle Beziehugen zum Vorgang.
        ''' </summary>
        Public Class VST2Table
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' VST2Table duplicates VST1Table column for column, so code that handles one child
            ''' table finds the same column set on the other.
            ''' </summary>
            Public Readonly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public Readonly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public Readonly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public Readonly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public Readonly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public Readonly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public Readonly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public Readonly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            '''  Protected Constructor for clone
            ''' </summary>
            ''' <remarks>
            ''' Trivial if all Template parameters are Reference types
            ''' </remarks>
            Protected Sub New()
                MyBase.New("VST2")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from K011ST01Table.CreateChildTables with that table as parent, right after
            ''' VST1Table is created.
            ''' </summary>
            Public Sub New(parentTable As K011ST01View.K011ST01Table)
                MyBase.New("VST2", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' InitClone Methode, definiert, dass bei Clone() eine neue Instanz dieser Tabelle erzeugt wird
            ''' </summary>
            ''' <returns> Eine neue Instanz dieser Tabelle</returns>
            ''' <remarks></remarks>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' As with VST1, the clone starts from the protected constructor and so has no
                ' parent table.
                Return MyBase.InitClone(New VST2Table)
            End Function

            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)
            End Sub

#Region "NewRow"

            ''' <summary>
            ''' Same key rule as the other two tables; VST2_Row replaces this key with a GUID for
            ''' children it creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                'Can be overridden in inherited classes
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VST2Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VST2Row)
                End Get
            End Property
#End Region
            ''' <summary>
            ''' Same kind as VST1Table, so TableKind does not distinguish the two child tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.K011Values
                End Get
            End Property

            ''' <summary>
            ''' Typed row of VST2Table, with the same cast rule on _container as VST1Row.
            ''' </summary>
            Public Class VST2Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As VST2Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(Me._container, VST2Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(Me._container, VST2Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(Me._container, VST2Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(Me._container, VST2Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(Me._container, VST2Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](CType(Me._container, VST2Table).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(Me._container, VST2Table).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(Me._container, VST2Table).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(Me._container, VST2Table).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(Me._container, VST2Table).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(Me._container, VST2Table).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(Me._container, VST2Table).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(Me._container, VST2Table).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(Me._container, VST2Table).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is the column that the parent row's VST2 property reads and compares.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(Me._container, VST2Table).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(Me._container, VST2Table).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class

#End Region

#Region "K011ST01 RowView"
        Partial Public Class K011ST01RowView
            Inherits ModelRowView


            ''' <summary>
            ''' Each property here reads and writes through a view column of the containing
            ''' K011ST01View, so _container must be a K011ST01View whose CreateColumns has run.
            ''' DisplayName sets the name reported through component model metadata.
            ''' </summary>
            <System.ComponentModel.DisplayName("VID")>
            Public Property K011ST01_VID As Short
                Get
                    ' The view column wraps the VID column of K011ST01Table, so the value comes
                    ' from the underlying K011ST01 row.
                    Return Me.Get(CType(Me._container, K011ST01View).K011ST01_VIDColumn)
                End Get
                Set(value As Short)
                    Me.[Set](CType(Me._container, K011ST01View).K011ST01_VIDColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VTXT")>
            Public Property K011ST01_VTXT As String
                Get
                    Return Me.Get(CType(Me._container, K011ST01View).K011ST01_VTXTColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(Me._container, K011ST01View).K011ST01_VTXTColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("SPRACHE")>
            Public Property K011ST01_SPRACHE As Integer
                Get
                    ' Integer on both sides, matching the ModelColumn(Of Integer, Integer) view
                    ' column it uses.
                    Return Me.Get(CType(Me._container, K011ST01View).K011ST01_SPRACHEColumn)
                End Get
                Set(value As Integer)
                    Me.[Set](CType(Me._container, K011ST01View).K011ST01_SPRACHEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as VST1_DESC, the same name as the row-level property that returns VALUE,
            ''' while the value itself comes through the VST1_VALUE view column.
            ''' </summary>
            <System.ComponentModel.DisplayName("VST1_DESC")>
            Public Property VST1_VALUE As String
                Get
                    Return Me.Get(CType(Me._container, K011ST01View).VST1_VALUEColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(Me._container, K011ST01View).VST1_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' These three VST1 properties keep their view column names as display names.
            ''' </summary>
            <System.ComponentModel.DisplayName("VST1_VALUEFIC")>
            Public Property VST1_VALUEFIC As String
                Get
                    Return Me.Get(CType(Me._container, K011ST01View).VST1_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(Me._container, K011ST01View).VST1_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VST1_VALUEQMODE")>
            Public Property VST1_VALUEQMODE As String
                Get
                    Return Me.Get(CType(Me._container, K011ST01View).VST1_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(Me._container, K011ST01View).VST1_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VST1_VALUEINFOCONDPARAM")>
            Public Property VST1_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(Me._container, K011ST01View).VST1_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(Me._container, K011ST01View).VST1_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Displayed as VST1, matching the row-level VST1 property that also reads VALUEDB.
            ''' This setter, however, writes only the VST1_VALUEDB view column and does not also set
            ''' VALUE as the row-level setter does.
            ''' </summary>
            <System.ComponentModel.DisplayName("VST1")>
            Public Property VST1_VALUEDB As String
                Get
                    Return Me.Get(CType(Me._container, K011ST01View).VST1_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(Me._container, K011ST01View).VST1_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as VST2_DESC, mirroring VST1_VALUE for the VST2 child.
            ''' </summary>
            <System.ComponentModel.DisplayName("VST2_DESC")>
            Public Property VST2_VALUE As String
                Get
                    Return Me.Get(CType(Me._container, K011ST01View).VST2_VALUEColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(Me._container, K011ST01View).VST2_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' As for VST1, these VST2 properties keep their view column names as display names.
            ''' </summary>
            <System.ComponentModel.DisplayName("VST2_VALUEFIC")>
            Public Property VST2_VALUEFIC As String
                Get
                    Return Me.Get(CType(Me._container, K011ST01View).VST2_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(Me._container, K011ST01View).VST2_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VST2_VALUEQMODE")>
            Public Property VST2_VALUEQMODE As String
                Get
                    Return Me.Get(CType(Me._container, K011ST01View).VST2_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(Me._container, K011ST01View).VST2_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VST2_VALUEINFOCONDPARAM")>
            Public Property VST2_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(Me._container, K011ST01View).VST2_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(Me._container, K011ST01View).VST2_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Displayed as VST2. Like VST1_VALUEDB, it writes only the VALUEDB view column and
            ''' leaves VALUE unchanged.
            ''' </summary>
            <System.ComponentModel.DisplayName("VST2")>
            Public Property VST2_VALUEDB As String
                Get
                    Return Me.Get(CType(Me._container, K011ST01View).VST2_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(Me._container, K011ST01View).VST2_VALUEDBColumn, value)
                End Set
            End Property

        End Class
#End Region

    End Class

#End Region


End Namespace
