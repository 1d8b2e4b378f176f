' Defines four view types over hierarchical model tables. Each is a thin subclass of a same-named
' class in BaseTypes, with its own nested table, row and row-view classes. A table builds its
' child tables, creates rows through InitRow, and answers CreateView by choosing the view
' constructor that matches the runtime type of the parent row it is given. A view wraps each inner
' table row in its own row-view type in NewRow, so code reading a view gets row views while the
' table holds plain rows. The BIBLIMPOST01, 02 and 03 tables sit under a BIBLIMPO table, and
' BIBLIMPOST03ST01 sits under BIBLIMPOST03, which creates it among its child tables.
Imports ObroFen.Data
Imports PO7DataClassLibrary.BaseTypes


Namespace PI.BIBLIMP

    ''' <summary>
    ''' View over BIBLIMPOST01 rows. Every constructor passes straight to the base, so filtering by
    ''' parent and relation happens there; this class supplies the concrete row and row-view types.
    ''' </summary>
    Public Class BIBLIMPOST01View
        Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST01View

        ''' <summary>
        ''' Unfiltered view over a whole table; CreateView uses it when no parent row is given.
        ''' </summary>
        Public Sub New(ByVal mt As BIBLIMPOST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Limits the view to the children of one BIBLIMPO parent through the given relation. Both
        ''' the row view and the plain table row are accepted, so a caller holding either kind need
        ''' not convert first.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
 
        ''' <summary>
        ''' Overloads that take a BIBLIMPOST01 row view or row let a view be opened with a row of
        ''' this same type as its parent; CreateView routes such parents here.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLIMPOST01View.BIBLIMPOST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLIMPOST01View.BIBLIMPOST01Table.BIBLIMPOST01Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Constant True; this view never reports itself as unfit for GUI use.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Called with rows of the underlying table. The cast requires the inner row to be a
        ''' BIBLIMPOST01Row; any other row type makes CType throw InvalidCastException here rather
        ''' than yield a mismatched wrapper.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BIBLIMPOST01RowView(Me, CType(innerRow, BIBLIMPOST01Table.BIBLIMPOST01Row))
        End Function

        ''' <summary>
        ''' Names the row-view wrapper that NewRow returns, not the table's row class.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BIBLIMPOST01RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table of BIBLIMPOST01 rows, created with a BIBLIMPO table as its parent.
        ''' </summary>
        Public Class BIBLIMPOST01Table
            Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST01View.BIBLIMPOST01Table

            ''' <summary>
            ''' Protected and empty so only Clone and subclasses build a bare instance, which
            ''' InitClone then fills from the source table.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As BIBLIMPOView.BIBLIMPOTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' A fresh instance of this derived class is handed to InitClone, so the clone keeps
            ''' these overrides of CreateView, NewRow and CreateChildTables.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New BIBLIMPOST01Table())
            End Function

            ''' <summary>
            ''' Builds the ADRSFUNCTION and ADRSID child tables, passing this table to each
            ''' constructor as its parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim functionChildTable As New PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST01View.ADRSFUNCTIONTable(Me)
                Dim idChildTable As New PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST01View.ADRSIDTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses a view constructor from the runtime type of parentRow. For example, a
            ''' BIBLIMPORowView yields a view of the BIBLIMPOST01 rows under that row via
            ''' parentRelation. Nothing yields the unfiltered view, and any unlisted type goes to
            ''' the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New BIBLIMPOST01View(Me)
                ElseIf TypeOf parentRow Is BIBLIMPOView.BIBLIMPORowView Then
                    Return New BIBLIMPOST01View(CType(parentRow, BIBLIMPOView.BIBLIMPORowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow Then
                    Return New BIBLIMPOST01View(CType(parentRow, BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow), parentRelation)
                ElseIf TypeOf parentRow Is BIBLIMPOST01View.BIBLIMPOST01RowView Then
                    Return New BIBLIMPOST01View(CType(parentRow, BIBLIMPOST01View.BIBLIMPOST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLIMPOST01View.BIBLIMPOST01Table.BIBLIMPOST01Row Then
                    Return New BIBLIMPOST01View(CType(parentRow, BIBLIMPOST01View.BIBLIMPOST01Table.BIBLIMPOST01Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Every new row is this derived BIBLIMPOST01Row and passes through InitRow before it
            ''' is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BIBLIMPOST01Row(Me))
            End Function

            ''' <summary>
            ''' Table row type, distinct from the view's RowType, which names the row-view wrapper.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BIBLIMPOST01Row)
                End Get
            End Property

            ''' <summary>
            ''' The constructor takes only the derived table type, so these rows come from tables of
            ''' this namespace rather than from a bare base table.
            ''' </summary>
            Public Class BIBLIMPOST01Row
                Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST01View.BIBLIMPOST01Table.BIBLIMPOST01Row

                Public Sub New(ByVal table As PO7DataClassLibrary.PI.BIBLIMP.BIBLIMPOST01View.BIBLIMPOST01Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        ''' <summary>
        ''' Wrapper produced by BIBLIMPOST01View.NewRow, pairing the containing view with its inner
        ''' table row.
        ''' </summary>
        Public Class BIBLIMPOST01RowView
            Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST01View.BIBLIMPOST01RowView

            Public Sub New(ByVal container As BIBLIMPOST01View, ByVal innerRow As BIBLIMPOST01View.BIBLIMPOST01Table.BIBLIMPOST01Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class
    End Class

    ''' <summary>
    ''' Same layout as BIBLIMPOST01View, for BIBLIMPOST02 rows under a BIBLIMPO parent.
    ''' </summary>
    Public Class BIBLIMPOST02View
        Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST02View

        Public Sub New(ByVal mt As BIBLIMPOST02Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' BIBLIMPO parent given either as a row view or as a plain table row, filtered through the
        ''' relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Parents of this view's own row types, reached from CreateView when the parent row is
        ''' itself a BIBLIMPOST02 row.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLIMPOST02View.BIBLIMPOST02RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLIMPOST02View.BIBLIMPOST02Table.BIBLIMPOST02Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Always True for this view.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' The inner row must be a BIBLIMPOST02Row, or the cast throws.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BIBLIMPOST02RowView(Me, CType(innerRow, BIBLIMPOST02Table.BIBLIMPOST02Row))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BIBLIMPOST02RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table of BIBLIMPOST02 rows under a BIBLIMPO table.
        ''' </summary>
        Public Class BIBLIMPOST02Table
            Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST02View.BIBLIMPOST02Table

            ''' <summary>
            ''' Bare instance for Clone only.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As BIBLIMPOView.BIBLIMPOTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Clone keeps the derived type by giving InitClone a new BIBLIMPOST02Table.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New BIBLIMPOST02Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' The children here are the GROUPID and GROUPVAL tables, each built with this
                ' table as parent.
                Dim groupIdChildTable As New PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST02View.GROUPIDTable(Me)
                Dim groupValChildTable As New PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST02View.GROUPVALTable(Me)
            End Sub

            ''' <summary>
            ''' Same dispatch order as the other tables: Nothing first, then a BIBLIMPO row view or
            ''' row, then this table's own row view or row, otherwise the base.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New BIBLIMPOST02View(Me)
                ElseIf TypeOf parentRow Is BIBLIMPOView.BIBLIMPORowView Then
                    Return New BIBLIMPOST02View(CType(parentRow, BIBLIMPOView.BIBLIMPORowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow Then
                    Return New BIBLIMPOST02View(CType(parentRow, BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow), parentRelation)
                ElseIf TypeOf parentRow Is BIBLIMPOST02View.BIBLIMPOST02RowView Then
                    Return New BIBLIMPOST02View(CType(parentRow, BIBLIMPOST02View.BIBLIMPOST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLIMPOST02View.BIBLIMPOST02Table.BIBLIMPOST02Row Then
                    Return New BIBLIMPOST02View(CType(parentRow, BIBLIMPOST02View.BIBLIMPOST02Table.BIBLIMPOST02Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates a derived BIBLIMPOST02Row and runs it through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BIBLIMPOST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BIBLIMPOST02Row)
                End Get
            End Property

            ''' <summary>
            ''' Row class tied to the derived BIBLIMPOST02Table through its constructor parameter.
            ''' </summary>
            Public Class BIBLIMPOST02Row
                Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST02View.BIBLIMPOST02Table.BIBLIMPOST02Row

                Public Sub New(ByVal table As PO7DataClassLibrary.PI.BIBLIMP.BIBLIMPOST02View.BIBLIMPOST02Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        ''' <summary>
        ''' Row view that BIBLIMPOST02View.NewRow wraps around each table row.
        ''' </summary>
        Public Class BIBLIMPOST02RowView
            Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST02View.BIBLIMPOST02RowView

            Public Sub New(ByVal container As BIBLIMPOST02View, ByVal innerRow As BIBLIMPOST02View.BIBLIMPOST02Table.BIBLIMPOST02Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class
    End Class

    ''' <summary>
    ''' View over BIBLIMPOST03 rows. Its table differs from the previous two because one of its
    ''' children is a derived table defined in this namespace.
    ''' </summary>
    Public Class BIBLIMPOST03View
        Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST03View

        Public Sub New(ByVal mt As BIBLIMPOST03Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Parent given as a BIBLIMPO row view or row, narrowed by the relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Parent of this view's own type, row view or row.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLIMPOST03View.BIBLIMPOST03RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLIMPOST03View.BIBLIMPOST03Table.BIBLIMPOST03Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Always True.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps the inner row, which must be a BIBLIMPOST03Row for the cast to succeed.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BIBLIMPOST03RowView(Me, CType(innerRow, BIBLIMPOST03Table.BIBLIMPOST03Row))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BIBLIMPOST03RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table of BIBLIMPOST03 rows under a BIBLIMPO table, and the parent table of
        ''' BIBLIMPOST03ST01Table.
        ''' </summary>
        Public Class BIBLIMPOST03Table
            Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST03View.BIBLIMPOST03Table

            ''' <summary>
            ''' Used by Clone to get an empty instance of the derived class.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As BIBLIMPOView.BIBLIMPOTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' InitClone receives a new BIBLIMPOST03Table, so the clone keeps the derived
            ''' child-table setup.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New BIBLIMPOST03Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' The first child is the derived BIBLIMPOST03ST01Table rather than a BaseTypes
                ' class, so views opened over it use BIBLIMPOST03ST01View's overrides. The two
                ' classification tables use the base types.
                Dim st01ChildTable As New BIBLIMPOST03ST01View.BIBLIMPOST03ST01Table(Me)
                Dim classificationBerChildTable As New PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST03View.CLASSIFICATION_BERTable(Me)
                Dim classificationIdChildTable As New PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST03View.CLASSIFICATION_IDTable(Me)
            End Sub

            ''' <summary>
            ''' Dispatch on the parent row's runtime type: Nothing, BIBLIMPO row view or row,
            ''' BIBLIMPOST03 row view or row, else the base.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New BIBLIMPOST03View(Me)
                ElseIf TypeOf parentRow Is BIBLIMPOView.BIBLIMPORowView Then
                    Return New BIBLIMPOST03View(CType(parentRow, BIBLIMPOView.BIBLIMPORowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow Then
                    Return New BIBLIMPOST03View(CType(parentRow, BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow), parentRelation)
                ElseIf TypeOf parentRow Is BIBLIMPOST03View.BIBLIMPOST03RowView Then
                    Return New BIBLIMPOST03View(CType(parentRow, BIBLIMPOST03View.BIBLIMPOST03RowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLIMPOST03View.BIBLIMPOST03Table.BIBLIMPOST03Row Then
                    Return New BIBLIMPOST03View(CType(parentRow, BIBLIMPOST03View.BIBLIMPOST03Table.BIBLIMPOST03Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates a derived BIBLIMPOST03Row and passes it through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BIBLIMPOST03Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BIBLIMPOST03Row)
                End Get
            End Property

            ''' <summary>
            ''' Constructor accepts only the derived BIBLIMPOST03Table.
            ''' </summary>
            Public Class BIBLIMPOST03Row
                Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST03View.BIBLIMPOST03Table.BIBLIMPOST03Row

                Public Sub New(ByVal table As PO7DataClassLibrary.PI.BIBLIMP.BIBLIMPOST03View.BIBLIMPOST03Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        ''' <summary>
        ''' Row view returned by BIBLIMPOST03View.NewRow.
        ''' </summary>
        Public Class BIBLIMPOST03RowView
            Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST03View.BIBLIMPOST03RowView

            Public Sub New(ByVal container As BIBLIMPOST03View, ByVal innerRow As BIBLIMPOST03View.BIBLIMPOST03Table.BIBLIMPOST03Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class
    End Class

    ''' <summary>
    ''' View over BIBLIMPOST03ST01 rows. Unlike the other three views, its parents are BIBLIMPOST03
    ''' rows, not BIBLIMPO rows.
    ''' </summary>
    Public Class BIBLIMPOST03ST01View
        Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST03ST01View

        ''' <summary>
        ''' Unfiltered view over the whole table, used by CreateView when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As BIBLIMPOST03ST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Narrows the view to one BIBLIMPOST03 parent, given either as its row view or as its
        ''' table row.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLIMPOST03View.BIBLIMPOST03RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLIMPOST03View.BIBLIMPOST03Table.BIBLIMPOST03Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Parent of this view's own type, row view or table row.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLIMPOST03ST01View.BIBLIMPOST03ST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLIMPOST03ST01View.BIBLIMPOST03ST01Table.BIBLIMPOST03ST01Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Constant True for this view as well.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' The inner row must be a BIBLIMPOST03ST01Row; any other type fails the cast.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BIBLIMPOST03ST01RowView(Me, CType(innerRow, BIBLIMPOST03ST01Table.BIBLIMPOST03ST01Row))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BIBLIMPOST03ST01RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table of BIBLIMPOST03ST01 rows, one level below BIBLIMPOST03.
        ''' </summary>
        Public Class BIBLIMPOST03ST01Table
            Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST03ST01View.BIBLIMPOST03ST01Table

            ''' <summary>
            ''' Bare instance for Clone.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' Takes a BIBLIMPOST03Table as parent; BIBLIMPOST03Table.CreateChildTables calls it in
            ''' this file.
            ''' </summary>
            Public Sub New(ByVal parentTable As BIBLIMPOST03View.BIBLIMPOST03Table)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' InitClone gets a new instance of this derived table, so the clone keeps these
            ''' overrides.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New BIBLIMPOST03ST01Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' Single child, CLASS_BER, built with this table as its parent.
                Dim classBerChildTable As New PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST03ST01View.CLASS_BERTable(Me)
            End Sub

            ''' <summary>
            ''' Checks BIBLIMPOST03 row types first, then this table's own row types, and falls back
            ''' to the base for anything else. For example, a BIBLIMPOST03Row with a relation gives
            ''' a view of that row's ST01 children.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New BIBLIMPOST03ST01View(Me)
                ElseIf TypeOf parentRow Is BIBLIMPOST03View.BIBLIMPOST03RowView Then
                    Return New BIBLIMPOST03ST01View(CType(parentRow, BIBLIMPOST03View.BIBLIMPOST03RowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLIMPOST03View.BIBLIMPOST03Table.BIBLIMPOST03Row Then
                    Return New BIBLIMPOST03ST01View(CType(parentRow, BIBLIMPOST03View.BIBLIMPOST03Table.BIBLIMPOST03Row), parentRelation)
                ElseIf TypeOf parentRow Is BIBLIMPOST03ST01View.BIBLIMPOST03ST01RowView Then
                    Return New BIBLIMPOST03ST01View(CType(parentRow, BIBLIMPOST03ST01View.BIBLIMPOST03ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLIMPOST03ST01View.BIBLIMPOST03ST01Table.BIBLIMPOST03ST01Row Then
                    Return New BIBLIMPOST03ST01View(CType(parentRow, BIBLIMPOST03ST01View.BIBLIMPOST03ST01Table.BIBLIMPOST03ST01Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' New rows are always the derived BIBLIMPOST03ST01Row and go through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BIBLIMPOST03ST01Row(Me))
            End Function

            ''' <summary>
            ''' Table row type, as opposed to the view's row-view type.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BIBLIMPOST03ST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Row class bound to the derived BIBLIMPOST03ST01Table through its constructor.
            ''' </summary>
            Public Class BIBLIMPOST03ST01Row
                Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST03ST01View.BIBLIMPOST03ST01Table.BIBLIMPOST03ST01Row

                Public Sub New(ByVal table As PO7DataClassLibrary.PI.BIBLIMP.BIBLIMPOST03ST01View.BIBLIMPOST03ST01Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        ''' <summary>
        ''' Row view that BIBLIMPOST03ST01View.NewRow wraps around each table row.
        ''' </summary>
        Public Class BIBLIMPOST03ST01RowView
            Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST03ST01View.BIBLIMPOST03ST01RowView

            Public Sub New(ByVal container As BIBLIMPOST03ST01View, ByVal innerRow As BIBLIMPOST03ST01View.BIBLIMPOST03ST01Table.BIBLIMPOST03ST01Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class
    End Class

End Namespace
