' Exposes the FILT table through a view named "QERYST01_FILT", which republishes seventeen of the
' table's string columns under FILT_-prefixed names and leaves PKEY, REFPKEY and IDX out. The
' nested FILTTable builds twenty typed columns plus a GUID "¤RowIdentifier" column and tags VALUE1
' to VALUE12 with ColFunction codes. When it is given a QERYST01 parent table, it also creates the
' FILT_VALUEST00 child table and a relation to it. CreateView picks a view constructor from the
' parent row's runtime type, and InitRow fills each new table row's primary key from its row
' identifier. FILTRow and FILTRowView give typed access by casting their container to FILTTable or
' FILTView.
Imports PatConstants
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Collections.Generic
Imports ObroFen.Core
Imports ObroFen.AppLocalization
Imports System.ComponentModel

Namespace BaseTypes.PS.QERY

    Partial Public Class FILTView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Class Members"

        ''' <summary>
        ''' View-level wrapper columns, one per projected table column. Each stays Nothing until
        ''' CreateColumns assigns it, so the public column properties and every FILTRowView accessor
        ''' depend on CreateColumns having run first.
        ''' </summary>
        Protected _FILT_VALUEColumn As ModelColumn(Of String, String)
        Protected _FILT_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _FILT_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _FILT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _FILT_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _FILT_VALUE1Column As ModelColumn(Of String, String)
        Protected _FILT_VALUE2Column As ModelColumn(Of String, String)
        Protected _FILT_VALUE3Column As ModelColumn(Of String, String)
        Protected _FILT_VALUE4Column As ModelColumn(Of String, String)
        Protected _FILT_VALUE5Column As ModelColumn(Of String, String)
        Protected _FILT_VALUE6Column As ModelColumn(Of String, String)
        Protected _FILT_VALUE7Column As ModelColumn(Of String, String)
        Protected _FILT_VALUE8Column As ModelColumn(Of String, String)
        Protected _FILT_VALUE9Column As ModelColumn(Of String, String)
        Protected _FILT_VALUE10Column As ModelColumn(Of String, String)
        Protected _FILT_VALUE11Column As ModelColumn(Of String, String)
        Protected _FILT_VALUE12Column As ModelColumn(Of String, String)


#End Region

#Region "Construction"

        ''' <summary>
        ''' Builds a root view directly over a FILTTable, and CreateView uses this overload when no
        ''' parent row is given. The five overloads pass the same view name, so they differ only in
        ''' what the view is anchored to.
        ''' </summary>
        Public Sub New(ByVal mt As FILTView.FILTTable)
            ' The literal "QERYST01_FILT" is repeated in all five constructors, so any change to
            ' the view name has to be made in each of them.
            MyBase.New("QERYST01_FILT", mt)

        End Sub

        ''' <summary>
        ''' Anchors the view to a QERYST01 row view through the given relation. CreateView picks
        ''' this overload when the parent row is a QERYST01RowView.
        ''' </summary>
        Public Sub New(ByVal parentRow As QERYST01View.QERYST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("QERYST01_FILT", parentRow, relation)

        End Sub

        ''' <summary>
        ''' Same as the previous overload, but for a QERYST01 table row rather than its row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As QERYST01View.QERYST01Table.QERYST01Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("QERYST01_FILT", parentRow, relation)

        End Sub

        ''' <summary>
        ''' Accepts a FILT row view as parent, so a FILT view can be opened beneath another FILT row
        ''' through the supplied relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As FILTView.FILTRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("QERYST01_FILT", parentRow, relation)

        End Sub

        ''' <summary>
        ''' Table-row counterpart of the FILTRowView overload. CreateView selects it when the parent
        ''' is a FILTRow.
        ''' </summary>
        Public Sub New(ByVal parentRow As FILTView.FILTTable.FILTRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("QERYST01_FILT", parentRow, relation)

        End Sub

#End Region

#Region "Column Routines"

        ''' <summary>
        ''' Creates the view's columns by wrapping the matching columns of the table stored under
        ''' the key "FILT" in _tables, which is the same name FILTTable passes to its base
        ''' constructor. Each wrapper gets a FILT_-prefixed name and is added to Columns in the
        ''' order below, and that order sets the view's column order. Only the value columns are
        ''' wrapped; PKEY, REFPKEY, IDX and the row identifier are not projected.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' A table must be registered under "FILT" and must be a FILTTable, because the typed
            ' column fields read below exist only on that class.
            Dim t As FILTView.FILTTable = _tables.Value("FILT")

            ' Each field assignment is paired with a Columns.Add so that the public property and
            ' the Columns collection hold the same wrapper. Adding a column therefore needs a
            ' field, a line pair here, and a property in the Column Names region.
            _FILT_VALUEColumn = New ModelColumn(Of String, String)("FILT_VALUE", t.VALUEColumn)
            Columns.Add(_FILT_VALUEColumn)
            _FILT_VALUEFICColumn = New ModelColumn(Of String, String)("FILT_VALUEFIC", t.VALUEFICColumn)
            Columns.Add(_FILT_VALUEFICColumn)
            _FILT_VALUEQMODEColumn = New ModelColumn(Of String, String)("FILT_VALUEQMODE", t.VALUEQMODEColumn)
            Columns.Add(_FILT_VALUEQMODEColumn)
            _FILT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FILT_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn)
            Columns.Add(_FILT_VALUEINFOCONDPARAMColumn)
            _FILT_VALUEDBColumn = New ModelColumn(Of String, String)("FILT_VALUEDB", t.VALUEDBColumn)
            Columns.Add(_FILT_VALUEDBColumn)
            ' VALUE1 to VALUE12 are wrapped in numeric order. This method does not set the
            ' ColFunction tags from FILTTable.AddColumns on these wrappers.
            _FILT_VALUE1Column = New ModelColumn(Of String, String)("FILT_VALUE1", t.VALUE1Column)
            Columns.Add(_FILT_VALUE1Column)
            _FILT_VALUE2Column = New ModelColumn(Of String, String)("FILT_VALUE2", t.VALUE2Column)
            Columns.Add(_FILT_VALUE2Column)
            _FILT_VALUE3Column = New ModelColumn(Of String, String)("FILT_VALUE3", t.VALUE3Column)
            Columns.Add(_FILT_VALUE3Column)
            _FILT_VALUE4Column = New ModelColumn(Of String, String)("FILT_VALUE4", t.VALUE4Column)
            Columns.Add(_FILT_VALUE4Column)
            _FILT_VALUE5Column = New ModelColumn(Of String, String)("FILT_VALUE5", t.VALUE5Column)
            Columns.Add(_FILT_VALUE5Column)
            _FILT_VALUE6Column = New ModelColumn(Of String, String)("FILT_VALUE6", t.VALUE6Column)
            Columns.Add(_FILT_VALUE6Column)
            _FILT_VALUE7Column = New ModelColumn(Of String, String)("FILT_VALUE7", t.VALUE7Column)
            Columns.Add(_FILT_VALUE7Column)
            _FILT_VALUE8Column = New ModelColumn(Of String, String)("FILT_VALUE8", t.VALUE8Column)
            Columns.Add(_FILT_VALUE8Column)
            _FILT_VALUE9Column = New ModelColumn(Of String, String)("FILT_VALUE9", t.VALUE9Column)
            Columns.Add(_FILT_VALUE9Column)
            _FILT_VALUE10Column = New ModelColumn(Of String, String)("FILT_VALUE10", t.VALUE10Column)
            Columns.Add(_FILT_VALUE10Column)
            _FILT_VALUE11Column = New ModelColumn(Of String, String)("FILT_VALUE11", t.VALUE11Column)
            Columns.Add(_FILT_VALUE11Column)
            _FILT_VALUE12Column = New ModelColumn(Of String, String)("FILT_VALUE12", t.VALUE12Column)
            Columns.Add(_FILT_VALUE12Column)

        End Sub

#End Region

#Region "Column Names"

        ''' <summary>
        ''' Each of these accessors returns the wrapper created in CreateColumns. The FILTRowView
        ''' properties read and write through them after casting their container to FILTView.
        ''' </summary>
        Public ReadOnly Property FILT_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _FILT_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property FILT_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _FILT_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property FILT_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _FILT_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property FILT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _FILT_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property FILT_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _FILT_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property FILT_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _FILT_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property FILT_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _FILT_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property FILT_VALUE3Column As ModelColumn(Of String, String)
            Get
                Return _FILT_VALUE3Column
            End Get
        End Property
        Public ReadOnly Property FILT_VALUE4Column As ModelColumn(Of String, String)
            Get
                Return _FILT_VALUE4Column
            End Get
        End Property
        Public ReadOnly Property FILT_VALUE5Column As ModelColumn(Of String, String)
            Get
                Return _FILT_VALUE5Column
            End Get
        End Property
        Public ReadOnly Property FILT_VALUE6Column As ModelColumn(Of String, String)
            Get
                Return _FILT_VALUE6Column
            End Get
        End Property
        Public ReadOnly Property FILT_VALUE7Column As ModelColumn(Of String, String)
            Get
                Return _FILT_VALUE7Column
            End Get
        End Property
        Public ReadOnly Property FILT_VALUE8Column As ModelColumn(Of String, String)
            Get
                Return _FILT_VALUE8Column
            End Get
        End Property
        Public ReadOnly Property FILT_VALUE9Column As ModelColumn(Of String, String)
            Get
                Return _FILT_VALUE9Column
            End Get
        End Property
        Public ReadOnly Property FILT_VALUE10Column As ModelColumn(Of String, String)
            Get
                Return _FILT_VALUE10Column
            End Get
        End Property
        Public ReadOnly Property FILT_VALUE11Column As ModelColumn(Of String, String)
            Get
                Return _FILT_VALUE11Column
            End Get
        End Property
        Public ReadOnly Property FILT_VALUE12Column As ModelColumn(Of String, String)
            Get
                Return _FILT_VALUE12Column
            End Get
        End Property

#End Region

#Region "View Routines"
        ''' <summary>
        ''' Wraps each inner row in a FILTRowView and passes this view as its owner, which the
        ''' FILTRowView accessors rely on when they cast their container to FILTView. If the row
        ''' type produced here changes, RowType must change to match.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New FILTView.FILTRowView(Me, innerRow)

        End Function


#End Region

#Region "Column Function Support"


#End Region

#Region "Typed RowType Support"
        ''' <summary>
        ''' Reports the row type built by NewRow above, so both must name FILTRowView.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(FILTView.FILTRowView)
            End Get
        End Property
#End Region


#Region "Table class"

        ''' <summary>
        ''' Table definition holding every stored column, including the key and index columns the
        ''' view does not project, plus the typed FILTRow. Of its two constructors, only the
        ''' parent-table one sets the TableKind extended property, creates the child table and
        ''' builds the relation.
        ''' </summary>
        Public Class FILTTable
            Inherits ObroFen.Data.Specialized.ModelTable


#Region " BasisTable Table Data "


            ''' <summary>
            ''' These fields are ReadOnly, so they can be assigned only in a constructor; that is
            ''' why both constructors repeat every assignment, since a shared helper method could
            ''' not set them. PKEY is the only column flagged IsPKey, and IDX is the only Integer
            ''' column.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ModelColumn(Of String)
            Public ReadOnly VALUE2Column As ModelColumn(Of String)
            Public ReadOnly VALUE3Column As ModelColumn(Of String)
            Public ReadOnly VALUE4Column As ModelColumn(Of String)
            Public ReadOnly VALUE5Column As ModelColumn(Of String)
            Public ReadOnly VALUE6Column As ModelColumn(Of String)
            Public ReadOnly VALUE7Column As ModelColumn(Of String)
            Public ReadOnly VALUE8Column As ModelColumn(Of String)
            Public ReadOnly VALUE9Column As ModelColumn(Of String)
            Public ReadOnly VALUE10Column As ModelColumn(Of String)
            Public ReadOnly VALUE11Column As ModelColumn(Of String)
            Public ReadOnly VALUE12Column As ModelColumn(Of String)

#End Region


#Region "Construction"
            ''' <summary>
            ''' Parameterless constructor used by Clone. It builds and adds the same columns but
            ''' sets no TableKind extended property, creates no child table and defines no relation.
            ''' It is Protected, so code outside this class and its subclasses must use the
            ''' parent-table overload.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FILT")
                ' BasisTable Columns
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                VALUE1Column = New ModelColumn(Of String)("VALUE1")
                VALUE2Column = New ModelColumn(Of String)("VALUE2")
                VALUE3Column = New ModelColumn(Of String)("VALUE3")
                VALUE4Column = New ModelColumn(Of String)("VALUE4")
                VALUE5Column = New ModelColumn(Of String)("VALUE5")
                VALUE6Column = New ModelColumn(Of String)("VALUE6")
                VALUE7Column = New ModelColumn(Of String)("VALUE7")
                VALUE8Column = New ModelColumn(Of String)("VALUE8")
                VALUE9Column = New ModelColumn(Of String)("VALUE9")
                VALUE10Column = New ModelColumn(Of String)("VALUE10")
                VALUE11Column = New ModelColumn(Of String)("VALUE11")
                VALUE12Column = New ModelColumn(Of String)("VALUE12")
                ' Call helper to add columns
                AddColumns()
                ' Initialize this instance of this class.
                InitClass()

            End Sub
            ''' <summary>
            ''' Builds the table under a QERYST01 parent, and the order of steps matters. The column
            ''' fields must be assigned before AddColumns registers them. AddColumns must add the
            ''' ¤RowIdentifier column, and CreateChildTables must create FILT_VALUEST00, before
            ''' CreateRelation looks up both of them. InitClass runs last, on the finished
            ''' structure.
            ''' </summary>
            Public Sub New(ByVal parentTable As QERYST01View.QERYST01Table)  ' parentTable  ... handles childables
                MyBase.New("FILT", parentTable)
                ' BasisTable Columns
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                VALUE1Column = New ModelColumn(Of String)("VALUE1")
                VALUE2Column = New ModelColumn(Of String)("VALUE2")
                VALUE3Column = New ModelColumn(Of String)("VALUE3")
                VALUE4Column = New ModelColumn(Of String)("VALUE4")
                VALUE5Column = New ModelColumn(Of String)("VALUE5")
                VALUE6Column = New ModelColumn(Of String)("VALUE6")
                VALUE7Column = New ModelColumn(Of String)("VALUE7")
                VALUE8Column = New ModelColumn(Of String)("VALUE8")
                VALUE9Column = New ModelColumn(Of String)("VALUE9")
                VALUE10Column = New ModelColumn(Of String)("VALUE10")
                VALUE11Column = New ModelColumn(Of String)("VALUE11")
                VALUE12Column = New ModelColumn(Of String)("VALUE12")

                ' Define any table-level custom properties
                ExtendedProperties("TableKind") = "fiNoBer"

                ' Call helper to add columns
                AddColumns()
                ' create child tables if any are listed
                CreateChildTables()
                ' create any relations
                CreateRelation("FILT_FILT_VALUEST00", Columns.Column("¤RowIdentifier"), Column("FILT_VALUEST00", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = ""
                ' Initialize this instance of this class.
                InitClass()
            End Sub
#End Region

#Region "Cloning"
            ''' <summary>
            ''' Creates a new FILTTable through the parameterless constructor and hands it to
            ''' InitClone. The new table starts without the TableKind property, child table and
            ''' relation that the parent-table constructor adds, unless InitClone supplies them.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New FILTView.FILTTable)
            End Function
#End Region


#Region "Aux Construction helper"

            ''' <summary>
            ''' Registers the typed column fields in Columns in a fixed order, tags VALUE1 to
            ''' VALUE12 with a ColFunction extended property right after each is added, and appends
            ''' a GUID column named "¤RowIdentifier". Both constructors call it once, after every
            ''' column field is assigned. Calling it earlier would pass Nothing to Columns.Add, and
            ''' calling it a second time would try to add the same columns again.
            ''' </summary>
            Protected Sub AddColumns()
                ' BasisTable Columns
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
                Columns.Add(VALUE1Column)
                ' The codes are stored as plain strings under the key "ColFunction". Only VALUE1
                ' to VALUE12 receive one; PKEY through VALUEDB get none.
                VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "SQCNTX"
                Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties("ColFunction") = "TMPL"
                Columns.Add(VALUE4Column)
                VALUE4Column.ExtendedProperties("ColFunction") = "CAPTIONS"
                Columns.Add(VALUE5Column)
                VALUE5Column.ExtendedProperties("ColFunction") = "XAML"
                Columns.Add(VALUE6Column)
                VALUE6Column.ExtendedProperties("ColFunction") = "HINT"
                Columns.Add(VALUE7Column)
                VALUE7Column.ExtendedProperties("ColFunction") = "Example"
                Columns.Add(VALUE8Column)
                VALUE8Column.ExtendedProperties("ColFunction") = "CMBCNTX"
                Columns.Add(VALUE9Column)
                VALUE9Column.ExtendedProperties("ColFunction") = "CMBQMODE"
                Columns.Add(VALUE10Column)
                VALUE10Column.ExtendedProperties("ColFunction") = "CMBCONDPA"
                Columns.Add(VALUE11Column)
                VALUE11Column.ExtendedProperties("ColFunction") = "FILTCTRLPKEY"
                Columns.Add(VALUE12Column)
                VALUE12Column.ExtendedProperties("ColFunction") = "EnableBoolOp"

                ' The row-identifier column is added last and has no typed field, so it is fetched
                ' back by table and column name to set its extended properties. It is the parent
                ' side of the FILT_FILT_VALUEST00 relation, so it must exist before that relation
                ' is created.
                Columns.Add(New ObroFen.Data.GuidColumn("¤RowIdentifier"))
                Dim uiColumn As ObroFen.Data.ModelColumn = Me.Column("FILT", "¤RowIdentifier")
                ' These extended properties are plain key/value entries: IsGuidColumn holds a
                ' Boolean and the other two hold strings.
                uiColumn.ExtendedProperties("Generator_ColumnVarNameInTable") = "_column_RowIdentifier"
                uiColumn.ExtendedProperties("IsGuidColumn") = True
                uiColumn.ExtendedProperties("Generator_UserColumnName") = "¤RowIdentifier"
            End Sub

            ''' <summary>
            ''' Creates the FILT_VALUEST00 child table with this table as its parent. The relation
            ''' built afterwards in the parent-table constructor looks that child up by the name
            ''' "FILT_VALUEST00". The method is Overridable, so a subclass can change which child
            ''' tables are built, but the relation still expects that child to exist.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim tS1_1 As FILT_VALUEST00View.FILT_VALUEST00Table = New FILT_VALUEST00View.FILT_VALUEST00Table(Me)
            End Sub
#End Region


#Region "View Creation"
            ''' <summary>
            ''' Chooses a view constructor from the runtime type of parentRow. Nothing yields a root
            ''' view over this table, each of the four known row types gets its matching overload
            ''' together with parentRelation, and any other row type goes to the base
            ''' implementation. For example, a QERYST01Row parent fails the Nothing and
            ''' QERYST01RowView tests and matches the third branch. A FILTRowView or FILTRow parent
            ''' produces a FILT view nested under a FILT row.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Dim v As ObroFen.Data.ModelView
                ' The Nothing check has to come first, because TypeOf on Nothing is False in every
                ' later test and a root request would otherwise fall through to the base method.
                If parentRow Is Nothing Then
                    v = New FILTView(Me)

                ElseIf TypeOf parentRow Is QERYST01View.QERYST01RowView Then
                    v = New FILTView(DirectCast(parentRow, QERYST01View.QERYST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is QERYST01View.QERYST01Table.QERYST01Row Then
                    v = New FILTView(DirectCast(parentRow, QERYST01View.QERYST01Table.QERYST01Row), parentRelation)
                ElseIf TypeOf parentRow Is FILTView.FILTRowView Then
                    v = New FILTView(DirectCast(parentRow, FILTView.FILTRowView), parentRelation)
                ElseIf TypeOf parentRow Is FILTView.FILTTable.FILTRow Then
                    v = New FILTView(DirectCast(parentRow, FILTView.FILTTable.FILTRow), parentRelation)
                Else
                    ' Row types not listed above are left to the base class. Adding a new parent
                    ' type needs both a branch here and a matching view constructor.
                    v = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return v
            End Function
#End Region

#Region "Typed Row Creation"

            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary key column, which is PKEY because it
            ''' is the only column flagged IsPKey. The value is assigned through the untyped
            ''' indexer. The same row is returned, so NewRow can wrap construction and
            ''' initialization in one expression.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Each row made through this method is a typed FILTRow whose key has already been
            ''' filled by InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New FILTView.FILTTable.FILTRow(Me))
            End Function
#End Region

#Region "Typed RowType Support"
            ''' <summary>
            ''' Matches the FILTRow type built by NewRow, just as the view's RowType matches
            ''' FILTRowView.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(FILTView.FILTTable.FILTRow)
                End Get
            End Property
#End Region
            ''' <summary>
            ''' Identifies the table as the FILT member of PatConstants.enumTableKind. This value
            ''' comes from the type itself; the parent-table constructor separately stores a
            ''' TableKind extended property.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return enumTableKind.FILT
                End Get
            End Property

            ''' <summary>
            ''' FILT_Row class
            ''' </summary>
            Public Class FILTRow
                Inherits ObroFen.Data.ModelRow

#Region " BasisTable  Row Accessors "

                ''' <summary>
                ''' Each accessor casts the row's container to FILTTable to reach the typed column
                ''' field, then reads or writes through the generic Get and Set. DirectCast throws
                ''' InvalidCastException if the container is any other table type.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, FILTView.FILTTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FILTView.FILTTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, FILTView.FILTTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FILTView.FILTTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX is read and written as Integer to match IDXColumn; every other accessor here
                ''' is a String.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, FILTView.FILTTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, FILTView.FILTTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE and VALUE1 to VALUE12 map one-to-one onto the table columns, and the view
                ''' exposes the same data under FILT_-prefixed names.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, FILTView.FILTTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FILTView.FILTTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, FILTView.FILTTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FILTView.FILTTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, FILTView.FILTTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FILTView.FILTTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, FILTView.FILTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FILTView.FILTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, FILTView.FILTTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FILTView.FILTTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE1 to VALUE12 carry the ColFunction tags set in AddColumns, but these
                ''' accessors treat them as plain strings.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, FILTView.FILTTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FILTView.FILTTable).VALUE1Column, value)
                    End Set
                End Property
                Public Property VALUE2 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, FILTView.FILTTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FILTView.FILTTable).VALUE2Column, value)
                    End Set
                End Property
                Public Property VALUE3 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, FILTView.FILTTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FILTView.FILTTable).VALUE3Column, value)
                    End Set
                End Property
                Public Property VALUE4 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, FILTView.FILTTable).VALUE4Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FILTView.FILTTable).VALUE4Column, value)
                    End Set
                End Property
                Public Property VALUE5 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, FILTView.FILTTable).VALUE5Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FILTView.FILTTable).VALUE5Column, value)
                    End Set
                End Property
                Public Property VALUE6 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, FILTView.FILTTable).VALUE6Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FILTView.FILTTable).VALUE6Column, value)
                    End Set
                End Property
                Public Property VALUE7 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, FILTView.FILTTable).VALUE7Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FILTView.FILTTable).VALUE7Column, value)
                    End Set
                End Property
                Public Property VALUE8 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, FILTView.FILTTable).VALUE8Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FILTView.FILTTable).VALUE8Column, value)
                    End Set
                End Property
                Public Property VALUE9 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, FILTView.FILTTable).VALUE9Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FILTView.FILTTable).VALUE9Column, value)
                    End Set
                End Property
                Public Property VALUE10 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, FILTView.FILTTable).VALUE10Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FILTView.FILTTable).VALUE10Column, value)
                    End Set
                End Property
                Public Property VALUE11 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, FILTView.FILTTable).VALUE11Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FILTView.FILTTable).VALUE11Column, value)
                    End Set
                End Property
                Public Property VALUE12 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, FILTView.FILTTable).VALUE12Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, FILTView.FILTTable).VALUE12Column, value)
                    End Set
                End Property
