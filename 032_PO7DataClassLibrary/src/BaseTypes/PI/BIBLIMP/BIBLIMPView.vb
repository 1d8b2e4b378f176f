' Typed data-model wrappers for two list tables under COMBOBOXDEF: one holds a description and a
' primary-key string, the other a colour and an ID string. For each table, a table class declares
' the stored columns plus hidden "¤" bookkeeping columns, and its nested row class gives typed
' access to them. A view class re-exposes those table columns under table-prefixed names, and its
' row view reads and writes through the view columns. The table's CreateView picks the view
' constructor that matches the runtime type of the parent row, and the view's NewRow wraps each
' underlying table row in a row view. Table constructors must create the column fields before
' AddColumns registers them and InitClass runs, and CreateColumns must fill the view's column
' fields before any row view property is used.
Imports System.ComponentModel
Imports PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEFView
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Namespace BaseTypes.PI.BIBLIMP
Partial Public Class COMBOBOXDEF_VALUEST00View
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' Filled only by CreateColumns, not by the constructors; row views pass this column to Get and
    ''' Set, so it is Nothing until CreateColumns has run.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEST00_PKEYColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Builds a view over the whole table with no parent row; CreateView uses this overload when
    ''' parentRow is Nothing. Every overload passes the same view name,
    ''' "COMBOBOXDEF_COMBOBOXDEF_VALUEST00".
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST00Table)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", mt)
    End Sub
    ''' <summary>
    ''' Builds a view restricted through the given relation to a COMBOBOXDEF row view as parent; the
    ''' next overload accepts the plain COMBOBOXDEF table row instead.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFRowView, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
    End Sub
    ''' <summary>
    ''' A row of this same table can also act as the parent, so the type can hang below itself
    ''' through a relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00RowView, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
    End Sub
    Protected Overrides Sub CreateColumns()
        ' Fetches the underlying table under the same name the table passes to its base
        ' constructor; DirectCast throws if that entry is of another table type.
        Dim myTable As COMBOBOXDEF_VALUEST00Table = DirectCast(Me._tables.Value("COMBOBOXDEF_VALUEST00"), COMBOBOXDEF_VALUEST00Table)

        ' Each view column wraps one table column under a name prefixed with the table name, so
        ' table column "BEZEICHNUNG" appears here as "COMBOBOXDEF_VALUEST00_BEZEICHNUNG".
        Me._COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_BEZEICHNUNG", myTable.BEZEICHNUNGColumn)
        ' The view's columns follow the order of these Add calls: description first, then key.
        MyBase.Columns.Add(Me._COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)
        Me._COMBOBOXDEF_VALUEST00_PKEYColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_PKEY", myTable.PKEYColumn)
        MyBase.Columns.Add(Me._COMBOBOXDEF_VALUEST00_PKEYColumn)
    End Sub
    Public ReadOnly Property COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEST00_PKEYColumn As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUEST00_PKEYColumn
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' The cast accepts only rows of this table, and any other row type throws. The row view
        ' receives Me as its container, which its properties later cast back to this view type.
        Return New COMBOBOXDEF_VALUEST00RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            ' Rows surfaced by this view are row views, not the table's own row class, so the view
            ' reports the row view type.
            Return GetType(COMBOBOXDEF_VALUEST00RowView)
        End Get
    End Property

    Public Class COMBOBOXDEF_VALUEST00Table
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' ReadOnly fields can only be assigned inside a constructor, so both constructors repeat
        ''' the column creation.
        ''' </summary>
        Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Protected and parameterless, so outside derived types only Clone builds a table without
        ''' a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("COMBOBOXDEF_VALUEST00")
            Me.BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
            ' Flags PKEY as the key column; InitRow later seeds the base PrimaryKeyColumn of every
            ' new row.
            Me.PKEYColumn.IsPKey = True
            ' Order matters: the column fields must exist before AddColumns registers them, and
            ' InitClass runs only after every column is in place.
            Call Me.AddColumns()
            Call Me.InitClass()
        End Sub
        ''' <summary>
        ''' Public construction always ties the table to a COMBOBOXDEF parent table.
        ''' </summary>
        Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
            MyBase.New("COMBOBOXDEF_VALUEST00", parentTable)
            Me.BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
            Call Me.AddColumns()
            Call Me.InitClass()
        End Sub
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The copy starts from the parentless constructor; InitClone receives that fresh
            ' instance, and its result is returned as the clone.
            Return Me.InitClone(New COMBOBOXDEF_VALUEST00Table())
        End Function
        Protected Sub AddColumns()
            MyBase.Columns.Add(Me.BEZEICHNUNGColumn)
            ' The ColFunction tag records the column's role as "DESC"; the key column below is
            ' tagged "KEY".
            Me.BEZEICHNUNGColumn.ExtendedProperties("ColFunction") = "DESC"
            MyBase.Columns.Add(Me.PKEYColumn)
            Me.PKEYColumn.ExtendedProperties("ColFunction") = "KEY"
            ' Adds a GUID column with a leading "¤" and no typed accessor, then flags it with
            ' IsGuidColumn so it can be told apart from the data columns.
            MyBase.Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
            ' The GuidColumn instance was not kept in a field, so it is looked up again by table
            ' name and column name to set its flag.
            MyBase.Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
        End Sub
        ''' <summary>
        ''' Picks the view constructor by the runtime type of parentRow: Nothing gives a table-wide
        ''' view, COMBOBOXDEF rows or row views and this table's own rows or row views give a
        ''' related view, and any other type falls back to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            'Unterscheide typisierte von Untypisierten Views
            If (parentRow Is Nothing) Then
                Return New COMBOBOXDEF_VALUEST00View(Me)
            ElseIf (TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView) Then
                Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
            ElseIf (TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow) Then
                Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
            ElseIf (TypeOf parentRow Is COMBOBOXDEF_VALUEST00RowView) Then
                Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00RowView), parentRelation)
            ElseIf (TypeOf parentRow Is COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row) Then
                Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' A new row's key starts out equal to its own RowIdentifier, so no caller has to
            ' assign PKEY; a later assignment to PKEY overwrites this value.
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' Every row made here passes through InitRow before it is returned, so the seeded key
            ' is present from the start.
            Return Me.InitRow(New COMBOBOXDEF_VALUEST00Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST00Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Reports this table as a list-kind table.
                Return PatConstants.enumTableKind.List
            End Get
        End Property

        Public Class COMBOBOXDEF_VALUEST00Row
            Inherits ObroFen.Data.ModelRow
            Sub New(ByVal table As COMBOBOXDEF_VALUEST00Table)
                MyBase.new(table)
            End Sub
            Public Property BEZEICHNUNG As String
                Get
                    ' _container is the owning table; the cast reaches this table's column field
                    ' and throws if the row belongs to another table type.
                    Return Me.Get(DirectCast(_container, COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn, value)
                End Set
            End Property
            Public Property PKEY As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEF_VALUEST00Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEF_VALUEST00Table).PKEYColumn, value)
                End Set
            End Property
        End Class
    End Class

    Partial Public Class COMBOBOXDEF_VALUEST00RowView
        Inherits ModelRowView
        ''' <summary>
        ''' DisplayName gives binding and grid UIs the short label "BEZEICHNUNG" in place of the
        ''' prefixed property name.
        ''' </summary>
        <DisplayName("BEZEICHNUNG")>
        Public Property COMBOBOXDEF_VALUEST00_BEZEICHNUNG As String
            Get
                ' Reads through the view column, which maps to the table column; _container must
                ' be a COMBOBOXDEF_VALUEST00View, which NewRow guarantees.
                Return Me.Get(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn, value)
            End Set
        End Property
        <DisplayName("PKEY")>
        Public Property COMBOBOXDEF_VALUEST00_PKEY As String
            Get
                ' Same route as the description property, using the prefixed PKEY view column.
                Return Me.Get(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn, value)
            End Set
        End Property

    End Class
End Class

Partial Public Class COMBOBOXDEF_VALUEST01View
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' Follows the same pattern as the first view: filled by CreateColumns and Nothing until then.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEST01_FarbeColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEST01_IDColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Table-wide view with no parent row; all overloads use the view name
    ''' "COMBOBOXDEF_COMBOBOXDEF_VALUEST01".
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST01Table)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", mt)
    End Sub
    Public Sub New(ByVal parentRow As COMBOBOXDEFRowView, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
    End Sub
    ''' <summary>
    ''' This table's own rows can also act as parents, as with the first view.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01RowView, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
    End Sub
    Protected Overrides Sub CreateColumns()
        ' Same lookup as in the first view, keyed by "COMBOBOXDEF_VALUEST01"; DirectCast throws on
        ' a mismatched table type.
        Dim myTable As COMBOBOXDEF_VALUEST01Table = DirectCast(Me._tables.Value("COMBOBOXDEF_VALUEST01"), COMBOBOXDEF_VALUEST01Table)

        ' Table column "Farbe" appears in the view as "COMBOBOXDEF_VALUEST01_Farbe", and "ID"
        ' below appears as "COMBOBOXDEF_VALUEST01_ID".
        Me._COMBOBOXDEF_VALUEST01_FarbeColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST01_Farbe", myTable.FarbeColumn)
        MyBase.Columns.Add(Me._COMBOBOXDEF_VALUEST01_FarbeColumn)
        Me._COMBOBOXDEF_VALUEST01_IDColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST01_ID", myTable.IDColumn)
        MyBase.Columns.Add(Me._COMBOBOXDEF_VALUEST01_IDColumn)
    End Sub
    Public ReadOnly Property COMBOBOXDEF_VALUEST01_FarbeColumn As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUEST01_FarbeColumn
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEST01_IDColumn As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUEST01_IDColumn
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' Only rows of this table can be wrapped; the row view gets Me as its container for its
        ' property casts.
        Return New COMBOBOXDEF_VALUEST01RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(COMBOBOXDEF_VALUEST01RowView)
        End Get
    End Property

    Public Class COMBOBOXDEF_VALUEST01Table
        Inherits ObroFen.Data.Specialized.ModelTable
        Public ReadOnly FarbeColumn As ModelColumn(Of String)
        Public ReadOnly IDColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Unlike the first table, neither column is flagged IsPKey, and there is no InitRow
        ''' override, so new rows get only what the base InitRow sets.
        ''' </summary>
        Protected Sub New()
            MyBase.New("COMBOBOXDEF_VALUEST01")
            Me.FarbeColumn = New ModelColumn(Of String)("Farbe")
            Me.IDColumn = New ModelColumn(Of String)("ID")
            ' The same order holds here: fields first, then AddColumns, then InitClass.
            Call Me.AddColumns()
            Call Me.InitClass()
        End Sub
        Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
            MyBase.New("COMBOBOXDEF_VALUEST01", parentTable)
            Me.FarbeColumn = New ModelColumn(Of String)("Farbe")
            Me.IDColumn = New ModelColumn(Of String)("ID")
            Call Me.AddColumns()
            Call Me.InitClass()
        End Sub
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone also comes from the parentless protected constructor and is completed by
            ' InitClone.
            Return Me.InitClone(New COMBOBOXDEF_VALUEST01Table())
        End Function
        Protected Sub AddColumns()
            MyBase.Columns.Add(Me.FarbeColumn)
            ' Farbe is tagged "COLOR", and ID is tagged "KEY" even though it is not flagged as a
            ' primary key.
            Me.FarbeColumn.ExtendedProperties("ColFunction") = "COLOR"
            MyBase.Columns.Add(Me.IDColumn)
            Me.IDColumn.ExtendedProperties("ColFunction") = "KEY"
            ' Unlike the first table, this one registers its own "¤RowIdentifier" GUID column in
            ' addition to the parent link column.
            MyBase.Columns.Add(New GuidColumn("¤RowIdentifier"))
            MyBase.Column("COMBOBOXDEF_VALUEST01", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
            MyBase.Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
            MyBase.Column("COMBOBOXDEF_VALUEST01", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
            ' An integer "¤RowIndex" column built with 0 as its second argument; it gets no
            ' IsGuidColumn flag.
            MyBase.Columns.Add(New ModelColumn(Of Integer)("¤RowIndex", 0))
        End Sub
        ''' <summary>
        ''' Uses the same dispatch as the first table: Nothing gives a table-wide view, the four
        ''' known parent row types each map to their constructor, and everything else goes to the
        ''' base.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            'Unterscheide typisierte von Untypisierten Views
            If (parentRow Is Nothing) Then
                Return New COMBOBOXDEF_VALUEST01View(Me)
            ElseIf (TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView) Then
                Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
            ElseIf (TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow) Then
                Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
            ElseIf (TypeOf parentRow Is COMBOBOXDEF_VALUEST01RowView) Then
                Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01RowView), parentRelation)
            ElseIf (TypeOf parentRow Is COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row) Then
                Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' With no InitRow override here, the base InitRow prepares each new row.
            Return Me.InitRow(New COMBOBOXDEF_VALUEST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST01Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.List
            End Get
        End Property

        Public Class COMBOBOXDEF_VALUEST01Row
            Inherits ObroFen.Data.ModelRow
            Sub New(ByVal table As COMBOBOXDEF_VALUEST01Table)
                MyBase.new(table)
            End Sub
            Public Property Farbe As String
                Get
                    ' The cast to the owning table type throws if the row sits in another table.
                    Return Me.Get(DirectCast(_container, COMBOBOXDEF_VALUEST01Table).FarbeColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEF_VALUEST01Table).FarbeColumn, value)
                End Set
            End Property
            Public Property [ID] As String
                Get
                    ' The bracketed [ID] lets the identifier be used as a property name; it reads
                    ' the plain ID column with no key seeding.
                    Return Me.Get(DirectCast(_container, COMBOBOXDEF_VALUEST01Table).IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEF_VALUEST01Table).IDColumn, value)
                End Set
            End Property
        End Class
    End Class

    Partial Public Class COMBOBOXDEF_VALUEST01RowView
        Inherits ModelRowView
        ''' <summary>
        ''' The grid label shows "Farbe" in place of the prefixed property name.
        ''' </summary>
        <DisplayName("Farbe")>
        Public Property COMBOBOXDEF_VALUEST01_Farbe As String
            Get
                ' Works only once the owning view's CreateColumns has filled the Farbe column
                ' field; before that the column passed is Nothing.
                Return Me.Get(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn, value)
            End Set
        End Property
        <DisplayName("ID")>
        Public Property COMBOBOXDEF_VALUEST01_ID As String
            Get
                ' Reads the ID through the prefixed view column, so _container must be a
                ' COMBOBOXDEF_VALUEST01View.
                Return Me.Get(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn, value)
            End Set
        End Property

    End Class
End Class
End Namespace
