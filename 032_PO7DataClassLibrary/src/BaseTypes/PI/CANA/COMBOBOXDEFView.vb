Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports PatConstants

Imports System.ComponentModel
Imports System.Windows.Forms
Imports ObroFen.Data


Imports StringHlp
Imports Lib04


Namespace BaseTypes.PI.CANA
Partial Public Class COMBOBOXDEFView
    Inherits ObroFen.Data.Specialized.ModelView

#Region " Column Definitions "
    ''' <summary>
    ''' Each view column is a ModelColumn(Of String, String) that CreateColumns binds to one table
    ''' column.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' View column for VALUE1. CreateColumns binds it to the table's VALUE1Column, which AddColumns
    ''' tags NULLALLOWED. No extended property is ever written onto this view column, so code that
    ''' needs the tag must read it from the bound table column.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Declared right after VALUE1 because the view's fields, CreateColumns and the accessors all
    ''' follow the string order of the names. The table declares numeric order instead, so VALUE10
    ''' is the third field here but the eighteenth there (PKEY, REFPKEY, IDX, five value columns,
    ''' then VALUE1 to VALUE10: 3 + 5 + 10 = 18).
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE10Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE11Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Bound to the table's VALUE12Column, which carries the UNITID tag. Because of the string
    ''' ordering, VALUE12 is only the fifth view field, after VALUE, VALUE1, VALUE10 and VALUE11.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE12Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE13Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE14Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE15Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE16Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE17Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE18Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE19Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' VALUE2 comes after VALUE19, so it is the thirteenth of the 28 view fields. Code that walks
    ''' these fields expecting numeric order would pair VALUE2 with the wrong position.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE20Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE21Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE22Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE23Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' VALUE3 follows VALUE23 and is the eighteenth view field. The numbers 20 to 23 sit between
    ''' VALUE2 and VALUE3 because "VALUE2x" sorts before "VALUE3".
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE6Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE7Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE8Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' VALUE9 is the last numbered field and the twenty-fourth overall. The four named fields after
    ''' it (DB, FIC, INFOCONDPARAM, QMODE) are alphabetical, while the table declares VALUEFIC,
    ''' VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB in that order.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE9Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' View column for VALUEDB. Its row view property is the one displayed under the plain table
    ''' name COMBOBOXDEF.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Last of the 28 view column fields. The table declares 31 column fields, and PKEY, REFPKEY
    ''' and IDX have no view counterpart, so 31 - 3 = 28.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

#End Region

    ''' <summary>
    ''' Creates a root view over a whole table. The name must equal the table's name, because
    ''' CreateColumns looks the table up by it.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEFTable)
        ' COMBOBOXDEFTable.CreateView calls this overload with the table itself when it gets no
        ' parent row. A table therefore always produces root views of this type.
        MyBase.New("COMBOBOXDEF", mt)
    End Sub

    ''' <summary>
    ''' Creates a child view bound to a parent row through the given relation. The parent may be a
    ''' CANAST03 row view or a CANAST03 row.
    ''' </summary>
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.PI.CANA.CANAST03View.CANAST03RowView, ByVal relation As ObroFen.Data.ModelRelation)
        ' CreateView picks this overload when the parent is a CANAST03RowView. The relation
        ' reaches the base unchanged, so the caller has to supply one that actually links a
        ' CANAST03 parent to COMBOBOXDEF rows.
        MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Accepts the raw CANAST03Row, so a caller holding a table row does not have to wrap it in a
    ''' row view first. CreateView only tests for this type after the row view type has failed to
    ''' match.
    ''' </summary>
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.PI.CANA.CANAST03View.CANAST03Table.CANAST03Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Does the same for a parent COMBOBOXDEF row view or row, so one definition list can hang
    ''' under another definition row.
    ''' </summary>
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ObroFen.Data.ModelRelation)
        ' With a COMBOBOXDEF row view as parent, the same view class appears at two levels of a
        ' hierarchy. Both levels are built with the same name "COMBOBOXDEF".
        MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub
    ''' <summary>
    ''' The raw COMBOBOXDEFRow form is the last of the four typed parents that CreateView tries
    ''' before it falls back to the base class.
    ''' </summary>
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Builds the view's columns. The view exposes only the value columns; PKEY, REFPKEY and IDX
    ''' get no view column. Each view column is named COMBOBOXDEF_ plus the table column name and is
    ''' bound to that table column.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The table is fetched by the same name that was passed to MyBase.New. CType throws
        ' InvalidCastException if the entry under that name is not a COMBOBOXDEFTable.
        Dim mt As COMBOBOXDEFTable = CType(Me._tables.Value("COMBOBOXDEF"), COMBOBOXDEFTable)

        ' Columns are added in string order of their names, not numeric order. VALUE10 to VALUE19
        ' come before VALUE2, and VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE come last.
        ' Any position-based access sees this order.
        _COMBOBOXDEF_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", mt.VALUEColumn, Nothing, Nothing)
        ' The field is assigned before it is added, so the accessor and Columns hold the same
        ' object. Reassigning the field later would not replace the object Columns already holds.
        Me.Columns.Add(_COMBOBOXDEF_VALUEColumn)
        ' VALUE1 is the second column added here. It is bound to the table column tagged
        ' NULLALLOWED, but the view column gets no copy of that tag.
        _COMBOBOXDEF_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE1", mt.VALUE1Column, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUE1Column)
        ' VALUE10 is the third column added here although it is numerically tenth. The order
        ' matches the field declarations above.
        _COMBOBOXDEF_VALUE10Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE10", mt.VALUE10Column, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUE10Column)
        _COMBOBOXDEF_VALUE11Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE11", mt.VALUE11Column, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUE11Column)
        _COMBOBOXDEF_VALUE12Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE12", mt.VALUE12Column, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUE12Column)
        _COMBOBOXDEF_VALUE13Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE13", mt.VALUE13Column, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUE13Column)
        _COMBOBOXDEF_VALUE14Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE14", mt.VALUE14Column, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUE14Column)
        _COMBOBOXDEF_VALUE15Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE15", mt.VALUE15Column, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUE15Column)
        _COMBOBOXDEF_VALUE16Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE16", mt.VALUE16Column, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUE16Column)
        _COMBOBOXDEF_VALUE17Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE17", mt.VALUE17Column, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUE17Column)
        _COMBOBOXDEF_VALUE18Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE18", mt.VALUE18Column, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUE18Column)
        _COMBOBOXDEF_VALUE19Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE19", mt.VALUE19Column, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUE19Column)
        ' VALUE2 is added thirteenth, after VALUE19. A caller that indexes these columns by
        ' position finds VALUE2 in thirteenth place among them, not second.
        _COMBOBOXDEF_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE2", mt.VALUE2Column, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUE2Column)
        _COMBOBOXDEF_VALUE20Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE20", mt.VALUE20Column, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUE20Column)
        _COMBOBOXDEF_VALUE21Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE21", mt.VALUE21Column, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUE21Column)
        _COMBOBOXDEF_VALUE22Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE22", mt.VALUE22Column, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUE22Column)
        _COMBOBOXDEF_VALUE23Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE23", mt.VALUE23Column, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUE23Column)
        ' VALUE3 is added eighteenth, right after VALUE23.
        _COMBOBOXDEF_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE3", mt.VALUE3Column, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUE3Column)
        _COMBOBOXDEF_VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE4", mt.VALUE4Column, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUE4Column)
        _COMBOBOXDEF_VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE5", mt.VALUE5Column, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUE5Column)
        _COMBOBOXDEF_VALUE6Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE6", mt.VALUE6Column, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUE6Column)
        _COMBOBOXDEF_VALUE7Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE7", mt.VALUE7Column, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUE7Column)
        _COMBOBOXDEF_VALUE8Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE8", mt.VALUE8Column, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUE8Column)
        ' VALUE9 is added twenty-fourth and is the last numbered column. Every numbered view
        ' column is bound to the table column with the same number, whatever its position here.
        _COMBOBOXDEF_VALUE9Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE9", mt.VALUE9Column, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUE9Column)
        ' VALUEDB is added twenty-fifth. It is followed by FIC, INFOCONDPARAM and QMODE in string
        ' order, whereas AddColumns puts these four in the order FIC, QMODE, INFOCONDPARAM, DB.
        _COMBOBOXDEF_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUEDBColumn)
        _COMBOBOXDEF_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
        _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
        ' The twenty-eighth and last column. Besides PKEY, REFPKEY and IDX, the table's
        ' ¤RowIdentifier column also gets no view column in this method.
        _COMBOBOXDEF_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
    End Sub


    ''' <summary>
    ''' These accessors hold Nothing until CreateColumns has assigned the fields.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEColumn
        End Get
    End Property
    ''' <summary>
    ''' COMBOBOXDEFRowView.COMBOBOXDEF_VALUE1 reads and writes through this accessor. Renaming or
    ''' removing it means changing the row view as well.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUE1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE10Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE10Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE11Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE11Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE12Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE12Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE13Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE13Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE14Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE14Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE15Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE15Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE16Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE16Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE17Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE17Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE18Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE18Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE19Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE19Column
        End Get
    End Property
    ''' <summary>
    ''' COMBOBOXDEFRowView.COMBOBOXDEF_VALUE2 goes through this accessor. The accessors keep the
    ''' string order of the fields, so VALUE2 appears after VALUE19 here too.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUE2Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE2Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE20Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE20Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE21Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE21Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE22Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE22Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE23Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE23Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE3Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE3Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE4Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE4Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE5Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE5Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE6Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE6Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE7Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE7Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE8Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE8Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE9Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE9Column
        End Get
    End Property
    ''' <summary>
    ''' Backs the row view property that is displayed as COMBOBOXDEF. The column it returns is bound
    ''' to the table's VALUEDBColumn.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Last accessor. There are 28 of them, one per view column field, and none for PKEY,
            ' REFPKEY, IDX or ¤RowIdentifier.
            Return _COMBOBOXDEF_VALUEQMODEColumn
        End Get
    End Property


    ''' <summary>
    ''' Me is passed as the row view's first argument. The row view's properties expect their
    ''' _container to be a COMBOBOXDEFView, because every one of them casts it to that type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' Wraps a table row in its typed row view. The cast throws InvalidCastException if
        ' innerRow is not a COMBOBOXDEFRow, so this view can only sit over rows of
        ' COMBOBOXDEFTable.
        Return New COMBOBOXDEFView.COMBOBOXDEFRowView(Me, CType(innerRow, COMBOBOXDEFTable.COMBOBOXDEFRow))
    End Function

    ''' <summary>
    ''' Reports the row view type, not the table row type. COMBOBOXDEFTable.RowType reports
    ''' COMBOBOXDEFRow instead.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            ' Must name the same type that NewRow returns.
            Return GetType(COMBOBOXDEFView.COMBOBOXDEFRowView)
        End Get
    End Property

