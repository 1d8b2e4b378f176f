' Defines a typed list table and a view over it for TRAPOIDBER records, each holding ID and VALUE
' strings in several variants, under a P5AKTE parent. The nested TRAPOIDBERTable holds thirteen
' columns, including key, parent-key and index columns, and builds TRAPOIDBERRow objects whose
' primary key is filled from the row identifier. TRAPOIDBERView exposes only the ten ID and VALUE
' columns: CreateColumns wraps the table's columns in view columns, and NewRow wraps each inner
' row in a TRAPOIDBERRowView. The table's CreateView picks a view constructor from the runtime
' type of the parent row. A view can therefore be rooted at the whole table, at a P5AKTE row or
' row view, or at a TRAPOIDBER row or row view. Typed properties on both row classes read and
' write values through the column objects that their container owns.
Imports ObroFen
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Data.Specialized
Imports ObroFen.Data

Namespace BaseTypes.PW.AKTE
    Public Partial Class TRAPOIDBERView
        Inherits ObroFen.Data.Specialized.ModelView
#Region " View columns "

        ''' <summary>
        ''' View-level columns, one for each ID or VALUE column of TRAPOIDBERTable, assigned in
        ''' CreateColumns. PKEY, REFPKEY and IDX get no view column, so a row view cannot reach them
        ''' through this view.
        ''' </summary>
        Protected _TRAPOIDBER_IDColumn As ModelColumn(Of String, String)
        Protected _TRAPOIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _TRAPOIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _TRAPOIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _TRAPOIDBER_IDDBColumn As ModelColumn(Of String, String)
        Protected _TRAPOIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _TRAPOIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _TRAPOIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _TRAPOIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _TRAPOIDBER_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

        ''' <summary>
        ''' Builds a view straight over the given table with no parent row. CreateView uses this
        ''' constructor when it receives no parent row. All five constructors pass the same view
        ''' name, P5AKTE_TRAPOIDBER, to the base class.
        ''' </summary>
        Public Sub New(ByVal mt As TRAPOIDBERTable)
            MyBase.New("P5AKTE_TRAPOIDBER", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row constructors differ only in the parent type they accept. Each hands
        ''' the row and the relation to the base ModelView unchanged, and CreateView picks among
        ''' them by the runtime type of the parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_TRAPOIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts the P5AKTE table row itself rather than its row view, so a caller holding either
        ''' form can root a view at the same parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_TRAPOIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts a TRAPOIDBER row view as parent, so a TRAPOIDBER view can hang under another
        ''' TRAPOIDBER row through the given relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As TRAPOIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_TRAPOIDBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As TRAPOIDBERTable.TRAPOIDBERRow, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_TRAPOIDBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Called by the base view to build its column list. It takes the backing table from
        ''' _tables under the key TRAPOIDBER, the same name the table passes to its base
        ''' constructor. If that entry is not a TRAPOIDBERTable, the CType cast throws. Every later
        ''' line reads a column field from this one table instance.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim modelTable = CType(_tables.Value("TRAPOIDBER"), TRAPOIDBERTable)


            ' Each pair of lines follows one pattern: create the view column over its table
            ' column, then add it to Columns. The view column gets a TRAPOIDBER_-prefixed name,
            ' two Nothing arguments and an empty filter array. Adding a column means adding a
            ' field, a pair here and a read-only property below.
            _TRAPOIDBER_IDColumn = New ModelColumn(Of String, String)("TRAPOIDBER_ID", modelTable.IDColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TRAPOIDBER_IDColumn)

            _TRAPOIDBER_IDFICColumn = New ModelColumn(Of String, String)("TRAPOIDBER_IDFIC", modelTable.IDFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TRAPOIDBER_IDFICColumn)

            _TRAPOIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("TRAPOIDBER_IDQMODE", modelTable.IDQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TRAPOIDBER_IDQMODEColumn)

            _TRAPOIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TRAPOIDBER_IDINFOCONDPARAM", modelTable.IDINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TRAPOIDBER_IDINFOCONDPARAMColumn)

            _TRAPOIDBER_IDDBColumn = New ModelColumn(Of String, String)("TRAPOIDBER_IDDB", modelTable.IDDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TRAPOIDBER_IDDBColumn)

            ' The VALUE group mirrors the ID group above column for column: plain, FIC, QMODE,
            ' INFOCONDPARAM and DB.
            _TRAPOIDBER_VALUEColumn = New ModelColumn(Of String, String)("TRAPOIDBER_VALUE", modelTable.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TRAPOIDBER_VALUEColumn)

            _TRAPOIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("TRAPOIDBER_VALUEFIC", modelTable.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TRAPOIDBER_VALUEFICColumn)

            _TRAPOIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("TRAPOIDBER_VALUEQMODE", modelTable.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TRAPOIDBER_VALUEQMODEColumn)

            _TRAPOIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TRAPOIDBER_VALUEINFOCONDPARAM", modelTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TRAPOIDBER_VALUEINFOCONDPARAMColumn)

            _TRAPOIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("TRAPOIDBER_VALUEDB", modelTable.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_TRAPOIDBER_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' Read-only accessors over the fields. TRAPOIDBERRowView looks its columns up through
        ''' these properties, so its getters and setters depend on CreateColumns having run first.
        ''' </summary>
        Public ReadOnly Property TRAPOIDBER_IDColumn As ModelColumn(Of String, String)
            Get
                Return _TRAPOIDBER_IDColumn
            End Get
        End Property
        Public ReadOnly Property TRAPOIDBER_IDFICColumn As ModelColumn(Of String, String)
            Get
                Return _TRAPOIDBER_IDFICColumn
            End Get
        End Property
        Public ReadOnly Property TRAPOIDBER_IDQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _TRAPOIDBER_IDQMODEColumn
            End Get
        End Property
        Public ReadOnly Property TRAPOIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _TRAPOIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property TRAPOIDBER_IDDBColumn As ModelColumn(Of String, String)
            Get
                Return _TRAPOIDBER_IDDBColumn
            End Get
        End Property
        Public ReadOnly Property TRAPOIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _TRAPOIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property TRAPOIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _TRAPOIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property TRAPOIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _TRAPOIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property TRAPOIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _TRAPOIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property TRAPOIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _TRAPOIDBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps a base row in the typed row view. The CType cast throws unless the inner row is a
        ''' TRAPOIDBERRow, which is what TRAPOIDBERTable.NewRow produces.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New TRAPOIDBERRowView(Me, CType(innerRow, TRAPOIDBERTable.TRAPOIDBERRow))
        End Function

        ''' <summary>
        ''' Reports TRAPOIDBERRowView as the row type, the same class that NewRow above creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(TRAPOIDBERRowView)
            End Get
        End Property

        Partial Public Class TRAPOIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The table's own column objects, created once per table instance as read-only fields.
            ''' The view's ModelColumn(Of String, String) objects and the typed row accessors both
            ''' point at these same instances. PKEY is the only column flagged IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' IDX is the only Integer column and the only one created with a non-Nothing second
            ''' argument, 0. Every string column passes Nothing there.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Parameterless constructor, used by Clone; the table it builds has no parent table.
            ''' AddColumns runs before InitClass, so all thirteen columns are already in the
            ''' collection when InitClass executes.
            ''' </summary>
            Protected Sub New()
                MyBase.New("TRAPOIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a TRAPOIDBER table under a P5AKTE parent table. Column set-up runs in the
            ''' same order as in the parameterless constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New("TRAPOIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Returns a new, parentless TRAPOIDBERTable built with the parameterless constructor.
            ''' Only expressions and extended properties are copied across; this method adds no rows
            ''' and does not pass on the parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim d As ObroFen.Data.ModelTable = New TRAPOIDBERTable()
                MyBase.Expressions.CopyTo(d.Expressions)
                ' The new table is cast to ModelRowContainer to reach its ExtendedProperties,
                ' which are then filled from this table's set.
                MyBase.ExtendedProperties.CopyTo(CType(d, ModelRowContainer).ExtendedProperties)
                Return d
            End Function

            ''' <summary>
            ''' Adds each of the thirteen column fields to the base column collection exactly once.
            ''' Both constructors call this before InitClass.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(IDColumn)
                MyBase.Columns.Add(IDFICColumn)
                MyBase.Columns.Add(IDQMODEColumn)
                MyBase.Columns.Add(IDINFOCONDPARAMColumn)
                MyBase.Columns.Add(IDDBColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Picks the view constructor from the runtime type of parentRow. Nothing gives a view
            ''' over this whole table, and the four known row types use their matching parent-row
            ''' constructor. Any other row is passed to the base implementation. The first matching
            ''' TypeOf test wins, so a new parent type must go before any test that its class would
            ''' also pass.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim d As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    d = New TRAPOIDBERView(Me)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    d = New TRAPOIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    d = New TRAPOIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is TRAPOIDBERRowView Then
                    d = New TRAPOIDBERView(CType(parentRow, TRAPOIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is TRAPOIDBERRow Then
                    d = New TRAPOIDBERView(CType(parentRow, TRAPOIDBERRow), parentRelation)
                Else
                    d = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return d
            End Function

            ''' <summary>
            ''' Stores the row's RowIdentifier in the base PrimaryKeyColumn cell, so every row built
            ''' through NewRow starts with a key value before any caller sets one. The row is
            ''' returned unchanged apart from that cell.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds a typed row bound to this table and passes it through InitRow before
            ''' returning it. This keeps the key assignment on every row this method creates.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New TRAPOIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(TRAPOIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Classifies the table as List in PatConstants.enumTableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.List
                End Get
            End Property

#Region " TYPED ROW "


            ''' <summary>
            ''' Typed row whose properties resolve their column objects on the containing table.
            ''' Each accessor casts _container to TRAPOIDBERTable, so the row must belong to such a
            ''' table or the CType throws.
            ''' </summary>
            Public Class TRAPOIDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As TRAPOIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Every accessor reads and writes through the base Get and Set with the
                ''' container's column field. A row made by NewRow already holds its RowIdentifier
                ''' in the primary key cell.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TRAPOIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TRAPOIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TRAPOIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TRAPOIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX uses the Integer overloads of Get and Set, unlike the string columns around
                ''' it.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, TRAPOIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, TRAPOIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TRAPOIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TRAPOIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TRAPOIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TRAPOIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TRAPOIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TRAPOIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TRAPOIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TRAPOIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TRAPOIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TRAPOIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TRAPOIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TRAPOIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TRAPOIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TRAPOIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TRAPOIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TRAPOIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TRAPOIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TRAPOIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TRAPOIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TRAPOIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

#End Region

        End Class

#Region " TYPED ROW VIEW"

        Partial Public Class TRAPOIDBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Typed row view created by TRAPOIDBERView.NewRow. Its properties go through the
            ''' view's column properties rather than the table's, cover only the ten ID and VALUE
            ''' columns, and carry the TRAPOIDBER_ prefix. DisplayName gives the label seen by
            ''' components that read System.ComponentModel attributes.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID")>
            Public Property TRAPOIDBER_ID As String
                Get
                    ' The container is cast to TRAPOIDBERView, so a row view held by another view
                    ' type makes this CType throw. The column returned is Nothing until that
                    ' view's CreateColumns has run.
                    Return Me.Get(Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDFIC")>
            Public Property TRAPOIDBER_IDFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDQMODE")>
            Public Property TRAPOIDBER_IDQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
            Public Property TRAPOIDBER_IDINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDDB")>
            Public Property TRAPOIDBER_IDDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The display name here is TRAPOIDBER_DESC rather than the property's own suffix, so
            ''' anything reading DisplayName shows the VALUE column under that label.
            ''' </summary>
            <System.ComponentModel.DisplayName("TRAPOIDBER_DESC")>
            Public Property TRAPOIDBER_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property TRAPOIDBER_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property TRAPOIDBER_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property TRAPOIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is labelled with the bare name TRAPOIDBER rather than VALUEDB. Any consumer
            ''' that matches on DisplayName must use that label.
            ''' </summary>
            <System.ComponentModel.DisplayName("TRAPOIDBER")>
            Public Property TRAPOIDBER_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEDBColumn, value)
                End Set
            End Property
        End Class

#End Region

    End Class
End Namespace
