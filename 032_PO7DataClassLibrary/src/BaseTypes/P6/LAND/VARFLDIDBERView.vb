' Defines a typed model view named LAND_VARFLDIDBER over a single table, VARFLDIDBER, built on the
' imported model classes. The nested VARFLDIDBERTable declares thirteen typed columns. It creates
' rows whose primary key is seeded from the row identifier, and it picks a view constructor from
' the runtime type of a parent row. The outer view wraps ten of those table columns in view
' columns during CreateColumns, and VARFLDIDBERRowView reads and writes values through those view
' columns. Row views therefore need CreateColumns to have filled the view's column fields, and
' table rows need their container to be a VARFLDIDBERTable.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants


Namespace BaseTypes.P6.LAND
''' <summary>
''' Exposes only the ID and VALUE column groups; PKEY, REFPKEY and IDX have no view column here, so
''' code that needs them must go through VARFLDIDBERTable.VARFLDIDBERRow.
''' </summary>
Public Class VARFLDIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    'columns
    Protected _VARFLDIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_IDDBColumn As ModelColumn(Of String, String)


    ''' <summary>
    ''' The VALUE group mirrors the ID group field by field, five columns each with the same
    ''' suffixes, so a column added to one group usually needs its counterpart in the other.
    ''' </summary>
    Protected _VARFLDIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Root view directly over a table instance; every constructor passes the same view name,
    ''' LAND_VARFLDIDBER, and only the source of the rows differs.
    ''' </summary>
    Public Sub New(ByVal mt As VARFLDIDBERTable)
        MyBase.New("LAND_VARFLDIDBER", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors build a view tied to the given parent row and relation; the
    ''' accepted parent types are exactly the four that VARFLDIDBERTable.CreateView tests for, so
    ''' adding a parent type means changing both places.
    ''' </summary>
    Public Sub New(ByVal parentRow As LANDView.LANDRowView, ByVal relation As ModelRelation)
        MyBase.New("LAND_VARFLDIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As LANDView.LANDTable.LANDRow, ByVal relation As ModelRelation)
        MyBase.New("LAND_VARFLDIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' A VARFLDIDBER row or row view as parent lets this view hang under a row of its own table
    ''' type.
    ''' </summary>
    Public Sub New(ByVal parentRow As VARFLDIDBERRowView, ByVal relation As ModelRelation)
        MyBase.New("LAND_VARFLDIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As VARFLDIDBERTable.VARFLDIDBERRow, ByVal relation As ModelRelation)
        MyBase.New("LAND_VARFLDIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Fügt ModelColumns in die View.Columns ein
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' Looks the table up under the key VARFLDIDBER, the same name VARFLDIDBERTable passes to
        ' its base constructor; if that entry is not a VARFLDIDBERTable the CType throws
        ' InvalidCastException and no columns are created.
        Dim tab = CType(_tables("VARFLDIDBER"), VARFLDIDBERTable)

        ' Each view column is named from the table name, an underscore and the table column name,
        ' and is built over the matching table column so reads and writes through the view reach
        ' that column; the field is assigned before Columns.Add so the property and the Columns
        ' collection hold the same instance.
        _VARFLDIDBER_IDColumn = New ModelColumn(Of String, String)("VARFLDIDBER_ID", tab.IDColumn)
        Columns.Add(_VARFLDIDBER_IDColumn)
        _VARFLDIDBER_IDFICColumn = New ModelColumn(Of String, String)("VARFLDIDBER_IDFIC", tab.IDFICColumn)
        Columns.Add(_VARFLDIDBER_IDFICColumn)
        _VARFLDIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("VARFLDIDBER_IDQMODE", tab.IDQMODEColumn)
        Columns.Add(_VARFLDIDBER_IDQMODEColumn)
        _VARFLDIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VARFLDIDBER_IDINFOCONDPARAM", tab.IDINFOCONDPARAMColumn)
        Columns.Add(_VARFLDIDBER_IDINFOCONDPARAMColumn)
        _VARFLDIDBER_IDDBColumn = New ModelColumn(Of String, String)("VARFLDIDBER_IDDB", tab.IDDBColumn)
        Columns.Add(_VARFLDIDBER_IDDBColumn)

        ' The VALUE columns are added after all five ID columns, so in Columns they follow the ID
        ' group in the order written here.
        _VARFLDIDBER_VALUEColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUE", tab.VALUEColumn)
        Columns.Add(_VARFLDIDBER_VALUEColumn)
        _VARFLDIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUEFIC", tab.VALUEFICColumn)
        Columns.Add(_VARFLDIDBER_VALUEFICColumn)
        _VARFLDIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUEQMODE", tab.VALUEQMODEColumn)
        Columns.Add(_VARFLDIDBER_VALUEQMODEColumn)
        _VARFLDIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUEINFOCONDPARAM", tab.VALUEINFOCONDPARAMColumn)
        Columns.Add(_VARFLDIDBER_VALUEINFOCONDPARAMColumn)
        _VARFLDIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUEDB", tab.VALUEDBColumn)
        Columns.Add(_VARFLDIDBER_VALUEDBColumn)

    End Sub


    ''' <summary>
    ''' These accessors only return the fields; VARFLDIDBERRowView reads them on every get and set,
    ''' so renaming one means changing the matching row view property as well.
    ''' </summary>
    Public ReadOnly Property VARFLDIDBER_IDColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_IDColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_IDFICColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_IDFICColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_IDQMODEColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_IDINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_IDDBColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_IDDBColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps a table row in a row view; the CType throws if innerRow is not a VARFLDIDBERRow, which
    ''' holds for rows created by VARFLDIDBERTable.NewRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New VARFLDIDBERRowView(Me, CType(innerRow, VARFLDIDBERTable.VARFLDIDBERRow))
    End Function

    ''' <summary>
    ''' Reports the wrapper type that NewRow produces; the two must name the same class.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(VARFLDIDBERRowView)
        End Get
    End Property


    ''' <summary>
    ''' Nested table that declares all thirteen stored columns; it is the only place where PKEY,
    ''' REFPKEY and IDX are defined.
    ''' </summary>
    Public Class VARFLDIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The column fields are ReadOnly, so they can be assigned only in a constructor, and each
        ''' constructor must create all thirteen itself.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly IDColumn As ModelColumn(Of String)
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly IDDBColumn As ModelColumn(Of String)

        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Called by Clone: it builds a fresh table with new column objects and no parent table,
        ''' which is then handed to InitClone.
        ''' </summary>
        Protected Sub New() 'NO CLONE COLUMNS DEFINITIONS!!!!
            MyBase.New("VARFLDIDBER")

            ' PKEY is the only column here flagged IsPKey.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            ' IDX is the single Integer column; every other column holds strings.
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
            IDColumn = New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)

            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            ' AddColumns must run after every column field is assigned, because it adds the fields
            ' by reference and would otherwise register Nothing; InitClass follows once the
            ' columns are in place.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Constructor for a table that hangs under a LAND table; its column list is identical to
        ''' the one in the parameterless constructor, so a change to one list must be made in both.
        ''' </summary>
        Public Sub New(ByVal parentTable As LANDView.LANDTable)
            MyBase.New("VARFLDIDBER", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
            IDColumn = New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)

            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Clone starts from the protected constructor instead of reusing this table's column
        ''' objects, so the clone owns its own thirteen column instances.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New VARFLDIDBERTable())
        End Function

        ''' <summary>
        ''' Registers the thirteen columns in a fixed order: the two key columns first, then IDX,
        ''' the ID group and the VALUE group.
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
        ''' Chooses the view constructor by the runtime type of parentRow, tested in the order
        ''' written. Nothing gives a root view over this table, and the four known row types give a
        ''' view under that row and parentRelation. Any other type goes to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then Return New VARFLDIDBERView(Me)
            If TypeOf (parentRow) Is LANDView.LANDRowView Then Return New VARFLDIDBERView(DirectCast(parentRow, LANDView.LANDRowView), parentRelation)

            If TypeOf (parentRow) Is LANDView.LANDTable.LANDRow Then Return New VARFLDIDBERView(DirectCast(parentRow, LANDView.LANDTable.LANDRow), parentRelation)

            If TypeOf (parentRow) Is VARFLDIDBERRowView Then Return New VARFLDIDBERView(DirectCast(parentRow, VARFLDIDBERRowView), parentRelation)

            If TypeOf (parentRow) Is VARFLDIDBERTable.VARFLDIDBERRow Then Return New VARFLDIDBERView(DirectCast(parentRow, VARFLDIDBERTable.VARFLDIDBERRow), parentRelation)

            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Seeds the primary key column with the row's RowIdentifier, so each row created
            ' through NewRow carries a key value before the caller sees it.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' New rows go through InitRow here; constructing a VARFLDIDBERRow directly skips that key
        ''' seeding.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New VARFLDIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(VARFLDIDBERRow)
            End Get
        End Property
        ''' <summary>
        ''' Code that reads TableKind sees enumTableKind.PatientenTabelle for this table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.PatientenTabelle
            End Get
        End Property

        ''' <summary>
        ''' Typed row over the table. Each property casts _container to VARFLDIDBERTable to reach
        ''' its column, so a row whose container is another table type throws InvalidCastException
        ''' on any property access.
        ''' </summary>
        Public Class VARFLDIDBERRow
            Inherits ObroFen.Data.ModelRow


            Public Sub New(ByVal table As VARFLDIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VARFLDIDBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VARFLDIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' IDX is read and written as Integer through the typed Get and Set of an Integer
            ''' column, unlike the string properties around it.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, VARFLDIDBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property ID As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VARFLDIDBERTable).IDColumn, value)
                End Set
            End Property
            Public Property IDFIC As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VARFLDIDBERTable).IDFICColumn, value)
                End Set
            End Property
            Public Property IDQMODE As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VARFLDIDBERTable).IDQMODEColumn, value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VARFLDIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property IDDB As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VARFLDIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Inside this setter, value names the parameter, which shadows the property VALUE
            ''' because VB names ignore case, so the Set call stores the incoming string.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VARFLDIDBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VARFLDIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VARFLDIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VARFLDIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VARFLDIDBERTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class


    End Class

    'View Row
    Partial Public Class VARFLDIDBERRowView
        Inherits ModelRowView

        ''' <summary>
        ''' Each row view property casts _container to VARFLDIDBERView and goes through that view's
        ''' column field. It throws InvalidCastException under another view type and passes Nothing
        ''' to Get or Set if CreateColumns has not yet run. DisplayName sets the caption that
        ''' System.ComponentModel-based binding shows; for the ID group that caption is the table
        ''' column name.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("ID")>
        Public Property VARFLDIDBER_ID As String
            Get
                Return [Get](CType(_container, VARFLDIDBERView).VARFLDIDBER_IDColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, VARFLDIDBERView).VARFLDIDBER_IDColumn, value)
            End Set
        End Property
        <Global.System.ComponentModel.DisplayName("IDFIC")>
        Public Property VARFLDIDBER_IDFIC As String
            Get
                Return [Get](CType(_container, VARFLDIDBERView).VARFLDIDBER_IDFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, VARFLDIDBERView).VARFLDIDBER_IDFICColumn, value)
            End Set
        End Property
        <Global.System.ComponentModel.DisplayName("IDQMODE")>
        Public Property VARFLDIDBER_IDQMODE As String
            Get
                Return [Get](CType(_container, VARFLDIDBERView).VARFLDIDBER_IDQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, VARFLDIDBERView).VARFLDIDBER_IDQMODEColumn, value)
            End Set
        End Property
        <Global.System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
        Public Property VARFLDIDBER_IDINFOCONDPARAM As String
            Get
                Return [Get](CType(_container, VARFLDIDBERView).VARFLDIDBER_IDINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, VARFLDIDBERView).VARFLDIDBER_IDINFOCONDPARAMColumn, value)
            End Set
        End Property
        <Global.System.ComponentModel.DisplayName("IDDB")>
        Public Property VARFLDIDBER_IDDB As String
            Get
                Return [Get](CType(_container, VARFLDIDBERView).VARFLDIDBER_IDDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, VARFLDIDBERView).VARFLDIDBER_IDDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The caption here is VARFLDIDBER_DESC rather than the column name, so a grid bound to
        ''' this row view shows that text for the VALUE column.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("VARFLDIDBER_DESC")>
        Public Property VARFLDIDBER_VALUE As String
            Get
                Return [Get](CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEColumn, value)
            End Set
        End Property
        <Global.System.ComponentModel.DisplayName("VALUEFIC")>
        Public Property VARFLDIDBER_VALUEFIC As String
            Get
                Return [Get](CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEFICColumn, value)
            End Set
        End Property
        <Global.System.ComponentModel.DisplayName("VALUEQMODE")>
        Public Property VARFLDIDBER_VALUEQMODE As String
            Get
                Return [Get](CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEQMODEColumn, value)
            End Set
        End Property
        <Global.System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
        Public Property VARFLDIDBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The caption for VALUEDB is VARFLDIDBER, again not the column name, so it differs from
        ''' the pattern the other VALUE properties follow.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("VARFLDIDBER")>
        Public Property VARFLDIDBER_VALUEDB As String
            Get
                Return [Get](CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEDBColumn, value)
            End Set
        End Property

    End Class

End Class
End Namespace
