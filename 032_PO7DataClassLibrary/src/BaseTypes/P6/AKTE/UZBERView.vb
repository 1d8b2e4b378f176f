' Defines the UZBER data model in three layers. UZBERTable holds the stored columns and creates
' rows. UZBERView projects 25 of those columns under names prefixed "UZBER_". UZBERRowView gives
' one typed property per projected column. Rows start as UZBERTable.UZBERRow objects;
' UZBERView.NewRow wraps each one in a UZBERRowView, whose getters and setters reach the table
' data through the view's ModelColumn wrappers. UZBERTable.CreateView picks a view constructor
' from the runtime type of the parent row, so a view is either unparented or bound to an AKTE or
' UZBER parent row plus a relation. The view's column fields are filled only by CreateColumns, so
' the row view properties rely on that method having run.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Extensions
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Constants
Imports ObroFen.Collections.Generic
Imports PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView

Namespace BaseTypes.P6.AKTE

    ''' <summary>
    ''' View named "AKTE_UZBER" in all five constructors. It differs from the base only in which
    ''' table columns it projects and in the row wrapper type it produces, both fixed by the
    ''' overrides below.
    ''' </summary>
    Public Class UZBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' View-side column wrappers. Each one is created in CreateColumns from exactly one
        ''' UZBERTable column and stays Nothing until then. The public ...Column properties return
        ''' these fields as they are, and every UZBERRowView property goes through one of them.
        ''' </summary>
        Protected _UZBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _UZBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _UZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _UZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _UZBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' VALUE1 to VALUE20 follow one fixed pattern. Adding a VALUE21 would need a field and
        ''' property here, a ReadOnly field plus a line in both UZBERTable constructors, a line in
        ''' AddColumns, an assignment and Columns.Add in CreateColumns, and a property on both
        ''' UZBERRow and UZBERRowView.
        ''' </summary>
        Protected _UZBER_VALUE1Column As ModelColumn(Of String, String)
        Protected _UZBER_VALUE2Column As ModelColumn(Of String, String)
        Protected _UZBER_VALUE3Column As ModelColumn(Of String, String)
        Protected _UZBER_VALUE4Column As ModelColumn(Of String, String)
        Protected _UZBER_VALUE5Column As ModelColumn(Of String, String)
        Protected _UZBER_VALUE6Column As ModelColumn(Of String, String)
        Protected _UZBER_VALUE7Column As ModelColumn(Of String, String)
        Protected _UZBER_VALUE8Column As ModelColumn(Of String, String)
        Protected _UZBER_VALUE9Column As ModelColumn(Of String, String)
        Protected _UZBER_VALUE10Column As ModelColumn(Of String, String)
        Protected _UZBER_VALUE11Column As ModelColumn(Of String, String)
        Protected _UZBER_VALUE12Column As ModelColumn(Of String, String)
        Protected _UZBER_VALUE13Column As ModelColumn(Of String, String)
        Protected _UZBER_VALUE14Column As ModelColumn(Of String, String)
        Protected _UZBER_VALUE15Column As ModelColumn(Of String, String)
        Protected _UZBER_VALUE16Column As ModelColumn(Of String, String)
        Protected _UZBER_VALUE17Column As ModelColumn(Of String, String)
        Protected _UZBER_VALUE18Column As ModelColumn(Of String, String)
        Protected _UZBER_VALUE19Column As ModelColumn(Of String, String)
        Protected _UZBER_VALUE20Column As ModelColumn(Of String, String)

