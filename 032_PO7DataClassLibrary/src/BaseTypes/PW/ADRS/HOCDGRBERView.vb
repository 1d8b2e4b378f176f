' Describes a local table, HOCDGRBER, together with a view named P5ADRS_HOCDGRBER that presents
' five of its string columns under HOCDGRBER_-prefixed names. HOCDGRBERTable owns eight columns
' and creates typed HOCDGRBERRow objects. HOCDGRBERView is built over such a table, either on its
' own or tied to a parent row through a relation, and its CreateColumns links each view column to
' a table column. When the view receives an inner table row, NewRow wraps it in an
' HOCDGRBERRowView whose properties read and write through those view columns. The view's column
' properties stay Nothing until CreateColumns has run, so row-view access depends on that step
' having happened first.
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.ADRS
Partial Public Class HOCDGRBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View-level columns, one for each exposed table column. Each is assigned in CreateColumns and
    ''' is Nothing before then. PKEY, REFPKEY and IDX have no counterpart here.
    ''' </summary>
    Protected _HOCDGRBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _HOCDGRBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _HOCDGRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _HOCDGRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _HOCDGRBER_VALUEDBColumn As ModelColumn(Of String, String)


    ''' <summary>
    ''' Builds the view directly over a table with no parent row, and CreateView uses this form when
    ''' it gets no parent. The table is handed to the base as a plain ModelTable under the view name
    ''' P5ADRS_HOCDGRBER.
    ''' </summary>
    Public Sub New(ByVal mt As HOCDGRBERView.HOCDGRBERTable)
        MyBase.New("P5ADRS_HOCDGRBER", CType(mt, ObroFen.Data.Specialized.ModelTable))

    End Sub

    ''' <summary>
    ''' The four constructors that take a parent row differ only in the row type they accept, so
    ''' CreateView can choose one after a TypeOf test. Each passes the same view name, the row and
    ''' the relation to the base.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5ADRS_HOCDGRBER", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5ADRS_HOCDGRBER", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As HOCDGRBERView.HOCDGRBERRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5ADRS_HOCDGRBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5ADRS_HOCDGRBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Looks up the table stored under the key HOCDGRBER in the base's _tables, which is the name
    ''' HOCDGRBERTable gives itself. If no table is stored under that key, the column lookups below
    ''' cannot succeed.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim lmt As HOCDGRBERView.HOCDGRBERTable = CType(_tables("HOCDGRBER"), HOCDGRBERView.HOCDGRBERTable)

        ' Each view column pairs a HOCDGRBER_-prefixed name with its source table column. It is
        ' kept in a field for the typed accessors and also added to Columns for the base. Dropping
        ' either step leaves the column unreachable from one side.
        _HOCDGRBER_VALUEColumn = New ModelColumn(Of String, String)("HOCDGRBER_VALUE", lmt.VALUEColumn)
        Me.Columns.Add(_HOCDGRBER_VALUEColumn)

        _HOCDGRBER_VALUEFICColumn = New ModelColumn(Of String, String)("HOCDGRBER_VALUEFIC", lmt.VALUEFICColumn)
        Me.Columns.Add(_HOCDGRBER_VALUEFICColumn)

        _HOCDGRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("HOCDGRBER_VALUEQMODE", lmt.VALUEQMODEColumn)
        Me.Columns.Add(_HOCDGRBER_VALUEQMODEColumn)

        _HOCDGRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("HOCDGRBER_VALUEINFOCONDPARAM", lmt.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_HOCDGRBER_VALUEINFOCONDPARAMColumn)

        _HOCDGRBER_VALUEDBColumn = New ModelColumn(Of String, String)("HOCDGRBER_VALUEDB", lmt.VALUEDBColumn)
        Me.Columns.Add(_HOCDGRBER_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' HOCDGRBERRowView reads and writes through these accessors. They return Nothing if called
    ''' before CreateColumns.
    ''' </summary>
    Public ReadOnly Property HOCDGRBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _HOCDGRBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property HOCDGRBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _HOCDGRBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property HOCDGRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _HOCDGRBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property HOCDGRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _HOCDGRBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property HOCDGRBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _HOCDGRBER_VALUEDBColumn
        End Get
    End Property


    ''' <summary>
    ''' Wraps a row of the underlying table in a row view bound to this view. The CType requires the
    ''' inner row to be an HOCDGRBERRow, which is what HOCDGRBERTable.NewRow creates. Keep this in
    ''' step with RowType below.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New HOCDGRBERView.HOCDGRBERRowView(Me, CType(innerRow, HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow))
    End Function
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(HOCDGRBERView.HOCDGRBERRowView)
        End Get

    End Property

    ''' <summary>
    ''' Holds the stored rows in eight columns, with PKEY flagged as the primary key. The second
    ''' constructor can attach the table to an optional P5ADRSTable parent.
    ''' </summary>
    Public Class HOCDGRBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ' Constructors
        Protected Sub New()
            ' VB runs the initializers for the column fields right after this base call, so
            ' AddColumns finds the columns already built. InitClass runs last.
            MyBase.New("HOCDGRBER")
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Creates the table as a child of a P5ADRSTable and then follows the same steps as the
        ''' parameterless form.
        ''' </summary>
        Public Sub New(ByVal parentTable As P5ADRSView.P5ADRSTable)
            MyBase.New("HOCDGRBER", parentTable)
            AddColumns()
            InitClass()
        End Sub
        ' publicly exposed Columns
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        ''' <summary>
        ''' REFPKEY and IDX are stored in the table but not exposed by HOCDGRBERView, so they can
        ''' only be reached through HOCDGRBERRow. IDX is the only Integer column.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

        ' Methods 
        ' returns a copy of this table's structure
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Builds the copy with the parameterless constructor, so it gets the eight columns
            ' again but no parent table, even when this table has one. Only Expressions and
            ' ExtendedProperties are carried over, and rows are not copied here.
            Dim newTable As ObroFen.Data.ModelTable = New HOCDGRBERView.HOCDGRBERTable()
            MyBase.Expressions.CopyTo(newTable.Expressions)
            MyBase.ExtendedProperties.CopyTo(newTable.ExtendedProperties)
            Return newTable
        End Function

        ' methods called by the constructor to initialize this table.
        Protected Sub AddColumns()
            ' Every column field has to be added here. A field left out would still exist on the
            ' table object but would not be part of Columns.
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
        End Sub
        ' returns a new DataView for this table and the given DataView Parent
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Chooses a constructor by the parent's type. No parent gives a view without a parent,
            ' and each of the four known row types goes to its matching constructor. The checks
            ' run in order, so the first type that matches decides.
            If parentRow Is Nothing Then Return New HOCDGRBERView(Me)
            If TypeOf (parentRow) Is P5ADRSView.P5ADRSRowView Then
                Return New HOCDGRBERView(DirectCast(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
            End If
            If TypeOf (parentRow) Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
                Return New HOCDGRBERView(DirectCast(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
            End If
            If TypeOf (parentRow) Is HOCDGRBERView.HOCDGRBERRowView Then
                Return New HOCDGRBERView(DirectCast(parentRow, HOCDGRBERView.HOCDGRBERRowView), parentRelation)
            End If
            If TypeOf (parentRow) Is HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow Then
                Return New HOCDGRBERView(DirectCast(parentRow, HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow), parentRelation)
            End If
            ' Any other parent row type is left to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function


        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Writes the row's own RowIdentifier into the primary key column, so every row from
            ' NewRow already has a key before the caller assigns any value.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ' Creates a new row usable by this table.
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Builds a typed row bound to this table and passes it through InitRow so the key is
            ' set. The type created here must match RowType.
            Return InitRow(New HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow(Me))
        End Function
        ' Indicates the Type of Row that this table contains
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                ' Must name the same type that NewRow builds.
                Return GetType(HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow)
            End Get
        End Property
        ''' <summary>
        ''' Reports this table as a local model table to any code that checks TableKind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.ModelLocalTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row class. Each property casts _container to HOCDGRBERTable and reads or writes
        ''' through the matching column field. If the container is another table type, the first
        ''' access fails with an InvalidCastException.
        ''' </summary>
        Public Class HOCDGRBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As HOCDGRBERTable)
                MyBase.New(table)
            End Sub
            ' Accessors
            Public Property PKEY As String
                Get
                    Return MyBase.Get(DirectCast(_container, HOCDGRBERView.HOCDGRBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, HOCDGRBERView.HOCDGRBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return MyBase.Get(DirectCast(_container, HOCDGRBERView.HOCDGRBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, HOCDGRBERView.HOCDGRBERTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    ' IDX goes through an Integer column, while every other accessor uses a String
                    ' column.
                    Return MyBase.Get(DirectCast(_container, HOCDGRBERView.HOCDGRBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    MyBase.Set(DirectCast(_container, HOCDGRBERView.HOCDGRBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return MyBase.Get(DirectCast(_container, HOCDGRBERView.HOCDGRBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, HOCDGRBERView.HOCDGRBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return MyBase.Get(DirectCast(_container, HOCDGRBERView.HOCDGRBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, HOCDGRBERView.HOCDGRBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return MyBase.Get(DirectCast(_container, HOCDGRBERView.HOCDGRBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, HOCDGRBERView.HOCDGRBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return MyBase.Get(DirectCast(_container, HOCDGRBERView.HOCDGRBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, HOCDGRBERView.HOCDGRBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return MyBase.Get(DirectCast(_container, HOCDGRBERView.HOCDGRBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, HOCDGRBERView.HOCDGRBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class HOCDGRBERRowView
        Inherits ObroFen.Data.ModelRowView
        ''' <summary>
        ''' Row-view properties go through HOCDGRBERView's view columns, not the table columns, so
        ''' the container must be an HOCDGRBERView whose CreateColumns has run. The DisplayName
        ''' labels are fixed strings, and this one shows the value as HOCDGRBER_DESC.
        ''' </summary>
        <System.ComponentModel.DisplayName("HOCDGRBER_DESC")>
        Public Property HOCDGRBER_VALUE As String
            Get
                Return MyBase.Get(DirectCast(_container, HOCDGRBERView).HOCDGRBER_VALUEColumn)
            End Get
            Set(value As String)
                MyBase.Set(DirectCast(_container, HOCDGRBERView).HOCDGRBER_VALUEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUEFIC")>
        Public Property HOCDGRBER_VALUEFIC As String
            Get
                ' Reads through the view column, which is tied to the table's VALUEFIC column in
                ' CreateColumns.
                Return MyBase.Get(DirectCast(_container, HOCDGRBERView).HOCDGRBER_VALUEFICColumn)
            End Get
            Set(value As String)
                MyBase.Set(DirectCast(_container, HOCDGRBERView).HOCDGRBER_VALUEFICColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUEQMODE")>
        Public Property HOCDGRBER_VALUEQMODE As String
            Get
                Return MyBase.Get(DirectCast(_container, HOCDGRBERView).HOCDGRBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
                MyBase.Set(DirectCast(_container, HOCDGRBERView).HOCDGRBER_VALUEQMODEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
        Public Property HOCDGRBER_VALUEINFOCONDPARAM As String
            Get
                Return MyBase.Get(DirectCast(_container, HOCDGRBERView).HOCDGRBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                MyBase.Set(DirectCast(_container, HOCDGRBERView).HOCDGRBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' This property is labelled with the bare name HOCDGRBER, although it carries the VALUEDB
        ''' column.
        ''' </summary>
        <System.ComponentModel.DisplayName("HOCDGRBER")>
        Public Property HOCDGRBER_VALUEDB As String
            Get
                ' Like the other row-view accessors, this one casts the container to
                ' HOCDGRBERView. A row view held by another view type fails on this cast.
                Return MyBase.Get(DirectCast(_container, HOCDGRBERView).HOCDGRBER_VALUEDBColumn)
            End Get
            Set(value As String)
                MyBase.Set(DirectCast(_container, HOCDGRBERView).HOCDGRBER_VALUEDBColumn, value)
            End Set
        End Property
    End Class


End Class
End Namespace
