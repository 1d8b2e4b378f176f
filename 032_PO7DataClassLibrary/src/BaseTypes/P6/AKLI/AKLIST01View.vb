' Defines a typed data model for AKLIST01 records and a flat, editable view over it. When
' AKLIST01Table is built with an AKLI parent table, it creates three link tables (ID,
' REFERENCETYPE and VALUE). It also creates relations from its PKEY to the REFPKEY column of each
' link table. An AKLIST01Row finds its one link row in each child table through an index on
' REFPKEY and creates that row on first access. Its ID, REFERENCETYPE and VALUE properties read
' and write the link row's VALUEDB and VALUE columns. AKLIST01View gathers chosen columns of all
' four tables into one column list, and its AKLIST01RowView exposes them as captioned string
' properties.
Option Strict Off
Option Explicit On
Option Infer Off

Imports ObroFen.Data

Namespace BaseTypes.P6.AKLI
''' <summary>
''' Flat view over one AKLIST01 row and its three link rows: each view column wraps a column of one
''' of the four source tables and is renamed with the source table name as a prefix. Every
''' constructor passes the view name "AKLI_AKLIST01", and rows are served as AKLIST01RowView objects
''' that wrap AKLIST01Row instances.
''' </summary>
Public Class AKLIST01View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Properties"

    ''' <summary>
    ''' View columns, one per exposed source column. Each stays Nothing until CreateColumns assigns
    ''' it, so the getters below and every AKLIST01RowView property depend on CreateColumns having
    ''' run. The first three wrap columns of the main AKLIST01 table.
    ''' </summary>
    Protected _AKLIST01_VALUEHLP1Column As Generic.ModelColumn(Of String, String)
    Protected _AKLIST01_VALUEHLP2Column As Generic.ModelColumn(Of String, String)
    Protected _AKLIST01_COMMENTSColumn As Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The six ID_ fields wrap the ID link table, which is the only link table with a VALUE1
    ''' column; that is why the ID group has one field more than the REFERENCETYPE_ and VALUE_
    ''' groups.
    ''' </summary>
    Protected _ID_VALUEColumn As Generic.ModelColumn(Of String, String)
    Protected _ID_VALUEFICColumn As Generic.ModelColumn(Of String, String)
    Protected _ID_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
    Protected _ID_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
    Protected _ID_VALUEDBColumn As Generic.ModelColumn(Of String, String)
    Protected _ID_VALUE1Column As Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The REFERENCETYPE_ group mirrors the five value columns of REFERENCETYPETable: VALUE,
    ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB.
    ''' </summary>
    Protected _REFERENCETYPE_VALUEColumn As Generic.ModelColumn(Of String, String)
    Protected _REFERENCETYPE_VALUEFICColumn As Generic.ModelColumn(Of String, String)
    Protected _REFERENCETYPE_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
    Protected _REFERENCETYPE_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
    Protected _REFERENCETYPE_VALUEDBColumn As Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The VALUE_ group mirrors the same five columns of VALUETable; the doubled name
    ''' VALUE_VALUEColumn comes from the prefix rule (table VALUE plus column VALUE).
    ''' </summary>
    Protected _VALUE_VALUEColumn As Generic.ModelColumn(Of String, String)
    Protected _VALUE_VALUEFICColumn As Generic.ModelColumn(Of String, String)
    Protected _VALUE_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
    Protected _VALUE_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
    Protected _VALUE_VALUEDBColumn As Generic.ModelColumn(Of String, String)

#End Region

#Region "ColumnGetters"

    ''' <summary>
    ''' Read-only accessors over the protected fields. AKLIST01RowView reaches each column through
    ''' these after casting its container to AKLIST01View, and each accessor returns whatever the
    ''' field holds at the time of the call.
    ''' </summary>
    Public ReadOnly Property AKLIST01_VALUEHLP1Column As Generic.ModelColumn(Of String, String)
        Get
            Return _AKLIST01_VALUEHLP1Column
        End Get
    End Property

    Public ReadOnly Property AKLIST01_VALUEHLP2Column As Generic.ModelColumn(Of String, String)
        Get
            Return _AKLIST01_VALUEHLP2Column
        End Get
    End Property

    Public ReadOnly Property AKLIST01_COMMENTSColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _AKLIST01_COMMENTSColumn
        End Get
    End Property

    Public ReadOnly Property ID_VALUEColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _ID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property ID_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _ID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property ID_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _ID_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property ID_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _ID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property ID_VALUEDBColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _ID_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property ID_VALUE1Column As Generic.ModelColumn(Of String, String)
        Get
            Return _ID_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property REFERENCETYPE_VALUEColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _REFERENCETYPE_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property REFERENCETYPE_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _REFERENCETYPE_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property REFERENCETYPE_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _REFERENCETYPE_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property REFERENCETYPE_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _REFERENCETYPE_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property REFERENCETYPE_VALUEDBColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _REFERENCETYPE_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property VALUE_VALUEColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _VALUE_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property VALUE_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _VALUE_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property VALUE_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _VALUE_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property VALUE_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _VALUE_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property VALUE_VALUEDBColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _VALUE_VALUEDBColumn
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Builds a top-level view directly over an AKLIST01Table; AKLIST01Table.CreateView chooses
    ''' this overload when it gets no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As AKLIST01Table)
        MyBase.New("AKLI_AKLIST01", mt)
    End Sub


    ''' <summary>
    ''' Builds a view under a parent AKLI row view and the relation that leads from it. This
    ''' overload and the three below differ only in the parent row type, so CreateView can pass each
    ''' kind of parent with its own typed cast.
    ''' </summary>
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.P6.AKLI.AKLIView.AKLIRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("AKLI_AKLIST01", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Same as the overload above, but for a plain AKLI table row instead of its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.P6.AKLI.AKLIView.AKLITable.AKLIRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("AKLI_AKLIST01", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Takes an AKLIST01 row view as parent, so a view of this type can also be opened beneath a
    ''' row of the same type through a relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.P6.AKLI.AKLIST01View.AKLIST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("AKLI_AKLIST01", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Takes a plain AKLIST01Row as parent, together with the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.P6.AKLI.AKLIST01View.AKLIST01Table.AKLIST01Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("AKLI_AKLIST01", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Builds the flat column list. Each view column gets a new name and the source column it
    ''' wraps, and is then added to Columns. The order of the Add calls sets the view's column
    ''' order: main-table columns first, then ID, REFERENCETYPE and VALUE.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The four source tables are fetched from _tables by the names their constructors pass to
        ' the base ModelTable ("AKLIST01", "ID", "REFERENCETYPE", "VALUE"). Renaming a table
        ' therefore means changing the matching key here as well.
        Dim sourceTable0 As AKLIST01View.AKLIST01Table = CType(_tables("AKLIST01"), AKLIST01View.AKLIST01Table)
        Dim sourceTable1 As AKLIST01View.IDTable = CType(_tables("ID"), AKLIST01View.IDTable)
        Dim sourceTable2 As AKLIST01View.REFERENCETYPETable = CType(_tables("REFERENCETYPE"), AKLIST01View.REFERENCETYPETable)
        Dim sourceTable3 As AKLIST01View.VALUETable = CType(_tables("VALUE"), AKLIST01View.VALUETable)

        ' Naming rule for every view column: source table name, underscore, source column name, so
        ' VALUEHLP1 of table AKLIST01 becomes "AKLIST01_VALUEHLP1". The key columns PKEY, REFPKEY,
        ' REFPKEYMAIN and IDX are not wrapped, so the view exposes 19 columns and none of the
        ' keys.
        _AKLIST01_VALUEHLP1Column = New Generic.ModelColumn(Of String, String)("AKLIST01_VALUEHLP1", sourceTable0.VALUEHLP1Column)
        Me.Columns.Add(_AKLIST01_VALUEHLP1Column)

        _AKLIST01_VALUEHLP2Column = New Generic.ModelColumn(Of String, String)("AKLIST01_VALUEHLP2", sourceTable0.VALUEHLP2Column)
        Me.Columns.Add(_AKLIST01_VALUEHLP2Column)

        _AKLIST01_COMMENTSColumn = New Generic.ModelColumn(Of String, String)("AKLIST01_COMMENTS", sourceTable0.COMMENTSColumn)
        Me.Columns.Add(_AKLIST01_COMMENTSColumn)

        ' The ID columns start here. For example, the ID table's VALUEDB column is exposed as
        ' "ID_VALUEDB", which AKLIST01RowView shows under the display name "ID".
        _ID_VALUEColumn = New Generic.ModelColumn(Of String, String)("ID_VALUE", sourceTable1.VALUEColumn)
        Me.Columns.Add(_ID_VALUEColumn)

        _ID_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("ID_VALUEFIC", sourceTable1.VALUEFICColumn)
        Me.Columns.Add(_ID_VALUEFICColumn)

        _ID_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("ID_VALUEQMODE", sourceTable1.VALUEQMODEColumn)
        Me.Columns.Add(_ID_VALUEQMODEColumn)

        _ID_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("ID_VALUEINFOCONDPARAM", sourceTable1.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_ID_VALUEINFOCONDPARAMColumn)

        _ID_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("ID_VALUEDB", sourceTable1.VALUEDBColumn)
        Me.Columns.Add(_ID_VALUEDBColumn)

        ' VALUE1 exists only in IDTable, so only the ID group gets a sixth column.
        _ID_VALUE1Column = New Generic.ModelColumn(Of String, String)("ID_VALUE1", sourceTable1.VALUE1Column)
        Me.Columns.Add(_ID_VALUE1Column)

        ' The REFERENCETYPE group wraps five columns, with no VALUE1 counterpart.
        _REFERENCETYPE_VALUEColumn = New Generic.ModelColumn(Of String, String)("REFERENCETYPE_VALUE", sourceTable2.VALUEColumn)
        Me.Columns.Add(_REFERENCETYPE_VALUEColumn)

        _REFERENCETYPE_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("REFERENCETYPE_VALUEFIC", sourceTable2.VALUEFICColumn)
        Me.Columns.Add(_REFERENCETYPE_VALUEFICColumn)

        _REFERENCETYPE_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("REFERENCETYPE_VALUEQMODE", sourceTable2.VALUEQMODEColumn)
        Me.Columns.Add(_REFERENCETYPE_VALUEQMODEColumn)

        _REFERENCETYPE_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("REFERENCETYPE_VALUEINFOCONDPARAM", sourceTable2.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_REFERENCETYPE_VALUEINFOCONDPARAMColumn)

        _REFERENCETYPE_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("REFERENCETYPE_VALUEDB", sourceTable2.VALUEDBColumn)
        Me.Columns.Add(_REFERENCETYPE_VALUEDBColumn)

        ' The VALUE group follows the same rule, so the VALUE table's VALUE column is exposed as
        ' "VALUE_VALUE" and its VALUEDB column as "VALUE_VALUEDB".
        _VALUE_VALUEColumn = New Generic.ModelColumn(Of String, String)("VALUE_VALUE", sourceTable3.VALUEColumn)
        Me.Columns.Add(_VALUE_VALUEColumn)

        _VALUE_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("VALUE_VALUEFIC", sourceTable3.VALUEFICColumn)
        Me.Columns.Add(_VALUE_VALUEFICColumn)

        _VALUE_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("VALUE_VALUEQMODE", sourceTable3.VALUEQMODEColumn)
        Me.Columns.Add(_VALUE_VALUEQMODEColumn)

        _VALUE_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("VALUE_VALUEINFOCONDPARAM", sourceTable3.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_VALUE_VALUEINFOCONDPARAMColumn)

        _VALUE_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("VALUE_VALUEDB", sourceTable3.VALUEDBColumn)
        Me.Columns.Add(_VALUE_VALUEDBColumn)

    End Sub


    ''' <summary>
    ''' Wraps each inner source row in an AKLIST01RowView bound to this view. The inner row must be
    ''' an AKLIST01Table.AKLIST01Row; any other row type makes the CType throw an
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New AKLIST01RowView(Me, CType(innerRow, AKLIST01Table.AKLIST01Row))
    End Function

    ''' <summary>
    ''' Reports AKLIST01RowView as the row class, which matches what NewRow creates; the two have to
    ''' stay in step if the row class changes.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(AKLIST01RowView)
        End Get
    End Property

#Region "AcessChildViews"

#Region "Rowdefinition"

    ''' <summary>
    ''' Row of the flat view. Every property reads or writes through the view column that
    ''' AKLIST01View created in CreateColumns, and nothing is held in fields of this class.
    ''' DisplayName attributes give each property its caption.
    ''' </summary>
    Public Class AKLIST01RowView
        Inherits ModelRowView

#Region "ColumnGetters"


        ''' <summary>
        ''' The captions for the three main-table columns drop the AKLIST01_ prefix; for example,
        ''' AKLIST01_VALUEHLP1 is shown as "VALUEHLP1".
        ''' </summary>
        <System.ComponentModel.DisplayName("VALUEHLP1")>
        Public Property AKLIST01_VALUEHLP1 As String
            Get
                ' _container is cast to AKLIST01View to reach the typed column getter. The
                ' two-parameter view column is then cast to ModelColumn(Of String), the form that
                ' [Get] and [Set] take here. That second cast works only if ModelColumn(Of String,
                ' String) is a ModelColumn(Of String); otherwise it throws at run time.
                Return [Get](CType(CType(_container, AKLIST01View).AKLIST01_VALUEHLP1Column, Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' [Set] receives the same view column as the getter, so a read and a write of one
                ' property always address the same column.
                [Set](CType(CType(_container, AKLIST01View).AKLIST01_VALUEHLP1Column, Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEHLP2")>
        Public Property AKLIST01_VALUEHLP2 As String
            Get
                Return [Get](CType(CType(_container, AKLIST01View).AKLIST01_VALUEHLP2Column, Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AKLIST01View).AKLIST01_VALUEHLP2Column, Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("COMMENTS")>
        Public Property AKLIST01_COMMENTS As String
            Get
                Return [Get](CType(CType(_container, AKLIST01View).AKLIST01_COMMENTSColumn, Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AKLIST01View).AKLIST01_COMMENTSColumn, Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Captions in each link group follow the names used by AKLIST01Row. The VALUE column is
        ''' shown as "ID_DESC", just as AKLIST01Row.ID_DESC reads VALUE of the ID link row.
        ''' </summary>
        <System.ComponentModel.DisplayName("ID_DESC")>
        Public Property ID_VALUE As String
            Get
                Return [Get](CType(CType(_container, AKLIST01View).ID_VALUEColumn, Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AKLIST01View).ID_VALUEColumn, Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ID_VALUEFIC")>
        Public Property ID_VALUEFIC As String
            Get
                Return [Get](CType(CType(_container, AKLIST01View).ID_VALUEFICColumn, Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AKLIST01View).ID_VALUEFICColumn, Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ID_VALUEQMODE")>
        Public Property ID_VALUEQMODE As String
            Get
                Return [Get](CType(CType(_container, AKLIST01View).ID_VALUEQMODEColumn, Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AKLIST01View).ID_VALUEQMODEColumn, Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ID_VALUEINFOCONDPARAM")>
        Public Property ID_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(CType(_container, AKLIST01View).ID_VALUEINFOCONDPARAMColumn, Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AKLIST01View).ID_VALUEINFOCONDPARAMColumn, Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' VALUEDB is shown simply as "ID", matching AKLIST01Row.ID, which reads and writes VALUEDB
        ''' of the ID link row.
        ''' </summary>
        <System.ComponentModel.DisplayName("ID")>
        Public Property ID_VALUEDB As String
            Get
                Return [Get](CType(CType(_container, AKLIST01View).ID_VALUEDBColumn, Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AKLIST01View).ID_VALUEDBColumn, Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' ID_VALUE1 keeps its own name as caption. AKLIST01Row.ID sets the underlying VALUE1 to
        ''' Nothing whenever the ID value actually changes.
        ''' </summary>
        <System.ComponentModel.DisplayName("ID_VALUE1")>
        Public Property ID_VALUE1 As String
            Get
                Return [Get](CType(CType(_container, AKLIST01View).ID_VALUE1Column, Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AKLIST01View).ID_VALUE1Column, Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The REFERENCETYPE group uses the same caption rule: VALUE is shown as
        ''' "REFERENCETYPE_DESC" and VALUEDB (further below) as "REFERENCETYPE".
        ''' </summary>
        <System.ComponentModel.DisplayName("REFERENCETYPE_DESC")>
        Public Property REFERENCETYPE_VALUE As String
            Get
                Return [Get](CType(CType(_container, AKLIST01View).REFERENCETYPE_VALUEColumn, Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AKLIST01View).REFERENCETYPE_VALUEColumn, Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("REFERENCETYPE_VALUEFIC")>
        Public Property REFERENCETYPE_VALUEFIC As String
            Get
                Return [Get](CType(CType(_container, AKLIST01View).REFERENCETYPE_VALUEFICColumn, Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AKLIST01View).REFERENCETYPE_VALUEFICColumn, Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("REFERENCETYPE_VALUEQMODE")>
        Public Property REFERENCETYPE_VALUEQMODE As String
            Get
                Return [Get](CType(CType(_container, AKLIST01View).REFERENCETYPE_VALUEQMODEColumn, Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AKLIST01View).REFERENCETYPE_VALUEQMODEColumn, Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("REFERENCETYPE_VALUEINFOCONDPARAM")>
        Public Property REFERENCETYPE_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(CType(_container, AKLIST01View).REFERENCETYPE_VALUEINFOCONDPARAMColumn, Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AKLIST01View).REFERENCETYPE_VALUEINFOCONDPARAMColumn, Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("REFERENCETYPE")>
        Public Property REFERENCETYPE_VALUEDB As String
            Get
                Return [Get](CType(CType(_container, AKLIST01View).REFERENCETYPE_VALUEDBColumn, Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AKLIST01View).REFERENCETYPE_VALUEDBColumn, Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The VALUE group follows the same rule: VALUE_VALUE is shown as "VALUE_DESC" and
        ''' VALUE_VALUEDB (below) as "VALUE".
        ''' </summary>
        <System.ComponentModel.DisplayName("VALUE_DESC")>
        Public Property VALUE_VALUE As String
            Get
                Return [Get](CType(CType(_container, AKLIST01View).VALUE_VALUEColumn, Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AKLIST01View).VALUE_VALUEColumn, Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE_VALUEFIC")>
        Public Property VALUE_VALUEFIC As String
            Get
                Return [Get](CType(CType(_container, AKLIST01View).VALUE_VALUEFICColumn, Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AKLIST01View).VALUE_VALUEFICColumn, Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE_VALUEQMODE")>
        Public Property VALUE_VALUEQMODE As String
            Get
                Return [Get](CType(CType(_container, AKLIST01View).VALUE_VALUEQMODEColumn, Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AKLIST01View).VALUE_VALUEQMODEColumn, Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE_VALUEINFOCONDPARAM")>
        Public Property VALUE_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(CType(_container, AKLIST01View).VALUE_VALUEINFOCONDPARAMColumn, Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AKLIST01View).VALUE_VALUEINFOCONDPARAMColumn, Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' This caption matches AKLIST01Row.VALUE, which reads VALUEDB of the VALUE link row.
        ''' </summary>
        <System.ComponentModel.DisplayName("VALUE")>
        Public Property VALUE_VALUEDB As String
            Get
                Return [Get](CType(CType(_container, AKLIST01View).VALUE_VALUEDBColumn, Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, AKLIST01View).VALUE_VALUEDBColumn, Generic.ModelColumn(Of String)), value)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Hands the owning view and the wrapped source row to ModelRowView. The properties above
        ''' cast _container to AKLIST01View, so the view passed here should be an AKLIST01View;
        ''' NewRow always passes Me.
        ''' </summary>
        Public Sub New(ByVal view As ModelView, ByVal innerRow As ModelRowBase)
            MyBase.new(view, innerRow)

        End Sub

#Region "AcessChildViews"

#End Region
    End Class

#End Region

#End Region


#Region "Base Table"

    ''' <summary>
    ''' Main table of the model. When built with an AKLI parent table, it also creates the ID,
    ''' REFERENCETYPE and VALUE link tables and three relations from its PKEY to their REFPKEY. When
    ''' built through the protected parameterless constructor, which Clone uses, it has only its own
    ''' seven columns and no child tables or relations.
    ''' </summary>
    Public Class AKLIST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Properties"

        ''' <summary>
        ''' PKEY is the primary key (IsPKey = True). Link rows point back to it through their
        ''' REFPKEY, and the index lookups in AKLIST01Row match on its value.
        ''' </summary>
        Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
        ''' <summary>
        ''' REFPKEYMAIN exists only on this table; none of the three link tables has it.
        ''' </summary>
        Public ReadOnly REFPKEYMAINColumn As Generic.ModelColumn(Of String)
        ''' <summary>
        ''' IDX is the only column here not typed String; it holds an Integer.
        ''' </summary>
        Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEHLP1Column As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEHLP2Column As Generic.ModelColumn(Of String)
        Public ReadOnly COMMENTSColumn As Generic.ModelColumn(Of String)

#End Region

#Region "PublicFunctions"

        ''' <summary>
        ''' Parameterless form, reachable only from this class or its subclasses; Clone uses it. It
        ''' adds the columns and calls InitClass, but skips CreateChildTables and the relations.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AKLIST01")
            ' The column fields are ReadOnly, so they can only be assigned in a constructor; both
            ' constructors therefore repeat this block before AddColumns registers the columns.
            PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New Generic.ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
            VALUEHLP1Column = New Generic.ModelColumn(Of String)("VALUEHLP1")
            VALUEHLP2Column = New Generic.ModelColumn(Of String)("VALUEHLP2")
            COMMENTSColumn = New Generic.ModelColumn(Of String)("COMMENTS")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Creates the various columns
        ''' </summary>
        Public Sub New(ByVal parentTable As AKLIView.AKLITable)
            ' The name "AKLIST01" matches the key that AKLIST01View.CreateColumns uses to look
            ' this table up in _tables.
            MyBase.New("AKLIST01", parentTable)
            PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New Generic.ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
            VALUEHLP1Column = New Generic.ModelColumn(Of String)("VALUEHLP1")
            VALUEHLP2Column = New Generic.ModelColumn(Of String)("VALUEHLP2")
            COMMENTSColumn = New Generic.ModelColumn(Of String)("COMMENTS")
            AddColumns()
            ' Child tables are created before the relations, because each relation names its child
            ' column through Me(tableName, columnName).
            CreateChildTables()
            ' Each relation joins this table's PKEY to a child's REFPKEY; for example,
            ' "AKLIST01_ID" links PKEY to ID.REFPKEY. These are the same keys that the *_Row
            ' properties of AKLIST01Row match through the REFPKEY index.
            CreateRelation("AKLIST01_ID", Me.Columns("PKEY"), Me("ID", "REFPKEY"))
            CreateRelation("AKLIST01_REFERENCETYPE", Me.Columns("PKEY"), Me("REFERENCETYPE", "REFPKEY"))
            CreateRelation("AKLIST01_VALUE", Me.Columns("PKEY"), Me("VALUE", "REFPKEY"))
            InitClass()
        End Sub

        ''' <summary>
        ''' Clone starts from the parameterless constructor, so the new instance has no child tables
        ''' or relations of its own before InitClone is applied.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AKLIST01Table())
        End Function

        ''' <summary>
        ''' Registers the columns in a fixed order: PKEY, REFPKEY, REFPKEYMAIN, IDX, then the three
        ''' value columns. Each constructor calls it exactly once.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(REFPKEYMAINColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEHLP1Column)
            Me.Columns.Add(VALUEHLP2Column)
            Me.Columns.Add(COMMENTSColumn)
        End Sub

        ''' <summary>
        ''' Creates one child table of each link type, passing Me as the parent. The locals are not
        ''' kept, and later code reaches these tables only by name (CreateRelation,
        ''' GetSafeChildTableProperties). The method is Overridable, but it runs before the
        ''' relations, which need tables named ID, REFERENCETYPE and VALUE to be in place.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim cIdTable As New AKLIST01View.IDTable(Me)
            Dim cReferenceTypeTable As New AKLIST01View.REFERENCETYPETable(Me)
            Dim cValueTable As New AKLIST01View.VALUETable(Me)
        End Sub


        ''' <summary>
        ''' Creates a View to represent the data of the table
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            ' Chooses the AKLIST01View constructor from the run-time type of parentRow. With no
            ' parent it returns a top-level view over this table, and each of the four known
            ' parent row types gets its matching overload. Tests run in order and the first match
            ' wins; any other row type goes to the base implementation.
            If parentRow Is Nothing Then
                Return New AKLIST01View(Me)
            ElseIf TypeOf parentRow Is AKLIView.AKLIRowView Then
                Return New AKLIST01View(CType(parentRow, AKLIView.AKLIRowView), parentRelation)
            ElseIf TypeOf parentRow Is AKLIView.AKLITable.AKLIRow Then
                Return New AKLIST01View(CType(parentRow, AKLIView.AKLITable.AKLIRow), parentRelation)
            ElseIf TypeOf parentRow Is AKLIST01View.AKLIST01RowView Then
                Return New AKLIST01View(CType(parentRow, AKLIST01View.AKLIST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is AKLIST01View.AKLIST01Table.AKLIST01Row Then
                Return New AKLIST01View(CType(parentRow, AKLIST01View.AKLIST01Table.AKLIST01Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If

        End Function

        ''' <summary>
        ''' Gives every new row its RowIdentifier as the primary key value, so the row has a PKEY as
        ''' soon as NewRow returns, before it is added to the table. The link tables do the same,
        ''' and AKLIST01Row's *_Row properties then overwrite a new link row's key with a fresh
        ''' GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.[Set](Me.PrimaryKeyColumn, result.RowIdentifier)
            Return result
        End Function

        ''' <summary>
        ''' Create a new Row, Table is me
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            ' NewRow only creates and initialises the row; adding it to the table is left to the
            ' caller, as the *_Row properties do with AddRow.
            Return InitRow(New AKLIST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKLIST01Table.AKLIST01Row)
            End Get
        End Property

#End Region

#Region "AcessChildTables"

#End Region

        ''' <summary>
        ''' This table reports aklistobjecttable, while each of the three link tables reports
        ''' aklistlinktable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.aklistobjecttable
            End Get
        End Property


#Region "Rowdefinition"

        ''' <summary>
        ''' Typed row of AKLIST01Table. Besides plain accessors for its seven columns, it has, for
        ''' each link table, a *_Row property, a value property and a *_DESC property. All of these
        ''' find or create the single link row whose REFPKEY equals this row's PKEY.
        ''' </summary>
        Public Class AKLIST01Row
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Creates a row, container is the table
            ''' </summary>
            ''' <param name="table">the table that contains this row</param>
            Public Sub New(ByVal table As AKLIST01Table)
                MyBase.new(table)
            End Sub

#Region "ColumnGetters"

            ''' <summary>
            ''' The plain accessors cast _container to AKLIST01Table to reach the column fields, so
            ''' a row of this type has to belong to an AKLIST01Table.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, AKLIST01Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, AKLIST01Table).PKEYColumn, value)
                End Set
            End Property


            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, AKLIST01Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, AKLIST01Table).REFPKEYColumn, value)
                End Set
            End Property


            Public Property REFPKEYMAIN As String
                Get
                    Return [Get](CType(_container, AKLIST01Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, AKLIST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property


            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, AKLIST01Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, AKLIST01Table).IDXColumn, value)
                End Set
            End Property


            Public Property VALUEHLP1 As String
                Get
                    Return [Get](CType(_container, AKLIST01Table).VALUEHLP1Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, AKLIST01Table).VALUEHLP1Column, value)
                End Set
            End Property


            Public Property VALUEHLP2 As String
                Get
                    Return [Get](CType(_container, AKLIST01Table).VALUEHLP2Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, AKLIST01Table).VALUEHLP2Column, value)
                End Set
            End Property


            Public Property COMMENTS As String
                Get
                    Return [Get](CType(_container, AKLIST01Table).COMMENTSColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, AKLIST01Table).COMMENTSColumn, value)
                End Set
            End Property

#End Region

            ''' <summary>
            ''' Returns this row's ID link row and creates it if it is missing, so merely reading
            ''' this property can add a row to the ID table. The lookup uses the index on the ID
            ''' table's REFPKEY column with this row's PKEY as the key. When several rows share that
            ''' REFPKEY, the first one in the returned collection is used.
            ''' </summary>
            Public ReadOnly Property ID_Row() As AKLIST01View.IDTable.IDRow
                Get
                    ' GetSafeChildTableProperties finds the child table by the name "ID", which
                    ' must match the name IDTable passes to its base constructor.
                    Dim cLinkTable As AKLIST01View.IDTable = CType(GetSafeChildTableProperties("ID"), AKLIST01View.IDTable)
                    ' Asks the table's index container for the index on REFPKEY and takes the rows
                    ' filed under this row's PKEY; with PKEY "abc", only link rows whose REFPKEY
                    ' is "abc" come back.
                    Dim cLinkRows As Collections.ModelRowCollection = cLinkTable.IndexContainer.GetIndex(New ModelColumn() {cLinkTable.REFPKEYColumn}).Rows(Me.PKEY)
                    ' No link exists yet: a new row is built through NewRow (which sets its key to
                    ' RowIdentifier), given a fresh key and the back-reference, and then added.
                    If cLinkRows.Count = 0 Then
                        ID_Row = CType(cLinkTable.NewRow(), AKLIST01View.IDTable.IDRow)
                        ' Guid format "N" gives 32 lowercase hex digits with no hyphens. Each new
                        ' link row therefore gets a new PKEY in place of the RowIdentifier that
                        ' InitRow set.
                        ID_Row.PKEY = System.Guid.NewGuid().ToString("N")
                        ' REFPKEY is set before AddRow, so the row carries its back-reference when
                        ' it joins the table. A later lookup with the same PKEY can then find this
                        ' row instead of creating another one.
                        ID_Row.REFPKEY = Me.PKEY
                        cLinkTable.AddRow(ID_Row)
                    Else
                        ' An existing link is used as found: the first match is cast to IDRow,
                        ' which works because IDTable.NewRow creates IDRow objects.
                        ID_Row = CType(cLinkRows(0), AKLIST01View.IDTable.IDRow)
                    End If
                End Get
            End Property

            ''' <summary>
            ''' ID keeps its value in the link row's VALUEDB column, while ID_DESC reads VALUE of
            ''' the same row. Both go through ID_Row, so the first get or set creates the link row
            ''' if none exists.
            ''' </summary>
            Public Property ID As String
                Get

                    Dim cTargetRowMain As AKLIST01View.IDTable.IDRow = Me.ID_Row
                    ID = cTargetRowMain.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' The link row is fetched before the comparison, so even a set that changes
                    ' nothing can still create a missing link row.
                    Dim cTargetRowMain As AKLIST01View.IDTable.IDRow
                    Dim cUpdateValue As Boolean = True
                    cTargetRowMain = Me.ID_Row
                    ' The writes are skipped when Compare.String reports the stored VALUEDB and
                    ' the new value as equal. Example: VALUEDB holds "A". Setting "A" leaves
                    ' VALUEDB, VALUE and VALUE1 as they are. Setting "B" writes "B" to VALUEDB and
                    ' VALUE and clears VALUE1.
                    If ObroFen.Common.CommonFunctions.Compare.String(cTargetRowMain.VALUEDB, value) Then
                        cUpdateValue = False
                    End If
                    If cUpdateValue Then
                        ' VALUE is overwritten with the same raw value as VALUEDB, so ID_DESC
                        ' equals ID right after a change, until something else sets VALUE.
                        cTargetRowMain.VALUEDB = value
                        cTargetRowMain.VALUE = value
                        ' Only the ID link clears VALUE1 on change; the REFERENCETYPE and VALUE
                        ' link tables have no such column.
                        cTargetRowMain.VALUE1 = Nothing
                    End If
                    cTargetRowMain = Nothing
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE from the ID link row; like ID, it creates the link row if it does not
            ''' exist yet.
            ''' </summary>
            Public ReadOnly Property ID_DESC As String
                Get
                    Dim cTargetRowMain As AKLIST01View.IDTable.IDRow = Me.ID_Row
                    ID_DESC = cTargetRowMain.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Same lookup-or-create steps as ID_Row, against the child table named
            ''' "REFERENCETYPE": index on REFPKEY keyed by this row's PKEY, the first match
            ''' returned, otherwise a new row with a 32-digit GUID key and REFPKEY set to this PKEY
            ''' is added.
            ''' </summary>
            Public ReadOnly Property REFERENCETYPE_Row() As AKLIST01View.REFERENCETYPETable.REFERENCETYPERow
                Get
                    Dim cLinkTable As AKLIST01View.REFERENCETYPETable = CType(GetSafeChildTableProperties("REFERENCETYPE"), AKLIST01View.REFERENCETYPETable)
                    Dim cLinkRows As Collections.ModelRowCollection = cLinkTable.IndexContainer.GetIndex(New ModelColumn() {cLinkTable.REFPKEYColumn}).Rows(Me.PKEY)
                    If cLinkRows.Count = 0 Then
                        REFERENCETYPE_Row = CType(cLinkTable.NewRow(), AKLIST01View.REFERENCETYPETable.REFERENCETYPERow)
                        REFERENCETYPE_Row.PKEY = System.Guid.NewGuid().ToString("N")
                        REFERENCETYPE_Row.REFPKEY = Me.PKEY
                        cLinkTable.AddRow(REFERENCETYPE_Row)
                    Else
                        REFERENCETYPE_Row = CType(cLinkRows(0), AKLIST01View.REFERENCETYPETable.REFERENCETYPERow)
                    End If
                End Get
            End Property

            ''' <summary>
            ''' REFERENCETYPE reads and writes VALUEDB of the REFERENCETYPE link row and creates
            ''' that row on first access.
            ''' </summary>
            Public Property REFERENCETYPE As String
                Get

                    Dim cTargetRowMain As AKLIST01View.REFERENCETYPETable.REFERENCETYPERow = Me.REFERENCETYPE_Row
                    REFERENCETYPE = cTargetRowMain.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim cTargetRowMain As AKLIST01View.REFERENCETYPETable.REFERENCETYPERow
                    Dim cUpdateValue As Boolean = True
                    cTargetRowMain = Me.REFERENCETYPE_Row
                    ' Equal values leave the row untouched, while a different value goes into both
                    ' VALUEDB and VALUE. Unlike ID, there is no VALUE1 to clear.
                    If ObroFen.Common.CommonFunctions.Compare.String(cTargetRowMain.VALUEDB, value) Then
                        cUpdateValue = False
                    End If
                    If cUpdateValue Then
                        cTargetRowMain.VALUEDB = value
                        cTargetRowMain.VALUE = value
                    End If
                    cTargetRowMain = Nothing
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the REFERENCETYPE link row. After a set through REFERENCETYPE it
            ''' equals that value, unless VALUE was changed separately.
            ''' </summary>
            Public ReadOnly Property REFERENCETYPE_DESC As String
                Get
                    Dim cTargetRowMain As AKLIST01View.REFERENCETYPETable.REFERENCETYPERow = Me.REFERENCETYPE_Row
                    REFERENCETYPE_DESC = cTargetRowMain.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Lookup-or-create for the child table named "VALUE", following the same steps as
            ''' ID_Row.
            ''' </summary>
            Public ReadOnly Property VALUE_Row() As AKLIST01View.VALUETable.VALUERow
                Get
                    Dim cLinkTable As AKLIST01View.VALUETable = CType(GetSafeChildTableProperties("VALUE"), AKLIST01View.VALUETable)
                    Dim cLinkRows As Collections.ModelRowCollection = cLinkTable.IndexContainer.GetIndex(New ModelColumn() {cLinkTable.REFPKEYColumn}).Rows(Me.PKEY)
                    If cLinkRows.Count = 0 Then
                        VALUE_Row = CType(cLinkTable.NewRow(), AKLIST01View.VALUETable.VALUERow)
                        VALUE_Row.PKEY = System.Guid.NewGuid().ToString("N")
                        VALUE_Row.REFPKEY = Me.PKEY
                        cLinkTable.AddRow(VALUE_Row)
                    Else
                        VALUE_Row = CType(cLinkRows(0), AKLIST01View.VALUETable.VALUERow)
                    End If
                End Get
            End Property

            ''' <summary>
            ''' The property named VALUE reads VALUEDB of the VALUE link row, not that row's own
            ''' VALUE column; that column is what VALUE_DESC returns.
            ''' </summary>
            Public Property VALUE As String
                Get

                    Dim cTargetRowMain As AKLIST01View.VALUETable.VALUERow = Me.VALUE_Row
                    VALUE = cTargetRowMain.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim cTargetRowMain As AKLIST01View.VALUETable.VALUERow
                    Dim cUpdateValue As Boolean = True
                    cTargetRowMain = Me.VALUE_Row
                    ' Same change check and double write as REFERENCETYPE: setting "X" when
                    ' VALUEDB already holds "X" does nothing; otherwise VALUEDB and VALUE both
                    ' become "X".
                    If ObroFen.Common.CommonFunctions.Compare.String(cTargetRowMain.VALUEDB, value) Then
                        cUpdateValue = False
                    End If
                    If cUpdateValue Then
                        cTargetRowMain.VALUEDB = value
                        cTargetRowMain.VALUE = value
                    End If
                    cTargetRowMain = Nothing
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the VALUE link row; reading it also creates the link row if it is
            ''' absent.
            ''' </summary>
            Public ReadOnly Property VALUE_DESC As String
                Get
                    Dim cTargetRowMain As AKLIST01View.VALUETable.VALUERow = Me.VALUE_Row
                    VALUE_DESC = cTargetRowMain.VALUE
                End Get
            End Property

        End Class

#End Region

    End Class

    ''' <summary>
    ''' Link table for the ID value of an AKLIST01 row. Each row has its own PKEY, a REFPKEY holding
    ''' the owning AKLIST01 row's PKEY, an IDX and the value columns. VALUE1 exists only here, not
    ''' in the REFERENCETYPE and VALUE tables.
    ''' </summary>
    Public Class IDTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Properties"

        ''' <summary>
        ''' PKEY is the primary key. REFPKEY holds the parent's PKEY and is the column that
        ''' AKLIST01Row indexes to find this table's rows.
        ''' </summary>
        Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUE1Column As Generic.ModelColumn(Of String)

#End Region

#Region "PublicFunctions"

        ''' <summary>
        ''' Parameterless form used by Clone; it registers the same columns but is created without a
        ''' parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ID")
            PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
            IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
            VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
            VALUE1Column = New Generic.ModelColumn(Of String)("VALUE1")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Creates the various columns
        ''' </summary>
        Public Sub New(ByVal parentTable As AKLIST01View.AKLIST01Table)
            ' The name "ID" is the key used by GetSafeChildTableProperties, by CreateRelation in
            ' the parent and by AKLIST01View.CreateColumns, so all of them must keep the same
            ' spelling.
            MyBase.New("ID", parentTable)
            PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
            IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
            VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
            VALUE1Column = New Generic.ModelColumn(Of String)("VALUE1")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Clone builds from the parameterless constructor, so the copy starts without a parent
        ''' table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New IDTable())
        End Function

        ''' <summary>
        ''' Column order: keys first, then the value columns, ending with VALUE1.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
            Me.Columns.Add(VALUE1Column)
            ' VALUE1 is tagged with the extended property "ColFunction" after it has been added.
            ' Both constructors call AddColumns, so the tag is set either way, and it is set only
            ' in this table and only on VALUE1.
            VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
        End Sub


        ''' <summary>
        ''' As in AKLIST01Table, a new row's primary key starts as its RowIdentifier;
        ''' AKLIST01Row.ID_Row replaces it with a GUID when it creates the link.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.[Set](Me.PrimaryKeyColumn, result.RowIdentifier)
            Return result
        End Function

        ''' <summary>
        ''' Create a new Row, Table is me
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New IDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(IDTable.IDRow)
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Reports aklistlinktable, as the REFERENCETYPE and VALUE tables also do.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.aklistlinktable
            End Get
        End Property


#Region "Rowdefinition"

        ''' <summary>
        ''' Typed row of IDTable. Each accessor casts _container to IDTable to reach its column, so
        ''' the row must belong to an IDTable.
        ''' </summary>
        Public Class IDRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Creates a row, container is the table
            ''' </summary>
            ''' <param name="table">the table that contains this row</param>
            Public Sub New(ByVal table As IDTable)
                MyBase.new(table)
            End Sub

#Region "ColumnGetters"

            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, IDTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, IDTable).PKEYColumn, value)
                End Set
            End Property


            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, IDTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, IDTable).REFPKEYColumn, value)
                End Set
            End Property


            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, IDTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, IDTable).IDXColumn, value)
                End Set
            End Property


            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, IDTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, IDTable).VALUEColumn, value)
                End Set
            End Property


            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, IDTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, IDTable).VALUEFICColumn, value)
                End Set
            End Property


            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, IDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, IDTable).VALUEQMODEColumn, value)
                End Set
            End Property


            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, IDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, IDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' VALUEDB holds what AKLIST01Row.ID returns; that setter writes VALUE with the same
            ''' value whenever the ID value changes.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, IDTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, IDTable).VALUEDBColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' AKLIST01Row.ID sets VALUE1 to Nothing whenever the ID value actually changes.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return [Get](CType(_container, IDTable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, IDTable).VALUE1Column, value)
                End Set
            End Property

#End Region

        End Class

#End Region

    End Class

    ''' <summary>
    ''' Link table for the REFERENCETYPE value, laid out like IDTable without VALUE1: PKEY, REFPKEY,
    ''' IDX and five value columns.
    ''' </summary>
    Public Class REFERENCETYPETable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Properties"

        Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)

#End Region

#Region "PublicFunctions"

        ''' <summary>
        ''' Parameterless form used by Clone, created without a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("REFERENCETYPE")
            PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
            IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
            VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Creates the various columns
        ''' </summary>
        Public Sub New(ByVal parentTable As AKLIST01View.AKLIST01Table)
            ' The name "REFERENCETYPE" must match the lookups in AKLIST01Row.REFERENCETYPE_Row,
            ' the parent's CreateRelation and AKLIST01View.CreateColumns.
            MyBase.New("REFERENCETYPE", parentTable)
            PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
            IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
            VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Clone starts from the parentless constructor.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New REFERENCETYPETable())
        End Function

        ''' <summary>
        ''' Same column order as IDTable, ending with VALUEDB; no extended property is set here.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub


        ''' <summary>
        ''' New rows start with RowIdentifier as their PKEY; REFERENCETYPE_Row then sets a GUID key
        ''' and REFPKEY before adding the row.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.[Set](Me.PrimaryKeyColumn, result.RowIdentifier)
            Return result
        End Function

        ''' <summary>
        ''' Create a new Row, Table is me
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New REFERENCETYPERow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(REFERENCETYPETable.REFERENCETYPERow)
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Reports aklistlinktable, as the other two link tables do.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.aklistlinktable
            End Get
        End Property


#Region "Rowdefinition"

        ''' <summary>
        ''' Typed row of REFERENCETYPETable. Its accessors cast _container to that table, and
        ''' AKLIST01Row reads and writes VALUEDB and VALUE through them.
        ''' </summary>
        Public Class REFERENCETYPERow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Creates a row, container is the table
            ''' </summary>
            ''' <param name="table">the table that contains this row</param>
            Public Sub New(ByVal table As REFERENCETYPETable)
                MyBase.new(table)
            End Sub

#Region "ColumnGetters"

            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, REFERENCETYPETable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, REFERENCETYPETable).PKEYColumn, value)
                End Set
            End Property


            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, REFERENCETYPETable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, REFERENCETYPETable).REFPKEYColumn, value)
                End Set
            End Property


            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, REFERENCETYPETable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, REFERENCETYPETable).IDXColumn, value)
                End Set
            End Property


            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, REFERENCETYPETable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, REFERENCETYPETable).VALUEColumn, value)
                End Set
            End Property


            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, REFERENCETYPETable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, REFERENCETYPETable).VALUEFICColumn, value)
                End Set
            End Property


            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, REFERENCETYPETable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, REFERENCETYPETable).VALUEQMODEColumn, value)
                End Set
            End Property


            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, REFERENCETYPETable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, REFERENCETYPETable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' VALUEDB holds what AKLIST01Row.REFERENCETYPE returns; that setter copies the same
            ''' value into VALUE when it changes.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, REFERENCETYPETable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, REFERENCETYPETable).VALUEDBColumn, value)
                End Set
            End Property

#End Region

        End Class

#End Region

    End Class

    ''' <summary>
    ''' Link table for the VALUE value, laid out like REFERENCETYPETable: PKEY, REFPKEY, IDX and
    ''' five value columns.
    ''' </summary>
    Public Class VALUETable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Properties"

        Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)

#End Region

#Region "PublicFunctions"

        ''' <summary>
        ''' Parameterless form used by Clone, created without a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("VALUE")
            PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
            IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
            VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Creates the various columns
        ''' </summary>
        Public Sub New(ByVal parentTable As AKLIST01View.AKLIST01Table)
            ' The name "VALUE" must match the lookups in AKLIST01Row.VALUE_Row, the parent's
            ' CreateRelation and AKLIST01View.CreateColumns.
            MyBase.New("VALUE", parentTable)
            PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
            IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
            VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Clone starts from the parentless constructor.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New VALUETable())
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub


        ''' <summary>
        ''' New rows start with RowIdentifier as their PKEY; VALUE_Row then replaces it with a GUID
        ''' key and sets REFPKEY before AddRow.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.[Set](Me.PrimaryKeyColumn, result.RowIdentifier)
            Return result
        End Function

        ''' <summary>
        ''' Create a new Row, Table is me
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New VALUERow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(VALUETable.VALUERow)
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Reports aklistlinktable, as the ID and REFERENCETYPE tables do.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.aklistlinktable
            End Get
        End Property


#Region "Rowdefinition"

        ''' <summary>
        ''' Typed row of VALUETable. Its accessors cast _container to VALUETable, so the row must
        ''' belong to one.
        ''' </summary>
        Public Class VALUERow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Creates a row, container is the table
            ''' </summary>
            ''' <param name="table">the table that contains this row</param>
            Public Sub New(ByVal table As VALUETable)
                MyBase.new(table)
            End Sub

#Region "ColumnGetters"

            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, VALUETable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VALUETable).PKEYColumn, value)
                End Set
            End Property


            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, VALUETable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VALUETable).REFPKEYColumn, value)
                End Set
            End Property


            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, VALUETable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, VALUETable).IDXColumn, value)
                End Set
            End Property


            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, VALUETable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VALUETable).VALUEColumn, value)
                End Set
            End Property


            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, VALUETable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VALUETable).VALUEFICColumn, value)
                End Set
            End Property


            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, VALUETable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VALUETable).VALUEQMODEColumn, value)
                End Set
            End Property


            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, VALUETable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VALUETable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' VALUEDB holds what AKLIST01Row.VALUE returns, and the VALUE column of this row holds
            ''' what VALUE_DESC returns.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, VALUETable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VALUETable).VALUEDBColumn, value)
                End Set
            End Property

#End Region

        End Class

#End Region

    End Class

#End Region

End Class
End Namespace