#Region "Constructors"
        ''' <summary>
        ''' Unparented view over a whole table. UZBERTable.CreateView uses this overload only when
        ''' parentRow is Nothing, and in that case it ignores the relation argument.
        ''' </summary>
        Public Sub New(ByVal mt As UZBERTable)
            MyBase.New("AKTE_UZBER", mt)
        End Sub

        ''' <summary>
        ''' The four parented overloads differ only in the static type of the parent row. Which one
        ''' runs is decided by the TypeOf chain in UZBERTable.CreateView, and each passes the same
        ''' view name, the row and the relation to the base unchanged.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTERowView, ByVal relation As ModelRelation)
            MyBase.New("AKTE_UZBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Takes the raw table row of an AKTE parent rather than its row view. CreateView reaches
        ''' this overload only when the parent is not an AKTERowView, because that check comes
        ''' first.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTETable.AKTERow, ByVal relation As ModelRelation)
            MyBase.New("AKTE_UZBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' A UZBER row may itself be the parent, so a UZBER view can be nested under a row of its
        ''' own kind. CreateView accepts both the row view and the raw row for this.
        ''' </summary>
        Public Sub New(ByVal parentRow As UZBERRowView, ByVal relation As ModelRelation)
            MyBase.New("AKTE_UZBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Raw-row counterpart of the UZBERRowView overload. CreateView uses it only after the
        ''' UZBERRowView check has failed.
        ''' </summary>
        Public Sub New(ByVal parentRow As UZBERTable.UZBERRow, ByVal relation As ModelRelation)
            MyBase.New("AKTE_UZBER", parentRow, relation)
        End Sub

#End Region

        ''' <summary>
        ''' Builds the 25 view columns, each tied to the table column of the same base name. Each
        ''' field is assigned and then added at once, so the view's column order follows the order
        ''' of the statements below. PKEY, REFPKEY and IDX are never projected, which is why
        ''' UZBERRowView has no properties for them.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The table is looked up under the key "UZBER", which matches the name UZBERTable
            ' passes to its base in both constructors. The entry must be a UZBERTable, because
            ' every statement below reads its typed column fields.
            Dim mt As UZBERTable = _tables("UZBER")

            ' Every view column name is the table column name with "UZBER_" in front, for example
            ' VALUE7 becomes UZBER_VALUE7. The two trailing arguments are Nothing for all 25
            ' columns.
            _UZBER_VALUEColumn = New ModelColumn(Of String, String)("UZBER_VALUE", mt.VALUEColumn, Nothing, Nothing)

            ' Assuming Columns is empty on entry, the resulting order is VALUE 0, VALUEFIC 1,
            ' VALUEQMODE 2, VALUEINFOCONDPARAM 3, VALUEDB 4, then VALUE1 to VALUE20 at positions 5
            ' to 24. Reordering these pairs changes any position-based access to the view.
            Columns.Add(_UZBER_VALUEColumn)

            _UZBER_VALUEFICColumn = New ModelColumn(Of String, String)("UZBER_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)

            Columns.Add(_UZBER_VALUEFICColumn)

            _UZBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("UZBER_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)

            Columns.Add(_UZBER_VALUEQMODEColumn)

            _UZBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UZBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)

            Columns.Add(_UZBER_VALUEINFOCONDPARAMColumn)

            ' This column is the one that UZBERRowView labels with the display name "UZBER", not
            ' "VALUEDB".
            _UZBER_VALUEDBColumn = New ModelColumn(Of String, String)("UZBER_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)

            Columns.Add(_UZBER_VALUEDBColumn)

            ' The numbered columns start here and run in ascending order. A column left out of
            ' this method still exists in the table but has no view column, and the matching
            ' UZBERRowView property would then read a Nothing field.
            _UZBER_VALUE1Column = New ModelColumn(Of String, String)("UZBER_VALUE1", mt.VALUE1Column, Nothing, Nothing)

            Columns.Add(_UZBER_VALUE1Column)

            _UZBER_VALUE2Column = New ModelColumn(Of String, String)("UZBER_VALUE2", mt.VALUE2Column, Nothing, Nothing)

            Columns.Add(_UZBER_VALUE2Column)

            _UZBER_VALUE3Column = New ModelColumn(Of String, String)("UZBER_VALUE3", mt.VALUE3Column, Nothing, Nothing)

            Columns.Add(_UZBER_VALUE3Column)

            _UZBER_VALUE4Column = New ModelColumn(Of String, String)("UZBER_VALUE4", mt.VALUE4Column, Nothing, Nothing)

            Columns.Add(_UZBER_VALUE4Column)

            _UZBER_VALUE5Column = New ModelColumn(Of String, String)("UZBER_VALUE5", mt.VALUE5Column, Nothing, Nothing)

            Columns.Add(_UZBER_VALUE5Column)

            _UZBER_VALUE6Column = New ModelColumn(Of String, String)("UZBER_VALUE6", mt.VALUE6Column, Nothing, Nothing)

            Columns.Add(_UZBER_VALUE6Column)

            _UZBER_VALUE7Column = New ModelColumn(Of String, String)("UZBER_VALUE7", mt.VALUE7Column, Nothing, Nothing)

            Columns.Add(_UZBER_VALUE7Column)

            _UZBER_VALUE8Column = New ModelColumn(Of String, String)("UZBER_VALUE8", mt.VALUE8Column, Nothing, Nothing)

            Columns.Add(_UZBER_VALUE8Column)

            _UZBER_VALUE9Column = New ModelColumn(Of String, String)("UZBER_VALUE9", mt.VALUE9Column, Nothing, Nothing)

            Columns.Add(_UZBER_VALUE9Column)

            _UZBER_VALUE10Column = New ModelColumn(Of String, String)("UZBER_VALUE10", mt.VALUE10Column, Nothing, Nothing)

            Columns.Add(_UZBER_VALUE10Column)

            _UZBER_VALUE11Column = New ModelColumn(Of String, String)("UZBER_VALUE11", mt.VALUE11Column, Nothing, Nothing)

            Columns.Add(_UZBER_VALUE11Column)

            _UZBER_VALUE12Column = New ModelColumn(Of String, String)("UZBER_VALUE12", mt.VALUE12Column, Nothing, Nothing)

            Columns.Add(_UZBER_VALUE12Column)

            _UZBER_VALUE13Column = New ModelColumn(Of String, String)("UZBER_VALUE13", mt.VALUE13Column, Nothing, Nothing)

            Columns.Add(_UZBER_VALUE13Column)

            _UZBER_VALUE14Column = New ModelColumn(Of String, String)("UZBER_VALUE14", mt.VALUE14Column, Nothing, Nothing)

            Columns.Add(_UZBER_VALUE14Column)

            _UZBER_VALUE15Column = New ModelColumn(Of String, String)("UZBER_VALUE15", mt.VALUE15Column, Nothing, Nothing)

            Columns.Add(_UZBER_VALUE15Column)

            _UZBER_VALUE16Column = New ModelColumn(Of String, String)("UZBER_VALUE16", mt.VALUE16Column, Nothing, Nothing)

            Columns.Add(_UZBER_VALUE16Column)

            _UZBER_VALUE17Column = New ModelColumn(Of String, String)("UZBER_VALUE17", mt.VALUE17Column, Nothing, Nothing)

            Columns.Add(_UZBER_VALUE17Column)

            _UZBER_VALUE18Column = New ModelColumn(Of String, String)("UZBER_VALUE18", mt.VALUE18Column, Nothing, Nothing)

            Columns.Add(_UZBER_VALUE18Column)

            _UZBER_VALUE19Column = New ModelColumn(Of String, String)("UZBER_VALUE19", mt.VALUE19Column, Nothing, Nothing)

            Columns.Add(_UZBER_VALUE19Column)

            ' Last projected column. Its view position is 24 when counting from 0 on an empty
            ' collection, as shown above.
            _UZBER_VALUE20Column = New ModelColumn(Of String, String)("UZBER_VALUE20", mt.VALUE20Column, Nothing, Nothing)

            Columns.Add(_UZBER_VALUE20Column)

        End Sub
        ''' <summary>
        ''' Returns the field exactly as CreateColumns left it, so a read before that method has run
        ''' yields Nothing. UZBERRowView.UZBER_VALUE casts its container to UZBERView and passes
        ''' this column to [Get] and [Set].
        ''' </summary>
        Public ReadOnly Property UZBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' Read by UZBERRowView.UZBER_VALUEFIC. Like every accessor here, it has no setter, so the
        ''' wrapper can only be replaced by running CreateColumns again.
        ''' </summary>
        Public ReadOnly Property UZBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property UZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property UZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' Wrapper for VALUEDB. The row view property that uses it carries the display name
        ''' "UZBER".
        ''' </summary>
        Public ReadOnly Property UZBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' VALUE1 to VALUE20 accessors below return their fields unchanged, in the same pattern as
        ''' the five named columns above.
        ''' </summary>
        Public ReadOnly Property UZBER_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property UZBER_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property UZBER_VALUE3Column As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUE3Column
            End Get
        End Property
        Public ReadOnly Property UZBER_VALUE4Column As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUE4Column
            End Get
        End Property
        Public ReadOnly Property UZBER_VALUE5Column As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUE5Column
            End Get
        End Property
        Public ReadOnly Property UZBER_VALUE6Column As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUE6Column
            End Get
        End Property
        Public ReadOnly Property UZBER_VALUE7Column As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUE7Column
            End Get
        End Property
        Public ReadOnly Property UZBER_VALUE8Column As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUE8Column
            End Get
        End Property
        Public ReadOnly Property UZBER_VALUE9Column As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUE9Column
            End Get
        End Property
        Public ReadOnly Property UZBER_VALUE10Column As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUE10Column
            End Get
        End Property
        Public ReadOnly Property UZBER_VALUE11Column As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUE11Column
            End Get
        End Property
        Public ReadOnly Property UZBER_VALUE12Column As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUE12Column
            End Get
        End Property
        Public ReadOnly Property UZBER_VALUE13Column As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUE13Column
            End Get
        End Property
        Public ReadOnly Property UZBER_VALUE14Column As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUE14Column
            End Get
        End Property
        Public ReadOnly Property UZBER_VALUE15Column As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUE15Column
            End Get
        End Property
        Public ReadOnly Property UZBER_VALUE16Column As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUE16Column
            End Get
        End Property
        Public ReadOnly Property UZBER_VALUE17Column As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUE17Column
            End Get
        End Property
        Public ReadOnly Property UZBER_VALUE18Column As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUE18Column
            End Get
        End Property
        Public ReadOnly Property UZBER_VALUE19Column As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUE19Column
            End Get
        End Property
        ''' <summary>
        ''' Last accessor. It is read only by UZBERRowView.UZBER_VALUE20.
        ''' </summary>
        Public ReadOnly Property UZBER_VALUE20Column As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUE20Column
            End Get
        End Property

        ''' <summary>
        ''' Row factory used by the base view: it wraps one table row in a UZBERRowView bound to
        ''' this view. The DirectCast throws InvalidCastException if innerRow is not a
        ''' UZBERTable.UZBERRow, so the view must only see rows from a UZBERTable.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New UZBERRowView(Me, DirectCast(innerRow, UZBERTable.UZBERRow))
        End Function

        ''' <summary>
        ''' Reports UZBERRowView, the same type that NewRow creates. The two must change together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(UZBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Table model with 28 columns: PKEY, REFPKEY and IDX, then the 25 value columns that the
        ''' view projects. All column fields are ReadOnly, so they can only be assigned in a
        ''' constructor, which is why both constructors repeat the same construction block before
        ''' calling AddColumns.
        ''' </summary>
        Public Class UZBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The only column marked IsPKey. InitRow fills it with the row identifier, so every
            ''' row from NewRow starts with a key.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Stored and exposed through UZBERRow.REFPKEY, but not marked as a key and not
            ''' projected by UZBERView.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' The only non-string column. It is constructed with 0 where the string columns get
            ''' Nothing, and it is exposed as Integer by UZBERRow.IDX.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' The five named value columns come before the numbered ones, both here and in
            ''' AddColumns.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            ''' <summary>
            ''' VALUE1 to VALUE20 are plain string columns. Each has a matching UZBER_VALUEn column
            ''' in the view.
            ''' </summary>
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
            Public ReadOnly VALUE13Column As ModelColumn(Of String)
            Public ReadOnly VALUE14Column As ModelColumn(Of String)
            Public ReadOnly VALUE15Column As ModelColumn(Of String)
            Public ReadOnly VALUE16Column As ModelColumn(Of String)
            Public ReadOnly VALUE17Column As ModelColumn(Of String)
            Public ReadOnly VALUE18Column As ModelColumn(Of String)
            Public ReadOnly VALUE19Column As ModelColumn(Of String)
            Public ReadOnly VALUE20Column As ModelColumn(Of String)

#Region "Constructors"
            ''' <summary>
            ''' Protected parameterless constructor that creates a table without a parent. Clone
            ''' relies on it to build the empty copy it passes to InitClone.
            ''' </summary>
            Protected Sub New()
                ' The name "UZBER" is the key that UZBERView.CreateColumns looks up, so both
                ' constructors must keep using it.
                MyBase.New("UZBER")

                ' Every field must be assigned before AddColumns runs, because that method adds
                ' whatever the fields hold. A field still Nothing at that point would be added as
                ' Nothing.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                ' The key flag is set before the column is added to Columns. No other column sets
                ' IsPKey.
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                ' The second argument is 0 here and Nothing for every string column.
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
                VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
                VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
                VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)
                VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing)
                VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing)
                VALUE8Column = New ModelColumn(Of String)("VALUE8", Nothing)
                VALUE9Column = New ModelColumn(Of String)("VALUE9", Nothing)
                VALUE10Column = New ModelColumn(Of String)("VALUE10", Nothing)
                VALUE11Column = New ModelColumn(Of String)("VALUE11", Nothing)
                VALUE12Column = New ModelColumn(Of String)("VALUE12", Nothing)
                VALUE13Column = New ModelColumn(Of String)("VALUE13", Nothing)
                VALUE14Column = New ModelColumn(Of String)("VALUE14", Nothing)
                VALUE15Column = New ModelColumn(Of String)("VALUE15", Nothing)
                VALUE16Column = New ModelColumn(Of String)("VALUE16", Nothing)
                VALUE17Column = New ModelColumn(Of String)("VALUE17", Nothing)
                VALUE18Column = New ModelColumn(Of String)("VALUE18", Nothing)
                VALUE19Column = New ModelColumn(Of String)("VALUE19", Nothing)
                VALUE20Column = New ModelColumn(Of String)("VALUE20", Nothing)

                ' AddColumns must come first because it fills Columns in a fixed order; InitClass
                ' then runs after all 28 columns are present.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Parented constructor for a table under an AKTETable. The parent goes only to the
            ''' base constructor; the column setup below is the same as in the parameterless one.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTETable)
                MyBase.New("UZBER", parentTable)

                ' This block must stay identical to the one in the parameterless constructor.
                ' Clone always builds its copy through that constructor, so a column added only
                ' here would be missing from every clone.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
                VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
                VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
                VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)
                VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing)
                VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing)
                VALUE8Column = New ModelColumn(Of String)("VALUE8", Nothing)
                VALUE9Column = New ModelColumn(Of String)("VALUE9", Nothing)
                VALUE10Column = New ModelColumn(Of String)("VALUE10", Nothing)
                VALUE11Column = New ModelColumn(Of String)("VALUE11", Nothing)
                VALUE12Column = New ModelColumn(Of String)("VALUE12", Nothing)
                VALUE13Column = New ModelColumn(Of String)("VALUE13", Nothing)
                VALUE14Column = New ModelColumn(Of String)("VALUE14", Nothing)
                VALUE15Column = New ModelColumn(Of String)("VALUE15", Nothing)
                VALUE16Column = New ModelColumn(Of String)("VALUE16", Nothing)
                VALUE17Column = New ModelColumn(Of String)("VALUE17", Nothing)
                VALUE18Column = New ModelColumn(Of String)("VALUE18", Nothing)
                VALUE19Column = New ModelColumn(Of String)("VALUE19", Nothing)
                VALUE20Column = New ModelColumn(Of String)("VALUE20", Nothing)

                ' Same order as the parameterless constructor: columns are added first, then
                ' InitClass runs.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Copies this table by passing a fresh unparented UZBERTable to InitClone. The copy
            ''' therefore gets the column set defined in the Protected constructor, and any parent
            ''' link from the parented constructor is not passed to New.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New UZBERTable)
            End Function
            ''' <summary>
            ''' Adds the 28 columns in a fixed order. Counting from 0 on an empty collection gives
            ''' PKEY 0, REFPKEY 1, IDX 2, VALUE 3, VALUEFIC 4, VALUEQMODE 5, VALUEINFOCONDPARAM 6,
            ''' VALUEDB 7, VALUE1 8, and so on up to VALUE20 at 27.
            ''' </summary>
            Protected Sub AddColumns()

                ' The key column goes first, then the reference and index columns, then the value
                ' columns in the same order as the field declarations.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
                ' Counting from 0, VALUE n sits at position n + 7, for example VALUE10 at 17.
                Columns.Add(VALUE1Column)
                Columns.Add(VALUE2Column)
                Columns.Add(VALUE3Column)
                Columns.Add(VALUE4Column)
                Columns.Add(VALUE5Column)
                Columns.Add(VALUE6Column)
                Columns.Add(VALUE7Column)
                Columns.Add(VALUE8Column)
                Columns.Add(VALUE9Column)
                Columns.Add(VALUE10Column)
                Columns.Add(VALUE11Column)
                Columns.Add(VALUE12Column)
                Columns.Add(VALUE13Column)
                Columns.Add(VALUE14Column)
                Columns.Add(VALUE15Column)
                Columns.Add(VALUE16Column)
                Columns.Add(VALUE17Column)
                Columns.Add(VALUE18Column)
                Columns.Add(VALUE19Column)
                ' Last column added. With 28 columns in total, the highest position is 27 when the
                ' collection starts empty.
                Columns.Add(VALUE20Column)

            End Sub
#End Region

            ''' <summary>
            ''' Picks the UZBERView constructor from the runtime type of parentRow and checks the
            ''' cases in a fixed order. A row type that matches none of the four checks falls
            ''' through to the base implementation, so only these four parent types produce a
            ''' UZBERView here.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' With no parent row, an unparented view over this table is returned and
                ' parentRelation is not used.
                If parentRow Is Nothing Then
                    Return New UZBERView(Me)

                ElseIf TypeOf parentRow Is AKTERowView Then
                    ' The row view type of an AKTE parent is tested before its raw row type, so a
                    ' row view is never routed to the raw-row overload.
                    Return New UZBERView(DirectCast(parentRow, AKTERowView), parentRelation)

                ElseIf TypeOf parentRow Is AKTETable.AKTERow Then
                    ' Reached only when parentRow is not an AKTERowView.
                    Return New UZBERView(DirectCast(parentRow, AKTETable.AKTERow), parentRelation)

                ElseIf TypeOf parentRow Is UZBERRowView Then
                    ' A UZBER parent leads to a nested view of the same kind. Row views are again
                    ' tested before raw rows.
                    Return New UZBERView(DirectCast(parentRow, UZBERRowView), parentRelation)

                ElseIf TypeOf parentRow Is UZBERTable.UZBERRow Then
                    ' Last recognised parent type. The raw UZBER row is passed together with the
                    ' relation.
                    Return New UZBERView(DirectCast(parentRow, UZBERTable.UZBERRow), parentRelation)

                Else
                    ' Unrecognised parent types are left to the base class, which may build a
                    ' different view type.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Row initializer that NewRow runs on every new row. It copies the row's identifier
            ''' into the primary key column before the row is returned.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' PrimaryKeyColumn is used here instead of PKEYColumn. In this table PKEYColumn is
                ' the only column with IsPKey set, so a new row's PKEY starts equal to its
                ' RowIdentifier.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a UZBERRow for this table and passes it through InitRow, so the row is never
            ''' returned without its key value.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New UZBERRow(Me))
            End Function

            ''' <summary>
            ''' Reports UZBERRow, the same type NewRow builds; the two must change together.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(UZBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Always reports the Selektion kind for this table, whichever constructor created it.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Selektion
                End Get
            End Property

            ''' <summary>
            ''' Typed row over the table's 28 columns. Each property casts _container to UZBERTable
            ''' to get its column, so any access throws InvalidCastException if the row belongs to
            ''' another table type.
            ''' </summary>
            Public Class UZBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The row is bound to its table here; the typed properties below depend on that
                ''' table being a UZBERTable.
                ''' </summary>
                Sub New(ByVal table As UZBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads and writes the key column. InitRow has already set it to the row
                ''' identifier, and a write here replaces that value.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Plain string access to REFPKEY, which is a table-only column with no counterpart
                ''' in UZBERView.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The only Integer property. It goes through [Get](Of Integer) and [Set](Of
                ''' Integer) against IDXColumn.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, UZBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, UZBERTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The getter and setter name the same column, VALUEColumn. The setter's parameter
                ''' is named value in lower case while the property is VALUE, and the call passes
                ''' the parameter.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE1 to VALUE20 below follow the same pattern: each one reads and writes only
                ''' its own VALUEn column.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUE1Column, value)
                    End Set
                End Property
                Public Property VALUE2 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUE2Column, value)
                    End Set
                End Property
                Public Property VALUE3 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUE3Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUE3Column, value)
                    End Set
                End Property
                Public Property VALUE4 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUE4Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUE4Column, value)
                    End Set
                End Property
                Public Property VALUE5 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUE5Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUE5Column, value)
                    End Set
                End Property
                Public Property VALUE6 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUE6Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUE6Column, value)
                    End Set
                End Property
                Public Property VALUE7 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUE7Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUE7Column, value)
                    End Set
                End Property
                Public Property VALUE8 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUE8Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUE8Column, value)
                    End Set
                End Property
                Public Property VALUE9 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUE9Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUE9Column, value)
                    End Set
                End Property
                Public Property VALUE10 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUE10Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUE10Column, value)
                    End Set
                End Property
                Public Property VALUE11 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUE11Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUE11Column, value)
                    End Set
                End Property
                Public Property VALUE12 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUE12Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUE12Column, value)
                    End Set
                End Property
                Public Property VALUE13 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUE13Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUE13Column, value)
                    End Set
                End Property
                Public Property VALUE14 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUE14Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUE14Column, value)
                    End Set
                End Property
                Public Property VALUE15 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUE15Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUE15Column, value)
                    End Set
                End Property
                Public Property VALUE16 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUE16Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUE16Column, value)
                    End Set
                End Property
                Public Property VALUE17 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUE17Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUE17Column, value)
                    End Set
                End Property
                Public Property VALUE18 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUE18Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUE18Column, value)
                    End Set
                End Property
                Public Property VALUE19 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUE19Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUE19Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' Last numbered value property. It is the only access point to VALUE20Column
                ''' through this row class.
                ''' </summary>
                Public Property VALUE20 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZBERTable).VALUE20Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZBERTable).VALUE20Column, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class UZBERRowView
            Inherits ModelRowView

#Region "General properties"


            ''' <summary>
            ''' Displayed as "UZBER_DESC" instead of its own name. System.ComponentModel.DisplayName
            ''' sets what property grids and other descriptor-based bindings show. Access goes
            ''' through the view column, so _container must be a UZBERView.
            ''' </summary>
            <DisplayName("UZBER_DESC")>
            Public Property UZBER_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The display name drops the "UZBER_" prefix, matching the table column name VALUEFIC.
            ''' The properties below follow the same rule, except UZBER_VALUEDB.
            ''' </summary>
            <DisplayName("VALUEFIC")>
            Public Property UZBER_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Same get and set pattern as the other properties. Both directions go through
            ''' UZBER_VALUEQMODEColumn, which is Nothing until the view's CreateColumns has run.
            ''' </summary>
            <DisplayName("VALUEQMODE")>
            Public Property UZBER_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Display name matches the table column name VALUEINFOCONDPARAM.
            ''' </summary>
            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property UZBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The only row view property whose display name is neither its own name nor the table
            ''' column name. A UI lists it as "UZBER", while code reaches it as UZBER_VALUEDB.
            ''' </summary>
            <DisplayName("UZBER")>
            Public Property UZBER_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 to VALUE20 use display names VALUE1 to VALUE20, which equal the table column
            ''' names. Each property reads and writes only its matching UZBER_VALUEn view column.
            ''' </summary>
            <DisplayName("VALUE1")>
            Public Property UZBER_VALUE1 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE1Column, value)
                End Set
            End Property

            <DisplayName("VALUE2")>
            Public Property UZBER_VALUE2 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE2Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE2Column, value)
                End Set
            End Property

            <DisplayName("VALUE3")>
            Public Property UZBER_VALUE3 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE3Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE3Column, value)
                End Set
            End Property

            <DisplayName("VALUE4")>
            Public Property UZBER_VALUE4 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE4Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE4Column, value)
                End Set
            End Property

            <DisplayName("VALUE5")>
            Public Property UZBER_VALUE5 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE5Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE5Column, value)
                End Set
            End Property

            <DisplayName("VALUE6")>
            Public Property UZBER_VALUE6 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE6Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE6Column, value)
                End Set
            End Property


            ''' <summary>
            ''' Same pattern as the numbered properties around it.
            ''' </summary>
            <DisplayName("VALUE7")>
            Public Property UZBER_VALUE7 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE7Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE7Column, value)
                End Set
            End Property

            <DisplayName("VALUE8")>
            Public Property UZBER_VALUE8 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE8Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE8Column, value)
                End Set
            End Property

            <DisplayName("VALUE9")>
            Public Property UZBER_VALUE9 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE9Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE9Column, value)
                End Set
            End Property

            <DisplayName("VALUE10")>
            Public Property UZBER_VALUE10 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE10Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE10Column, value)
                End Set
            End Property

            <DisplayName("VALUE11")>
            Public Property UZBER_VALUE11 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE11Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE11Column, value)
                End Set
            End Property

            <DisplayName("VALUE12")>
            Public Property UZBER_VALUE12 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE12Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE12Column, value)
                End Set
            End Property

            <DisplayName("VALUE13")>
            Public Property UZBER_VALUE13 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE13Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE13Column, value)
                End Set
            End Property

            <DisplayName("VALUE14")>
            Public Property UZBER_VALUE14 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE14Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE14Column, value)
                End Set
            End Property

            <DisplayName("VALUE15")>
            Public Property UZBER_VALUE15 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE15Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE15Column, value)
                End Set
            End Property

            <DisplayName("VALUE16")>
            Public Property UZBER_VALUE16 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE16Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE16Column, value)
                End Set
            End Property

            <DisplayName("VALUE17")>
            Public Property UZBER_VALUE17 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE17Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE17Column, value)
                End Set
            End Property

            <DisplayName("VALUE18")>
            Public Property UZBER_VALUE18 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE18Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE18Column, value)
                End Set
            End Property

            <DisplayName("VALUE19")>
            Public Property UZBER_VALUE19 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE19Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE19Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Last property of the row view. Together with the properties above it covers all 25
            ''' view columns; PKEY, REFPKEY and IDX are reachable only through UZBERTable.UZBERRow.
            ''' </summary>
            <DisplayName("VALUE20")>
            Public Property UZBER_VALUE20 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE20Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZBERView).UZBER_VALUE20Column, value)
                End Set
            End Property


#End Region

        End Class
    End Class
End Namespace