#Region " Table Definitions "

    ''' <summary>
    ''' Storage table with a key, a parent key, an index and the value columns, plus three child
    ''' value tables joined by row identifier.
    ''' </summary>
    Public Class COMBOBOXDEFTable
        Inherits ObroFen.Data.Specialized.ModelTable


        ''' <summary>
        ''' ReadOnly, so only the two constructors assign it. Each constructor creates a new column
        ''' object, so a table made by Clone gets its own PKEY column rather than the source
        ''' table's.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' Only reachable through COMBOBOXDEFRow.REFPKEY. CreateColumns builds no view column for
        ''' it, so row views cannot read it.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' The only Integer column, so COMBOBOXDEFRow.IDX returns Integer while every other typed
        ''' row property returns String.
        ''' </summary>
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        ''' <summary>
        ''' First value column and the first view column. Its row view property is displayed as
        ''' COMBOBOXDEF_DESC.
        ''' </summary>
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB are declared in this order, and
        ''' AddColumns follows it. The view orders the same four columns by name.
        ''' </summary>
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' VALUE1 to VALUE23 are declared in numeric order, and AddColumns adds them in the same
        ''' order. Each of them receives a different ColFunction tag there.
        ''' </summary>
        Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE6Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE7Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE8Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE9Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE10Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE11Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE12Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE13Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE14Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE15Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE16Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE17Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE18Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE19Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE20Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE21Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE22Column As ObroFen.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' The last declared column field, making 31 in all. AddColumns adds 32 columns, because
        ''' ¤RowIdentifier has no field of its own.
        ''' </summary>
        Public ReadOnly VALUE23Column As ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Clone builds its copy through this constructor. Unlike the public constructor, it
        ''' creates no parent link, no child tables and no relations before InitClass runs.
        ''' </summary>
        Protected Sub New()
            MyBase.New("COMBOBOXDEF")

            ' PKEY is the primary key. For new rows, InitRow fills it from the row identifier.
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            ' REFPKEY is a plain string column with no relation declared on it here. The child
            ' tables are joined by row identifier instead.
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

            ' Defaults to 0. IDX is the only non-string column, so an unassigned index reads as 0
            ' rather than Nothing.
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

            ' Every string column here takes Nothing as its second argument, where IDX takes 0, so
            ' a value that was never set reads back as Nothing.
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)

            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)

            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)

            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ' VALUE1 to VALUE23 are assigned in numeric order. Within this block only completeness
            ' matters: each field must be set before AddColumns runs.
            VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)


            VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)


            VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)


            VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4", Nothing)


            VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)


            VALUE6Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE6", Nothing)


            VALUE7Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE7", Nothing)


            VALUE8Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE8", Nothing)


            VALUE9Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE9", Nothing)


            VALUE10Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE10", Nothing)


            VALUE11Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE11", Nothing)


            VALUE12Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE12", Nothing)


            VALUE13Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE13", Nothing)


            VALUE14Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE14", Nothing)


            VALUE15Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE15", Nothing)


            VALUE16Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE16", Nothing)


            VALUE17Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE17", Nothing)


            VALUE18Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE18", Nothing)


            VALUE19Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE19", Nothing)


            VALUE20Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE20", Nothing)


            VALUE21Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE21", Nothing)


            VALUE22Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE22", Nothing)


            ' The last field assigned. AddColumns passes VALUE23Column to its thirty-first Add, so
            ' without this line that call would receive Nothing.
            VALUE23Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE23", Nothing)


            ' AddColumns adds whatever the column fields hold at that moment, so it must run after
            ' every field above is assigned.
            AddColumns()
            ' In this constructor, InitClass runs with no child tables and no relations in place,
            ' unlike in the public constructor.
            InitClass()
        End Sub

        ''' <summary>
        ''' The column setup here repeats the protected constructor. A column added or renamed in
        ''' one must be changed in the other too, or cloned tables and parent-bound tables would
        ''' disagree.
        ''' </summary>
        Public Sub New(ByVal parentTable As CANAST03View.CANAST03Table)
            ' Passes the CANAST03 parent table to the base together with the table name. The
            ' protected constructor passes only the name.
            MyBase.New("COMBOBOXDEF", parentTable)

            ' As in the protected constructor, IsPKey is set in the object initializer, so the
            ' column is already marked when AddColumns adds it.
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

            ' The default of 0 must match the protected constructor. Otherwise a table built by
            ' Clone would give unset IDX values a different default from its source.
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)

            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)

            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)

            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)


            VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)


            VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)


            VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4", Nothing)


            VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)


            VALUE6Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE6", Nothing)


            VALUE7Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE7", Nothing)


            VALUE8Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE8", Nothing)


            VALUE9Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE9", Nothing)


            VALUE10Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE10", Nothing)


            VALUE11Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE11", Nothing)


            VALUE12Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE12", Nothing)


            VALUE13Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE13", Nothing)


            VALUE14Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE14", Nothing)


            VALUE15Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE15", Nothing)


            VALUE16Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE16", Nothing)


            VALUE17Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE17", Nothing)


            VALUE18Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE18", Nothing)


            VALUE19Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE19", Nothing)


            VALUE20Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE20", Nothing)


            VALUE21Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE21", Nothing)


            VALUE22Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE22", Nothing)


            ' As in the protected constructor, AddColumns reads this field at its thirty-first
            ' Add, so it has to be assigned before the call below.
            VALUE23Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE23", Nothing)


            ' AddColumns must run only after all column fields are set, because it adds whatever
            ' the fields hold at that point.
            AddColumns()
            ' The child tables must exist before the relations below, because those relations look
            ' them up by name through Me.Column. Moving this call after CreateRelation would break
            ' those lookups.
            CreateChildTables()

            ' One variable is reused for all three relations. Each relation's Key must therefore
            ' be set before the next CreateRelation call overwrites the variable.
            Dim relation As ObroFen.Data.ModelRelation
            ' Relations come only after AddColumns and CreateChildTables. The parent side needs
            ' the ¤RowIdentifier column. The child side is found by child table name, so neither
            ' side exists any earlier. Each child row refers back to its parent through
            ' ¤ParentRowIdentifier.
            relation = MyBase.CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", Me.Columns.Column("¤RowIdentifier"), Me.Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier"), True)
            ' Written right after the first relation is created, while the variable still refers
            ' to it. If these assignments were moved below the later CreateRelation calls, they
            ' would all land on the last relation.
            relation.ExtendedProperties("Key") = ""
            ' The second relation, to COMBOBOXDEF_VALUEST01, starts from the same parent column
            ' ¤RowIdentifier. Each relation name is COMBOBOXDEF_ followed by the child table's
            ' name, and all three pass True as the fourth argument.
            relation = MyBase.CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", Me.Columns.Column("¤RowIdentifier"), Me.Column("COMBOBOXDEF_VALUEST01", "¤ParentRowIdentifier"), True)
            ' Each of the three relations gets its own Key value, and no two of those values are
            ' equal.
            relation.ExtendedProperties("Key") = "2290ae00d97a47ab9aff52b7e2fdee8d"
            ' The third relation, to COMBOBOXDEF_VALUEST02. The order of the three relations
            ' matches the order in which CreateChildTables builds the child tables.
            relation = MyBase.CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", Me.Columns.Column("¤RowIdentifier"), Me.Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier"), True)
            relation.ExtendedProperties("Key") = "c27286a9c05549628451c778c3007c69"

            ' InitClass is the last step in both constructors. Here it runs after the columns,
            ' child tables and relations all exist.
            InitClass()
        End Sub

        ''' <summary>
        ''' The copy's columns, tags and guid flag come from AddColumns, called inside the protected
        ''' constructor. The copy therefore carries the same 32 columns and ColFunction tags as the
        ''' source.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The copy starts from the parameterless constructor, so before InitClone it has no
            ' parent table, child tables or relations.
            Return MyBase.InitClone(New COMBOBOXDEFView.COMBOBOXDEFTable())
        End Function


    ''' <summary>
    ''' Registers the columns in a fixed order: key, parent key, index, the five value columns,
    ''' VALUE1 to VALUE23 with their function tags, and finally the row identifier.
    ''' </summary>
    Protected Sub AddColumns()
        ' Called from both constructors once every field is set. In this order, PKEY is the first
        ' column added here, REFPKEY the second and IDX the third.
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        ' VALUE is added fourth. The five untagged value columns fill places four to eight.
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        ' VALUEDB is added eighth and is the last untagged column.
        Me.Columns.Add(Me.VALUEDBColumn)

        ' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB above get no ColFunction
        ' tag. Only VALUE1 to VALUE23 are tagged, with one function each.
        Me.Columns.Add(Me.VALUE1Column)
        ' A numbered column gets its role only from this ColFunction tag, not from its name. If
        ' columns are renumbered, the tag has to move with the column, or the function ends up on
        ' a different value.
        CType(Me.VALUE1Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "NULLALLOWED"

        ' The numbered columns start at the ninth place, so VALUEn is added at place 8 + n. For
        ' example, VALUE2 is the tenth column added here.
        Me.Columns.Add(Me.VALUE2Column)
        CType(Me.VALUE2Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "INSTEADOFNULL"

        ' VALUE3 is the eleventh column added (8 + 3). Its tag, like every tag in this method, is
        ' written right after the column is added.
        Me.Columns.Add(Me.VALUE3Column)
        CType(Me.VALUE3Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "GALBETO"

        Me.Columns.Add(Me.VALUE4Column)
        CType(Me.VALUE4Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "SQMODE"

        Me.Columns.Add(Me.VALUE5Column)
        CType(Me.VALUE5Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "LKEY"

        Me.Columns.Add(Me.VALUE6Column)
        CType(Me.VALUE6Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "VFCNTX"

        Me.Columns.Add(Me.VALUE7Column)
        CType(Me.VALUE7Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "VFMODE"

        Me.Columns.Add(Me.VALUE8Column)
        CType(Me.VALUE8Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "WITHDATE"

        Me.Columns.Add(Me.VALUE9Column)
        CType(Me.VALUE9Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "WITHREFERENCE"

        Me.Columns.Add(Me.VALUE10Column)
        CType(Me.VALUE10Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "PROTECT"

        Me.Columns.Add(Me.VALUE11Column)
        CType(Me.VALUE11Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "ATRTYPE"

        Me.Columns.Add(Me.VALUE12Column)
        ' VALUE12 is the twentieth column added (8 + 12). The tags containing UNIT sit on VALUE12
        ' to VALUE17 and on VALUE21.
        CType(Me.VALUE12Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "UNITID"

        Me.Columns.Add(Me.VALUE13Column)
        CType(Me.VALUE13Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "UNITDECIMAL"

        Me.Columns.Add(Me.VALUE14Column)
        CType(Me.VALUE14Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "UNITMIN"

        Me.Columns.Add(Me.VALUE15Column)
        CType(Me.VALUE15Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "UNITMAX"

        Me.Columns.Add(Me.VALUE16Column)
        CType(Me.VALUE16Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "USEUNITMIN"

        Me.Columns.Add(Me.VALUE17Column)
        CType(Me.VALUE17Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "USEUNITMAX"

        Me.Columns.Add(Me.VALUE18Column)
        ' VALUE18 is the twenty-sixth column added (8 + 18).
        CType(Me.VALUE18Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "CURRENCYID"

        Me.Columns.Add(Me.VALUE19Column)
        CType(Me.VALUE19Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "ISATTRIBUTE"

        Me.Columns.Add(Me.VALUE20Column)
        CType(Me.VALUE20Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "COLORGRADIENT"

        Me.Columns.Add(Me.VALUE21Column)
        CType(Me.VALUE21Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "UNITIDVALUE"

        Me.Columns.Add(Me.VALUE22Column)
        CType(Me.VALUE22Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "WITHCOLORSCALE"

        Me.Columns.Add(Me.VALUE23Column)
        ' VALUE23 is the thirty-first column added (8 + 23). All 23 tags differ, so a lookup by
        ' tag finds at most one numbered column of this table.
        CType(Me.VALUE23Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "ONLYONCE"

        ' The row identifier column is added last, after all data columns. The three child
        ' relations join on it, and InitRow copies it into PKEY.
        Me.Columns.Add(New ObroFen.Data.GuidColumn("¤RowIdentifier"))
        ' The lookup uses the table name "COMBOBOXDEF", so it resolves only while the name passed
        ' to MyBase.New stays the same.
        Me.Column("COMBOBOXDEF", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True

    End Sub

    ''' <summary>
    ''' Overridable and called from the public constructor. An override therefore runs before the
    ''' derived class's own constructor body, and it must still create a table under each of the
    ''' three names that the relation lookups use.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
        ' The new child tables are not kept in fields, and the relations created later reach them
        ' only by table name. Each one therefore has to attach itself to this table when it is
        ' constructed with Me.
        Dim COMBOBOXDEF_VALUEST00 As New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
        ' Second child table. The local variable is not used again, so the table stays reachable
        ' only through what its constructor registers with Me.
        Dim COMBOBOXDEF_VALUEST01 As New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
        ' Third child table. The creation order 00, 01, 02 matches the order of the relations
        ' built afterwards.
        Dim COMBOBOXDEF_VALUEST02 As New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)

    End Sub

    ''' <summary>
    ''' Picks the view constructor that matches the runtime type of the parent row.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        ' A null parent gives a view over the whole table, with no parent relation.
        If (parentRow Is Nothing) Then
            ' Gives a root view over this table, built through the single-argument view
            ' constructor.
            Return New COMBOBOXDEFView(Me)
        ElseIf (TypeOf parentRow Is CANAST03View.CANAST03RowView) Then
            ' The CANAST03 row view type is tested before the raw CANAST03Row. The first TypeOf
            ' test that matches decides which constructor is used.
            Return New COMBOBOXDEFView(CType(parentRow, CANAST03View.CANAST03RowView), parentRelation)
        ElseIf (TypeOf parentRow Is CANAST03View.CANAST03Table.CANAST03Row) Then
            ' Handles a raw CANAST03 table row, passing the parent relation along unchanged.
            Return New COMBOBOXDEFView(CType(parentRow, CANAST03View.CANAST03Table.CANAST03Row), parentRelation)
        ElseIf (TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView) Then
            ' A COMBOBOXDEF row view as parent gives a COMBOBOXDEF view nested under another
            ' COMBOBOXDEF row.
            Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
        ElseIf (TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow) Then
            ' The raw COMBOBOXDEFRow case. It is the last typed branch before the base class
            ' fallback.
            Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
        End If
        ' Any other parent type is left to the base class.
        Return MyBase.CreateView(parentRelation, parentRow)
    End Function

        ''' <summary>
        ''' NewRow below calls this directly. For example, a row whose RowIdentifier is G leaves
        ''' with PKEY set to G.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' A row built through NewRow gets its own row identifier as its primary key. PKEY and
            ' ¤RowIdentifier therefore start out equal, and a new row has a key before any value
            ' is assigned.
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            ' Returns the same object it received, so NewRow hands back the initialized row
            ' itself.
            Return result
        End Function

        ''' <summary>
        ''' Builds a COMBOBOXDEFRow owned by this table. The row's accessors rely on that, because
        ''' they cast _container to COMBOBOXDEFTable.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Rows made here always pass through InitRow, so they arrive with PKEY already set.
            Return InitRow(New COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow(Me))
        End Function

        ''' <summary>
        ''' Paired with COMBOBOXDEFView.RowType, which reports the row view type instead.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Must match the type that NewRow creates.
                Return GetType(COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
            End Get
        End Property



        ''' <summary>
        ''' Reports ViewTable as this table's kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                ' Marks this table with the kind ViewTable for code that switches on
                ' enumTableKind.
                Return PatConstants.enumTableKind.ViewTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row. Each property reads and writes through the table column of the same name.
        ''' </summary>
        Public Class COMBOBOXDEFRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Accepts only COMBOBOXDEFTable and passes it to the base. The accessors below depend
            ''' on their _container casting to that type.
            ''' </summary>
            Public Sub New(ByVal table As COMBOBOXDEFView.COMBOBOXDEFTable)
                MyBase.New(table)
            End Sub


            Public Property PKEY() As String
                Get
                    ' Every accessor casts _container to COMBOBOXDEFTable to reach its column. A
                    ' row attached to any other table type throws InvalidCastException here.
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    ' Writing PKEY after InitRow breaks the initial equality between PKEY and
                    ' ¤RowIdentifier. Nothing in this class restores it.
                    Me.Set(CType(_container, COMBOBOXDEFTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    ' The only way to read REFPKEY from shown code, because the view has no column
                    ' for it.
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    ' REFPKEY is a plain string. No relation is declared on it in this table, so
                    ' setting it joins nothing.
                    Me.Set(CType(_container, COMBOBOXDEFTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    ' Returns 0 for a row whose index was never set, because the column default is
                    ' 0.
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    ' Stores an Integer directly in the IDX column. The view offers no path to
                    ' this column.
                    Me.Set(CType(_container, COMBOBOXDEFTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    ' Reads the same table column that COMBOBOXDEFRowView.COMBOBOXDEF_VALUE
                    ' reaches through its bound view column.
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    ' VALUEFIC is one of the five untagged value columns.
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    ' VALUEDB is the last untagged value column. In the row view it is displayed
                    ' as COMBOBOXDEF.
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUEDBColumn, value)
                End Set
            End Property

            Public Property VALUE1() As String
                Get
                    ' Reads the column that AddColumns tags NULLALLOWED. The tag lives on the
                    ' column, not on this property.
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2() As String
                Get
                    ' Reads the column tagged INSTEADOFNULL. The typed row properties follow
                    ' numeric order, unlike the view's.
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUE2Column, value)
                End Set
            End Property

            Public Property VALUE3() As String
                Get
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUE3Column, value)
                End Set
            End Property

            Public Property VALUE4() As String
                Get
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE4Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUE4Column, value)
                End Set
            End Property

            Public Property VALUE5() As String
                Get
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE5Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUE5Column, value)
                End Set
            End Property

            Public Property VALUE6() As String
                Get
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE6Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUE6Column, value)
                End Set
            End Property

            Public Property VALUE7() As String
                Get
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE7Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUE7Column, value)
                End Set
            End Property

            Public Property VALUE8() As String
                Get
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE8Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUE8Column, value)
                End Set
            End Property

            Public Property VALUE9() As String
                Get
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE9Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUE9Column, value)
                End Set
            End Property

            Public Property VALUE10() As String
                Get
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE10Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUE10Column, value)
                End Set
            End Property

            Public Property VALUE11() As String
                Get
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE11Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUE11Column, value)
                End Set
            End Property

            Public Property VALUE12() As String
                Get
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE12Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUE12Column, value)
                End Set
            End Property

            Public Property VALUE13() As String
                Get
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE13Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUE13Column, value)
                End Set
            End Property

            Public Property VALUE14() As String
                Get
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE14Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUE14Column, value)
                End Set
            End Property

            Public Property VALUE15() As String
                Get
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE15Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUE15Column, value)
                End Set
            End Property

            Public Property VALUE16() As String
                Get
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE16Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUE16Column, value)
                End Set
            End Property

            Public Property VALUE17() As String
                Get
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE17Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUE17Column, value)
                End Set
            End Property

            Public Property VALUE18() As String
                Get
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE18Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUE18Column, value)
                End Set
            End Property

            Public Property VALUE19() As String
                Get
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE19Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUE19Column, value)
                End Set
            End Property

            Public Property VALUE20() As String
                Get
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE20Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUE20Column, value)
                End Set
            End Property

            Public Property VALUE21() As String
                Get
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE21Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUE21Column, value)
                End Set
            End Property

            Public Property VALUE22() As String
                Get
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE22Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUE22Column, value)
                End Set
            End Property

            Public Property VALUE23() As String
                Get
                    Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE23Column)
                End Get
                Set(ByVal value As String)
                    ' The last typed setter. Each of the 31 column fields has exactly one
                    ' read-write property in this class.
                    Me.Set(CType(_container, COMBOBOXDEFTable).VALUE23Column, value)
                End Set
            End Property

        End Class

    End Class

#End Region

Partial Public Class COMBOBOXDEFRowView
    Inherits ObroFen.Data.ModelRowView

    ''' <summary>
    ''' Data-bound controls and property grids show COMBOBOXDEF_DESC for this property, because they
    ''' read the DisplayName rather than the property name.
    ''' </summary>
    <DisplayName("COMBOBOXDEF_DESC")> _
    Public Property COMBOBOXDEF_VALUE() As String
        Get
            ' Reads through the view column bound to the table's VALUEColumn. The cast throws
            ' InvalidCastException if this row view sits in a view of another type.
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn)
        End Get
        Set(ByVal value As String)
            ' Writes through the same view column the getter reads, so a value set here reads back
            ' through COMBOBOXDEF_VALUE.
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn, value)
        End Set
    End Property

    ''' <summary>
    ''' From here on, each property is displayed under its table column name, without the
    ''' COMBOBOXDEF_ prefix.
    ''' </summary>
    <DisplayName("VALUE1")> _
    Public Property COMBOBOXDEF_VALUE1() As String
        Get
            ' Goes through COMBOBOXDEFView.COMBOBOXDEF_VALUE1Column. That accessor returns Nothing
            ' until CreateColumns has run on the owning view.
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column, value)
        End Set
    End Property

    ''' <summary>
    ''' The properties in this class follow the same string order as the view's fields, so VALUE10
    ''' comes right after VALUE1.
    ''' </summary>
    <DisplayName("VALUE10")> _
   Public Property COMBOBOXDEF_VALUE10() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column, value)
        End Set
    End Property

    <DisplayName("VALUE11")> _
   Public Property COMBOBOXDEF_VALUE11() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column, value)
        End Set
    End Property

    <DisplayName("VALUE12")> _
   Public Property COMBOBOXDEF_VALUE12() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column, value)
        End Set
    End Property

    <DisplayName("VALUE13")> _
   Public Property COMBOBOXDEF_VALUE13() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column, value)
        End Set
    End Property

    <DisplayName("VALUE14")> _
   Public Property COMBOBOXDEF_VALUE14() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column, value)
        End Set
    End Property

    <DisplayName("VALUE15")> _
   Public Property COMBOBOXDEF_VALUE15() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column, value)
        End Set
    End Property

    <DisplayName("VALUE16")> _
   Public Property COMBOBOXDEF_VALUE16() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column, value)
        End Set
    End Property

    <DisplayName("VALUE17")> _
   Public Property COMBOBOXDEF_VALUE17() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column, value)
        End Set
    End Property

    <DisplayName("VALUE18")> _
   Public Property COMBOBOXDEF_VALUE18() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column, value)
        End Set
    End Property

    <DisplayName("VALUE19")> _
   Public Property COMBOBOXDEF_VALUE19() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column, value)
        End Set
    End Property

    ''' <summary>
    ''' VALUE2 appears after VALUE19 here too, in keeping with the string order used throughout the
    ''' view.
    ''' </summary>
    <DisplayName("VALUE2")> _
   Public Property COMBOBOXDEF_VALUE2() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column, value)
        End Set
    End Property

    <DisplayName("VALUE20")> _
   Public Property COMBOBOXDEF_VALUE20() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column, value)
        End Set
    End Property

    <DisplayName("VALUE21")> _
   Public Property COMBOBOXDEF_VALUE21() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column, value)
        End Set
    End Property

    <DisplayName("VALUE22")> _
   Public Property COMBOBOXDEF_VALUE22() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column, value)
        End Set
    End Property

    <DisplayName("VALUE23")> _
   Public Property COMBOBOXDEF_VALUE23() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column, value)
        End Set
    End Property

   ''' <summary>
   ''' VALUE3 follows VALUE23. The display name is the plain table column name.
   ''' </summary>
   <DisplayName("VALUE3")> _
   Public Property COMBOBOXDEF_VALUE3() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column, value)
        End Set
    End Property

    <DisplayName("VALUE4")> _
   Public Property COMBOBOXDEF_VALUE4() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column, value)
        End Set
    End Property

    <DisplayName("VALUE5")> _
   Public Property COMBOBOXDEF_VALUE5() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column, value)
        End Set
    End Property

    <DisplayName("VALUE6")> _
   Public Property COMBOBOXDEF_VALUE6() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column, value)
        End Set
    End Property

    <DisplayName("VALUE7")> _
   Public Property COMBOBOXDEF_VALUE7() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column, value)
        End Set
    End Property

    <DisplayName("VALUE8")> _
   Public Property COMBOBOXDEF_VALUE8() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column, value)
        End Set
    End Property

    <DisplayName("VALUE9")> _
   Public Property COMBOBOXDEF_VALUE9() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column, value)
        End Set
    End Property

    ''' <summary>
    ''' Displayed under the plain name COMBOBOXDEF rather than VALUEDB.
    ''' </summary>
    <DisplayName("COMBOBOXDEF")> _
    Public Property COMBOBOXDEF_VALUEDB() As String
        Get
            ' The display name COMBOBOXDEF equals the table name passed to every MyBase.New in
            ' this file.
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn, value)
        End Set
    End Property
    ''' <summary>
    ''' VALUEFIC is displayed under its table column name, unlike VALUE and VALUEDB.
    ''' </summary>
    <DisplayName("VALUEFIC")> _
   Public Property COMBOBOXDEF_VALUEFIC() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn, value)
        End Set
    End Property

    ''' <summary>
    ''' Displayed as VALUEINFOCONDPARAM and bound to the table column of the same name.
    ''' </summary>
    <DisplayName("VALUEINFOCONDPARAM")> _
   Public Property COMBOBOXDEF_VALUEINFOCONDPARAM() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, value)
        End Set
    End Property

    ''' <summary>
    ''' The last row view property, matching the last view column that CreateColumns adds.
    ''' </summary>
    <DisplayName("VALUEQMODE")> _
   Public Property COMBOBOXDEF_VALUEQMODE() As String
        Get
            Return Me.Get(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
            ' Like every setter here, it casts _container to COMBOBOXDEFView. A row view in any
            ' other view type throws InvalidCastException.
            Me.Set(Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn, value)
        End Set
    End Property

End Class

End Class


End Namespace
