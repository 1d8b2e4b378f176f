' Presents a table registered as "BMERKIDBER" as a model view whose rows can hang under a P5AKTE
' parent row or under another BMERKIDBER row. The nested BMERKIDBERTable owns thirteen typed
' columns and builds BMERKIDBERRow objects whose primary key is filled from the row identifier.
' The view wraps ten of those columns in prefixed view columns in CreateColumns. NewRow on the
' view wraps each table row in a BMERKIDBERRowView, which reads and writes through the view
' columns. CreateView on the table picks the view constructor that matches the parent row's
' runtime type, and CreateColumns needs the table to be present in _tables under "BMERKIDBER".
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Collections.Generic

Namespace BaseTypes.PW.AKTEFHGIIS
''' <summary>
''' Every constructor names the view "P5AKTE_BMERKIDBER"; they differ only in whether the view is
''' bound to a whole table or to a parent row plus the relation that links it.
''' </summary>
Public Class BMERKIDBERView
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' Builds a view over the whole table with no parent filter; BMERKIDBERTable.CreateView takes
    ''' this path when it gets no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As BMERKIDBERTable)
        MyBase.New("P5AKTE_BMERKIDBER", mt)
    End Sub
    ''' <summary>
    ''' Binds the view to a P5AKTE row view and the relation leading to this table. The next
    ''' overload takes the plain P5AKTE table row instead, so a caller holding either form can get a
    ''' child view.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
        MyBase.New("P5AKTE_BMERKIDBER", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
        MyBase.New("P5AKTE_BMERKIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' These two overloads let a BMERKIDBER row, in view form or table form, act as the parent, so
    ''' this table can be related to itself through the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As BMERKIDBERRowView, ByVal relation As ModelRelation)
        MyBase.New("P5AKTE_BMERKIDBER", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BMERKIDBERTable.BMERKIDBERRow, ByVal relation As ModelRelation)
        MyBase.New("P5AKTE_BMERKIDBER", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Wraps each table column in a view column named with a "BMERKIDBER_" prefix, stores it in its
    ''' field and adds it to Columns; the column properties below return Nothing until this has run.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' DirectCast throws InvalidCastException if the entry under "BMERKIDBER" is some other
        ' table type, so this key must match the name BMERKIDBERTable passes to MyBase.New.
        Dim c_table As BMERKIDBERTable = DirectCast(_tables("BMERKIDBER"), BMERKIDBERTable)
        ' PKEY, REFPKEY and IDX are not wrapped, so they stay on the table row but cannot be
        ' reached through the view or its row view; the remaining ten are added in the same order
        ' as in the table.
        _BMERKIDBER_IDColumn = New ModelColumn(Of String, String)("BMERKIDBER_ID", c_table.IDColumn)
        Columns.Add(_BMERKIDBER_IDColumn)
        _BMERKIDBER_IDFICColumn = New ModelColumn(Of String, String)("BMERKIDBER_IDFIC", c_table.IDFICColumn)
        Columns.Add(_BMERKIDBER_IDFICColumn)
        _BMERKIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BMERKIDBER_IDQMODE", c_table.IDQMODEColumn)
        Columns.Add(_BMERKIDBER_IDQMODEColumn)
        _BMERKIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BMERKIDBER_IDINFOCONDPARAM", c_table.IDINFOCONDPARAMColumn)
        Columns.Add(_BMERKIDBER_IDINFOCONDPARAMColumn)
        _BMERKIDBER_IDDBColumn = New ModelColumn(Of String, String)("BMERKIDBER_IDDB", c_table.IDDBColumn)
        Columns.Add(_BMERKIDBER_IDDBColumn)
        _BMERKIDBER_VALUEColumn = New ModelColumn(Of String, String)("BMERKIDBER_VALUE", c_table.VALUEColumn)
        Columns.Add(_BMERKIDBER_VALUEColumn)
        _BMERKIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BMERKIDBER_VALUEFIC", c_table.VALUEFICColumn)
        Columns.Add(_BMERKIDBER_VALUEFICColumn)
        _BMERKIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BMERKIDBER_VALUEQMODE", c_table.VALUEQMODEColumn)
        Columns.Add(_BMERKIDBER_VALUEQMODEColumn)
        _BMERKIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BMERKIDBER_VALUEINFOCONDPARAM", c_table.VALUEINFOCONDPARAMColumn)
        Columns.Add(_BMERKIDBER_VALUEINFOCONDPARAMColumn)
        _BMERKIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BMERKIDBER_VALUEDB", c_table.VALUEDBColumn)
        Columns.Add(_BMERKIDBER_VALUEDBColumn)


    End Sub
    ''' <summary>
    ''' The field behind each of these properties is Protected, so a subclass that overrides
    ''' CreateColumns can assign its own wrapper and these getters will return it.
    ''' </summary>
    Public ReadOnly Property BMERKIDBER_IDColumn() As ModelColumn(Of String, String)
        Get
            Return _BMERKIDBER_IDColumn
        End Get
    End Property
    Protected _BMERKIDBER_IDColumn As ModelColumn(Of String, String)
    Public ReadOnly Property BMERKIDBER_IDFICColumn() As ModelColumn(Of String, String)
        Get
            Return _BMERKIDBER_IDFICColumn
        End Get
    End Property
    Protected _BMERKIDBER_IDFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property BMERKIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _BMERKIDBER_IDQMODEColumn
        End Get
    End Property
    Protected _BMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property BMERKIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _BMERKIDBER_IDINFOCONDPARAMColumn
        End Get
    End Property
    Protected _BMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property BMERKIDBER_IDDBColumn() As ModelColumn(Of String, String)
        Get
            Return _BMERKIDBER_IDDBColumn
        End Get
    End Property
    Protected _BMERKIDBER_IDDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property BMERKIDBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _BMERKIDBER_VALUEColumn
        End Get
    End Property
    Protected _BMERKIDBER_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property BMERKIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _BMERKIDBER_VALUEFICColumn
        End Get
    End Property
    Protected _BMERKIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property BMERKIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _BMERKIDBER_VALUEQMODEColumn
        End Get
    End Property
    Protected _BMERKIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property BMERKIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _BMERKIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Protected _BMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property BMERKIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _BMERKIDBER_VALUEDBColumn
        End Get
    End Property
    Protected _BMERKIDBER_VALUEDBColumn As ModelColumn(Of String, String)


    ''' <summary>
    ''' The cast accepts only a BMERKIDBERRow and throws InvalidCastException for any other row
    ''' type, so this view can wrap only rows of that class, such as those from
    ''' BMERKIDBERTable.NewRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BMERKIDBERRowView(Me, DirectCast(innerRow, BMERKIDBERTable.BMERKIDBERRow))
    End Function
    ''' <summary>
    ''' Must name the same type that NewRow builds, BMERKIDBERRowView.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BMERKIDBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Each table instance gets its own column objects, since the column fields are instance fields
    ''' set by their initializers.
    ''' </summary>
    Public Class BMERKIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' Parentless constructor, used by Clone. VB runs the field initializers after MyBase.New
        ''' and before AddColumns, so AddColumns never sees a Nothing column field. AddColumns runs
        ''' before InitClass, so the columns are already registered when InitClass runs.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BMERKIDBER")
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Ties the table to a P5AKTE parent table and is otherwise set up exactly like the
        ''' protected constructor.
        ''' </summary>
        Public Sub New(parentTable As P5AKTEView.P5AKTETable)
            MyBase.New("BMERKIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Returns a new table built by the parentless constructor that carries the same
        ''' expressions and extended properties. No rows are copied here, and the parent table given
        ''' to the other constructor does not carry over.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New BMERKIDBERTable()
            MyBase.Expressions.CopyTo(result.Expressions)
            MyBase.ExtendedProperties.CopyTo(result.ExtendedProperties)
            Return result
        End Function
        ''' <summary>
        ''' Registers all thirteen column fields in a fixed order: key and reference columns first,
        ''' then IDX, then the ID group and the VALUE group. The view's CreateColumns reaches these
        ''' columns through the fields by name, not by position.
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
        ''' Picks the view constructor from the runtime type of parentRow. Nothing gives an
        ''' unfiltered view, and a P5AKTE or BMERKIDBER row in either form gives a view tied to
        ''' parentRelation. Any other type goes to the base implementation. For example, a
        ''' P5AKTERowView parent takes the second branch, and parentRelation is passed on unchanged.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Dim result As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                result = New BMERKIDBERView(Me)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                result = New BMERKIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                result = New BMERKIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is BMERKIDBERView.BMERKIDBERRowView Then
                result = New BMERKIDBERView(DirectCast(parentRow, BMERKIDBERView.BMERKIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow Then
                result = New BMERKIDBERView(DirectCast(parentRow, BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow), parentRelation)

            Else
                ' Reached only for parent rows of a type not tested above; the result then comes
                ' from the base class, not from a BMERKIDBERView constructor.
                result = MyBase.CreateView(parentRelation, parentRow)
            End If
            Return result
        End Function
        ''' <summary>
        ''' Writes the row's RowIdentifier into the base's PrimaryKeyColumn before the row is
        ''' returned, so a new row has a key without the caller setting one; PKEYColumn is the only
        ''' column here flagged IsPKey.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Creates a row bound to this table and passes it through InitRow, so every row returned
        ''' here already has its key set.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BMERKIDBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BMERKIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Each property looks up its column on the owning table through _container, so the row
        ''' must belong to a BMERKIDBERTable or the DirectCast throws.
        ''' </summary>
        Public Class BMERKIDBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As BMERKIDBERTable)
                MyBase.New(table)
            End Sub
            ''' <summary>
            ''' InitRow fills this value when the row comes from NewRow; setting it afterwards
            ''' replaces the identifier-based key.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, BMERKIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BMERKIDBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, BMERKIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BMERKIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' IDX is the only Integer column; a row that never sets it reads the column default of
            ''' 0.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(DirectCast(_container, BMERKIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(DirectCast(_container, BMERKIDBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property ID() As String
                Get
                    Return Me.Get(DirectCast(_container, BMERKIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BMERKIDBERTable).IDColumn, value)
                End Set
            End Property
            Public Property IDFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, BMERKIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BMERKIDBERTable).IDFICColumn, value)
                End Set
            End Property
            Public Property IDQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, BMERKIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BMERKIDBERTable).IDQMODEColumn, value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, BMERKIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BMERKIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property IDDB() As String
                Get
                    Return Me.Get(DirectCast(_container, BMERKIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BMERKIDBERTable).IDDBColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, BMERKIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BMERKIDBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, BMERKIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BMERKIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, BMERKIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BMERKIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, BMERKIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BMERKIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, BMERKIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, BMERKIDBERTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class
        ''' <summary>
        ''' Every string column defaults to Nothing and IDX defaults to 0. These ReadOnly fields are
        ''' set once per table, shared by all of its rows, and wrapped by the view columns built in
        ''' CreateColumns.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {
                        .IsPKey = True
                        }
        ''' <summary>
        ''' REFPKEY is added to the table by AddColumns, but the view does not wrap it, so only the
        ''' table row exposes it.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
        ''' <summary>
        ''' Reports this table as tbl_TabPatData to any code that checks TableKind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.tbl_TabPatData
            End Get
        End Property

    End Class

    Partial Public Class BMERKIDBERRowView
        Inherits ModelRowView
        ''' <summary>
        ''' BMERKIDBERRowView casts _container to BMERKIDBERView and goes through its prefixed
        ''' columns, so it works only inside that view. DisplayName sets the caption that
        ''' component-model consumers such as property grids show, and for most properties it is the
        ''' column suffix.
        ''' </summary>
        <DisplayName("ID")>
        Public Property BMERKIDBER_ID() As String
            Get
                Return _
                   Me.Get(DirectCast(_container, BMERKIDBERView).BMERKIDBER_IDColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BMERKIDBERView).BMERKIDBER_IDColumn, value)
            End Set
        End Property
        <DisplayName("IDFIC")>
        Public Property BMERKIDBER_IDFIC() As String
            Get
                Return _
                   Me.Get(DirectCast(_container, BMERKIDBERView).BMERKIDBER_IDFICColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BMERKIDBERView).BMERKIDBER_IDFICColumn, value)
            End Set
        End Property
        <DisplayName("IDQMODE")>
        Public Property BMERKIDBER_IDQMODE() As String
            Get
                Return _
                   Me.Get(DirectCast(_container, BMERKIDBERView).BMERKIDBER_IDQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BMERKIDBERView).BMERKIDBER_IDQMODEColumn, value)
            End Set
        End Property
        <DisplayName("IDINFOCONDPARAM")>
        Public Property BMERKIDBER_IDINFOCONDPARAM() As String
            Get
                Return _
                   Me.Get(DirectCast(_container, BMERKIDBERView).BMERKIDBER_IDINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BMERKIDBERView).BMERKIDBER_IDINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("IDDB")>
        Public Property BMERKIDBER_IDDB() As String
            Get
                Return _
                   Me.Get(DirectCast(_container, BMERKIDBERView).BMERKIDBER_IDDBColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BMERKIDBERView).BMERKIDBER_IDDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The caption here is "BMERKIDBER_DESC" rather than "VALUE", so bound UI shows the VALUE
        ''' column's data under that label.
        ''' </summary>
        <DisplayName("BMERKIDBER_DESC")>
        Public Property BMERKIDBER_VALUE() As String
            Get
                Return _
                   Me.Get(DirectCast(_container, BMERKIDBERView).BMERKIDBER_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BMERKIDBERView).BMERKIDBER_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("VALUEFIC")>
        Public Property BMERKIDBER_VALUEFIC() As String
            Get
                Return _
                   Me.Get(DirectCast(_container, BMERKIDBERView).BMERKIDBER_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BMERKIDBERView).BMERKIDBER_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("VALUEQMODE")>
        Public Property BMERKIDBER_VALUEQMODE() As String
            Get
                Return _
                   Me.Get(DirectCast(_container, BMERKIDBERView).BMERKIDBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BMERKIDBERView).BMERKIDBER_VALUEQMODEColumn, value)
            End Set
        End Property
        <DisplayName("VALUEINFOCONDPARAM")>
        Public Property BMERKIDBER_VALUEINFOCONDPARAM() As String
            Get
                Return _
                   Me.Get(DirectCast(_container, BMERKIDBERView).BMERKIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BMERKIDBERView).BMERKIDBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' VALUEDB is captioned "BMERKIDBER" rather than its suffix, so a grid column headed
        ''' "BMERKIDBER" holds VALUEDB data.
        ''' </summary>
        <DisplayName("BMERKIDBER")>
        Public Property BMERKIDBER_VALUEDB() As String
            Get
                Return _
                   Me.Get(DirectCast(_container, BMERKIDBERView).BMERKIDBER_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(_container, BMERKIDBERView).BMERKIDBER_VALUEDBColumn, value)
            End Set
        End Property


    End Class
End Class 'BMERKIDBERView
End Namespace