#End Region

                ''' <summary>
                ''' Create a new FILTRow.
                ''' </summary>
                Public Sub New(ByVal table As FILTView.FILTTable)
                    ' The accessors above expect this row's container to be the FILTTable passed
                    ' here.
                    MyBase.New(table)

                End Sub

            End Class
        End Class
#End Region


#Region "Row Data Accessors"

#Region "Row property Accessors"


#End Region
#End Region

#Region "Special Column Rowset Support"


#End Region

#Region "View Row Support"
        Partial Public Class FILTRowView
            Inherits ObroFen.Data.ModelRowView

#Region "Local column data accessors"

            ''' <summary>
            ''' Row-view accessors go through the view's wrapper columns rather than the table
            ''' columns, casting the container to FILTView, so a FILTRowView owned by any other view
            ''' type would fail that cast. Components that honour DisplayNameAttribute show
            ''' "FILT_DESC" for this property instead of its property name.
            ''' </summary>
            <DisplayName("FILT_DESC")>
            Public Property FILT_VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, FILTView).FILT_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, FILTView).FILT_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEFIC")>
            Public Property FILT_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, FILTView).FILT_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, FILTView).FILT_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")>
            Public Property FILT_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, FILTView).FILT_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, FILTView).FILT_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property FILT_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, FILTView).FILT_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, FILTView).FILT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Components that honour DisplayNameAttribute show "FILT" for this property, which
            ''' differs from both its property name and the underlying VALUEDB column name.
            ''' </summary>
            <DisplayName("FILT")>
            Public Property FILT_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, FILTView).FILT_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, FILTView).FILT_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' From VALUE1 onward, the display names drop the FILT_ prefix and match the table
            ''' column names.
            ''' </summary>
            <DisplayName("VALUE1")>
            Public Property FILT_VALUE1 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, FILTView).FILT_VALUE1Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, FILTView).FILT_VALUE1Column, value)
                End Set
            End Property

            <DisplayName("VALUE2")>
            Public Property FILT_VALUE2 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, FILTView).FILT_VALUE2Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, FILTView).FILT_VALUE2Column, value)
                End Set
            End Property

            <DisplayName("VALUE3")>
            Public Property FILT_VALUE3 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, FILTView).FILT_VALUE3Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, FILTView).FILT_VALUE3Column, value)
                End Set
            End Property

            <DisplayName("VALUE4")>
            Public Property FILT_VALUE4 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, FILTView).FILT_VALUE4Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, FILTView).FILT_VALUE4Column, value)
                End Set
            End Property

            <DisplayName("VALUE5")>
            Public Property FILT_VALUE5 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, FILTView).FILT_VALUE5Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, FILTView).FILT_VALUE5Column, value)
                End Set
            End Property

            <DisplayName("VALUE6")>
            Public Property FILT_VALUE6 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, FILTView).FILT_VALUE6Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, FILTView).FILT_VALUE6Column, value)
                End Set
            End Property

            <DisplayName("VALUE7")>
            Public Property FILT_VALUE7 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, FILTView).FILT_VALUE7Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, FILTView).FILT_VALUE7Column, value)
                End Set
            End Property

            <DisplayName("VALUE8")>
            Public Property FILT_VALUE8 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, FILTView).FILT_VALUE8Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, FILTView).FILT_VALUE8Column, value)
                End Set
            End Property

            <DisplayName("VALUE9")>
            Public Property FILT_VALUE9 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, FILTView).FILT_VALUE9Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, FILTView).FILT_VALUE9Column, value)
                End Set
            End Property

            <DisplayName("VALUE10")>
            Public Property FILT_VALUE10 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, FILTView).FILT_VALUE10Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, FILTView).FILT_VALUE10Column, value)
                End Set
            End Property

            <DisplayName("VALUE11")>
            Public Property FILT_VALUE11 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, FILTView).FILT_VALUE11Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, FILTView).FILT_VALUE11Column, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE12 is the last projected column. A thirteenth value column would need a table
            ''' field and constructor assignments, an AddColumns entry, a wrapper in CreateColumns,
            ''' a view property, and accessors in both FILTRow and FILTRowView.
            ''' </summary>
            <DisplayName("VALUE12")>
            Public Property FILT_VALUE12 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, FILTView).FILT_VALUE12Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, FILTView).FILT_VALUE12Column, value)
                End Set
            End Property

#End Region

        End Class
#End Region
    End Class
End Namespace
