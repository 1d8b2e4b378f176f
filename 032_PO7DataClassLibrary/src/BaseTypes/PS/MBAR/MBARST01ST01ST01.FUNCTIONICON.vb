' Exposes a table of keyed string values, plus an integer IDX and a REFPKEY column, to data
' binding through a view whose column names carry a "FUNCTIONICON_" prefix. FUNCTIONICONTable
' defines the ten stored columns and builds FUNCTIONICONRow objects whose primary key is filled
' from the row identifier. FUNCTIONICONView wraps that table and maps seven of those columns to
' view columns in CreateColumns. FUNCTIONICONRowView reads and writes through the mapped view
' columns. Views come from the table's CreateView, which picks a view constructor from the runtime
' type of the parent row, so the same table can stand alone, hang under an MBARST01ST01ST01 row,
' or nest under another FUNCTIONICON row.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Collections.Generic
Imports System.ComponentModel
Imports PatConstants
Imports StringHlp

Namespace BaseTypes.PS.MBAR

Partial Public Class FUNCTIONICONView

    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These view-side columns are assigned only in CreateColumns and stay Nothing until it runs.
    ''' PKEY, REFPKEY and IDX get no counterpart here, so row views cannot reach them.
    ''' </summary>
    Protected _FUNCTIONICON_VALUEColumn As ModelColumn(Of String, String)
    Protected _FUNCTIONICON_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FUNCTIONICON_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FUNCTIONICON_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FUNCTIONICON_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _FUNCTIONICON_VALUE1Column As ModelColumn(Of String, String)
    Protected _FUNCTIONICON_VALUE2Column As ModelColumn(Of String, String)

    ''' <summary>
    ''' This gives a view over the whole table with no parent row. All five constructors register
    ''' the same view name "MBARST01ST01ST01_FUNCTIONICON".
    ''' </summary>
    Public Sub New(ByVal mt As FUNCTIONICONTable)
        MyBase.New("MBARST01ST01ST01_FUNCTIONICON", mt)
    End Sub

    ''' <summary>
    ''' Each parent-row constructor hands the row and relation to the base view. CreateView chooses
    ''' among these constructors by the parent's runtime type, so each accepted parent type needs
    ''' its own overload here.
    ''' </summary>
    Public Sub New(ByVal parentRow As MBARST01ST01ST01View.MBARST01ST01ST01RowView, ByVal relation As ModelRelation)
        MyBase.New("MBARST01ST01ST01_FUNCTIONICON", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As MBARST01ST01ST01View.MBARST01ST01ST01Table.MBARST01ST01ST01Row, ByVal relation As ModelRelation)
        MyBase.New("MBARST01ST01ST01_FUNCTIONICON", parentRow, relation)
    End Sub

    ''' <summary>
    ''' A FUNCTIONICON row view or table row may itself be the parent, which lets FUNCTIONICON views
    ''' nest under one another.
    ''' </summary>
    Public Sub New(ByVal parentRow As FUNCTIONICONRowView, ByVal relation As ModelRelation)
        MyBase.New("MBARST01ST01ST01_FUNCTIONICON", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FUNCTIONICONTable.FUNCTIONICONRow, ByVal relation As ModelRelation)
        MyBase.New("MBARST01ST01ST01_FUNCTIONICON", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
        ' The lookup key must equal the name "FUNCTIONICON" that both table constructors pass to
        ' their base. If it does not, mt cannot resolve to this table and every mapping below
        ' fails.
        Dim mt As FUNCTIONICONTable = CType(_tables.Value("FUNCTIONICON"), FUNCTIONICONTable)
        ' Each view column pairs a prefixed view name with the table column it reads and writes.
        ' The order of the Add calls fixes the order of the view's columns.
        _FUNCTIONICON_VALUEColumn = New ModelColumn(Of String, String)("FUNCTIONICON_VALUE", mt.VALUEColumn)
        Columns.Add(_FUNCTIONICON_VALUEColumn)
        _FUNCTIONICON_VALUEFICColumn = New ModelColumn(Of String, String)("FUNCTIONICON_VALUEFIC", mt.VALUEFICColumn)
        Columns.Add(_FUNCTIONICON_VALUEFICColumn)
        _FUNCTIONICON_VALUEQMODEColumn = New ModelColumn(Of String, String)("FUNCTIONICON_VALUEQMODE", mt.VALUEQMODEColumn)
        Columns.Add(_FUNCTIONICON_VALUEQMODEColumn)
        _FUNCTIONICON_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FUNCTIONICON_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
        Columns.Add(_FUNCTIONICON_VALUEINFOCONDPARAMColumn)
        _FUNCTIONICON_VALUEDBColumn = New ModelColumn(Of String, String)("FUNCTIONICON_VALUEDB", mt.VALUEDBColumn)
        Columns.Add(_FUNCTIONICON_VALUEDBColumn)
        _FUNCTIONICON_VALUE1Column = New ModelColumn(Of String, String)("FUNCTIONICON_VALUE1", mt.VALUE1Column)
        Columns.Add(_FUNCTIONICON_VALUE1Column)
        _FUNCTIONICON_VALUE2Column = New ModelColumn(Of String, String)("FUNCTIONICON_VALUE2", mt.VALUE2Column)
        Columns.Add(_FUNCTIONICON_VALUE2Column)
    End Sub

    ''' <summary>
    ''' The FUNCTIONICONRowView accessors reach their data through these getters, so each one
    ''' returns whatever CreateColumns stored.
    ''' </summary>
    Public ReadOnly Property FUNCTIONICON_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _FUNCTIONICON_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property FUNCTIONICON_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _FUNCTIONICON_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property FUNCTIONICON_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _FUNCTIONICON_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property FUNCTIONICON_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _FUNCTIONICON_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property FUNCTIONICON_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _FUNCTIONICON_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property FUNCTIONICON_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _FUNCTIONICON_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property FUNCTIONICON_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _FUNCTIONICON_VALUE2Column
        End Get
    End Property

    ''' <summary>
    ''' The CType throws InvalidCastException if the inner row is not a FUNCTIONICONRow, so this
    ''' view can only wrap rows of its own table.
    ''' </summary>
    Protected Overloads Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New FUNCTIONICONRowView(Me, CType(innerRow, FUNCTIONICONTable.FUNCTIONICONRow))
    End Function

    ''' <summary>
    ''' RowType reports the same type that NewRow constructs, so the two must change together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(FUNCTIONICONRowView)
        End Get
    End Property

    Public Class FUNCTIONICONTable

        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' These fields are ReadOnly and can only be assigned in a constructor. That is why both
        ''' constructors repeat the column creation instead of sharing a helper.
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

        ''' <summary>
        ''' Clone calls this protected constructor, so a cloned table is built without a parent
        ''' table argument.
        ''' </summary>
        Protected Sub New()
            MyBase.New("FUNCTIONICON")
            ' PKEY is the only column flagged IsPKey, and InitRow fills it for each new row.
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
            ' AddColumns must come after every column field is created, because it adds those
            ' fields to Columns. InitClass then runs with all columns already registered.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' This public constructor ties the table to its MBARST01ST01ST01 parent table. Apart from
        ''' that, the columns it builds match the protected constructor exactly.
        ''' </summary>
        Public Sub New(ByVal parentTable As MBARST01ST01ST01View.MBARST01ST01ST01Table)
            MyBase.New("FUNCTIONICON", parentTable)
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
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The fresh table passed to InitClone comes from the protected parameterless
            ' constructor.
            Return InitClone(New FUNCTIONICONTable)
        End Function

        ''' <summary>
        ''' The Add order sets the table's column order: PKEY, REFPKEY, IDX, then the value columns.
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
            Columns.Add(VALUE1Column)
            ' Only VALUE1 and VALUE2 get a "ColFunction" extended property, and each holds its own
            ' column name. Each is set right after its column is added.
            VALUE1Column.ExtendedProperties("ColFunction") = "VALUE1"
            Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "VALUE2"
        End Sub

        Public Overrides Function CreateView(ByVal parentRelation As  _
                ModelRelation, ByVal parentRow As ModelRowBase) As  _
                ObroFen.Data.ModelView
            ' With no parent row, the result is an unfiltered view over this table.
            If parentRow Is Nothing Then
                Return New FUNCTIONICONView(Me)
            Else
                ' The type tests run in sequence and the first match returns. For example, a
                ' MBARST01ST01ST01RowView parent gets the row-view constructor and never reaches
                ' the row tests below.
                If TypeOf parentRow Is MBARST01ST01ST01View.MBARST01ST01ST01RowView Then
                    Return New FUNCTIONICONView(CType(parentRow, MBARST01ST01ST01View.MBARST01ST01ST01RowView), parentRelation)
                End If
                If TypeOf parentRow Is MBARST01ST01ST01View.MBARST01ST01ST01Table.MBARST01ST01ST01Row Then
                    Return New FUNCTIONICONView(CType(parentRow, MBARST01ST01ST01View.MBARST01ST01ST01Table.MBARST01ST01ST01Row), parentRelation)
                End If
                If TypeOf parentRow Is FUNCTIONICONView.FUNCTIONICONRowView Then
                    Return New FUNCTIONICONView(CType(parentRow, FUNCTIONICONView.FUNCTIONICONRowView), parentRelation)
                End If
                If TypeOf parentRow Is FUNCTIONICONTable.FUNCTIONICONRow Then
                    Return New FUNCTIONICONView(CType(parentRow, FUNCTIONICONTable.FUNCTIONICONRow), parentRelation)
                End If
            End If
            ' A parent of any type not tested above is handed to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As  _
                ObroFen.Data.ModelRow
            ' Every new row gets its RowIdentifier as its primary key, so callers of NewRow need
            ' not assign PKEY themselves.
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' Every row this table creates passes through InitRow before it is returned.
            Return InitRow(New FUNCTIONICONRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(FUNCTIONICONRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                ' The table reports itself as a keyed reference table.
                Return enumTableKind.KeyedReference
            End Get
        End Property

        Public Class FUNCTIONICONRow

            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As FUNCTIONICONTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    ' Every accessor in this row casts _container to FUNCTIONICONTable to find its
                    ' column. A row whose container is another table type throws
                    ' InvalidCastException on any get or set.
                    Return Me.[Get](Of String)(CType(_container, FUNCTIONICONTable).PKEYColumn)
                End Get

                Set(ByVal Value As String)
                    Me.[Set](Of String)(CType(_container, FUNCTIONICONTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(CType(_container, FUNCTIONICONTable).REFPKEYColumn)
                End Get

                Set(ByVal Value As String)
                    Me.[Set](Of String)(CType(_container, FUNCTIONICONTable).REFPKEYColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is the only non-string column, so it uses the Integer overloads of Get and Set.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(CType(_container, FUNCTIONICONTable).IDXColumn)
                End Get

                Set(ByVal Value As Integer)
                    Me.[Set](Of Integer)(CType(_container, FUNCTIONICONTable).IDXColumn, Value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.[Get](Of String)(CType(_container, FUNCTIONICONTable).VALUEColumn)
                End Get

                Set(ByVal Value As String)
                    Me.[Set](Of String)(CType(_container, FUNCTIONICONTable).VALUEColumn, Value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(CType(_container, FUNCTIONICONTable).VALUEFICColumn)
                End Get

                Set(ByVal Value As String)
                    Me.[Set](Of String)(CType(_container, FUNCTIONICONTable).VALUEFICColumn, Value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(CType(_container, FUNCTIONICONTable).VALUEQMODEColumn)
                End Get

                Set(ByVal Value As String)
                    Me.[Set](Of String)(CType(_container, FUNCTIONICONTable).VALUEQMODEColumn, Value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(CType(_container, FUNCTIONICONTable).VALUEINFOCONDPARAMColumn)
                End Get

                Set(ByVal Value As String)
                    Me.[Set](Of String)(CType(_container, FUNCTIONICONTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.[Get](Of String)(CType(_container, FUNCTIONICONTable).VALUEDBColumn)
                End Get

                Set(ByVal Value As String)
                    Me.[Set](Of String)(CType(_container, FUNCTIONICONTable).VALUEDBColumn, Value)
                End Set
            End Property

            Public Property VALUE1 As String
                Get
                    Return Me.[Get](Of String)(CType(_container, FUNCTIONICONTable).VALUE1Column)
                End Get

                Set(ByVal Value As String)
                    Me.[Set](Of String)(CType(_container, FUNCTIONICONTable).VALUE1Column, Value)
                End Set
            End Property

            Public Property VALUE2 As String
                Get
                    Return Me.[Get](Of String)(CType(_container, FUNCTIONICONTable).VALUE2Column)
                End Get

                Set(ByVal Value As String)
                    Me.[Set](Of String)(CType(_container, FUNCTIONICONTable).VALUE2Column, Value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class FUNCTIONICONRowView

        Inherits ModelRowView

    ''' <summary>
    ''' Property grids and other DisplayName-aware binders label this property "FUNCTIONICON_DESC"
    ''' rather than by its name. It reads through the view column mapped to the table's VALUE
    ''' column.
    ''' </summary>
    <DisplayName("FUNCTIONICON_DESC")>  _
    Public Property FUNCTIONICON_VALUE As String
            Get
                ' Each row-view accessor casts _container to FUNCTIONICONView, so a row view held
                ' by any other view type throws on access.
                Return Me.[Get](Of String)(CType(_container, FUNCTIONICONView).FUNCTIONICON_VALUEColumn)
            End Get

            Set(ByVal Value As String)
                Me.[Set](Of String)(CType(_container, FUNCTIONICONView).FUNCTIONICON_VALUEColumn, Value)
            End Set
        End Property

    <DisplayName("VALUEFIC")>  _
    Public Property FUNCTIONICON_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(CType(_container, FUNCTIONICONView).FUNCTIONICON_VALUEFICColumn)
            End Get

            Set(ByVal Value As String)
                Me.[Set](Of String)(CType(_container, FUNCTIONICONView).FUNCTIONICON_VALUEFICColumn, Value)
            End Set
        End Property

    <DisplayName("VALUEQMODE")>  _
    Public Property FUNCTIONICON_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(CType(_container, FUNCTIONICONView).FUNCTIONICON_VALUEQMODEColumn)
            End Get

            Set(ByVal Value As String)
                Me.[Set](Of String)(CType(_container, FUNCTIONICONView).FUNCTIONICON_VALUEQMODEColumn, Value)
            End Set
        End Property

    <DisplayName("VALUEINFOCONDPARAM")>  _
    Public Property FUNCTIONICON_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(CType(_container, FUNCTIONICONView).FUNCTIONICON_VALUEINFOCONDPARAMColumn)
            End Get

            Set(ByVal Value As String)
                Me.[Set](Of String)(CType(_container, FUNCTIONICONView).FUNCTIONICON_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property

    ''' <summary>
    ''' This property carries the label "FUNCTIONICON" although it maps to the VALUEDB column.
    ''' </summary>
    <DisplayName("FUNCTIONICON")>  _
    Public Property FUNCTIONICON_VALUEDB As String
            Get
                Return Me.[Get](Of String)(CType(_container, FUNCTIONICONView).FUNCTIONICON_VALUEDBColumn)
            End Get

            Set(ByVal Value As String)
                Me.[Set](Of String)(CType(_container, FUNCTIONICONView).FUNCTIONICON_VALUEDBColumn, Value)
            End Set
        End Property

    ''' <summary>
    ''' The table column underneath this property is one of the two that carry the "ColFunction"
    ''' extended property.
    ''' </summary>
    <DisplayName("VALUE1")>  _
    Public Property FUNCTIONICON_VALUE1 As String
            Get
                Return Me.[Get](Of String)(CType(_container, FUNCTIONICONView).FUNCTIONICON_VALUE1Column)
            End Get

            Set(ByVal Value As String)
                Me.[Set](Of String)(CType(_container, FUNCTIONICONView).FUNCTIONICON_VALUE1Column, Value)
            End Set
        End Property

    <DisplayName("VALUE2")>  _
    Public Property FUNCTIONICON_VALUE2 As String
            Get
                Return Me.[Get](Of String)(CType(_container, FUNCTIONICONView).FUNCTIONICON_VALUE2Column)
            End Get

            Set(ByVal Value As String)
                Me.[Set](Of String)(CType(_container, FUNCTIONICONView).FUNCTIONICON_VALUE2Column, Value)
            End Set
        End Property

    End Class

End Class

End Namespace
