' Makes the model views of the DOVE area produce the derived table, row and row-view types
' declared here instead of the base types they inherit. Each view class nests a table, a row and a
' row view. The table's NewRow and Clone build derived instances. Its CreateView picks a view
' constructor from the runtime type of the parent row, and the view's NewRow wraps each table row
' in the matching row view. Four tables take a DOVE table as parent. The DOVEID table takes a
' DOVEST02 table as parent, and the DOVEST02 table creates it as its only child table.
Imports Lib04
Imports OP = ObroFen.Data.Operators
Imports PO7DataClassLibrary.Helpers

Namespace P6.DOVE

#Region "View"

    ''' <summary>
    ''' View over BV_KOMMBER rows that can stand alone over its table or hang below a DOVE parent or
    ''' below one of its own rows through a relation. Every constructor only converts its arguments
    ''' to the base types and passes them on, so behaviour lives in the base class.
    ''' </summary>
    Public Class BV_KOMMBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_KOMMBERView

        ''' <summary>
        ''' Builds the view over the whole table with no parent row. The table's CreateView uses
        ''' this overload when it receives Nothing as the parent row.
        ''' </summary>
        Public Sub New(mt As BV_KOMMBERView.BV_KOMMBERTable)
            MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_KOMMBERView.BV_KOMMBERTable))
        End Sub

        ''' <summary>
        ''' Upcasting to the base row-view type is a widening conversion and cannot fail. The
        ''' relation is passed through unchanged, so the base decides which child rows the parent
        ''' selects.
        ''' </summary>
        Public Sub New(parentRow As DOVEView.DOVERowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.DOVERowView), relation)
        End Sub

        ''' <summary>
        ''' Same as the row-view overload but takes the raw table row, so CreateView can pass either
        ''' form of a DOVE parent without converting it first.
        ''' </summary>
        Public Sub New(parentRow As DOVEView.DOVETable.DOVERow, relation As ObroFen.Data.ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.DOVETable.DOVERow), relation)
        End Sub

        ''' <summary>
        ''' Allows a BV_KOMMBER row view to act as the parent of another BV_KOMMBER view, as a
        ''' relation of the table to itself would need.
        ''' </summary>
        Public Sub New(parentRow As BV_KOMMBERView.BV_KOMMBERRowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_KOMMBERView.BV_KOMMBERRowView), relation)
        End Sub

        Public Sub New(parentRow As BV_KOMMBERView.BV_KOMMBERTable.BV_KOMMBERRow, relation As ObroFen.Data.ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_KOMMBERView.BV_KOMMBERTable.BV_KOMMBERRow), relation)
        End Sub

        ''' <summary>
        ''' Returns True for every instance. Any code that checks this flag treats the view as
        ''' usable for display.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in this view's row-view type. The double conversion through Object
        ''' throws InvalidCastException when innerRow is not the derived BV_KOMMBERRow. Rows made by
        ''' the derived table's NewRow always pass this check, while rows made only by the base
        ''' table would not.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BV_KOMMBERView.BV_KOMMBERRowView(Me, CType(CObj(innerRow), BV_KOMMBERView.BV_KOMMBERTable.BV_KOMMBERRow))
        End Function

        ''' <summary>
        ''' Reports the derived row-view type so that anything asking the view for its row type sees
        ''' the same type that NewRow(innerRow) creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_KOMMBERView.BV_KOMMBERRowView)
            End Get
        End Property

#Region "Table"

        ''' <summary>
        ''' Derived table whose rows, clones and views all use the derived types of this file rather
        ''' than those of the base library.
        ''' </summary>
        Public Class BV_KOMMBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_KOMMBERView.BV_KOMMBERTable

            ''' <summary>
            ''' Parameterless and protected, so outside code cannot create a table without a parent.
            ''' Clone is the place in this file that uses it.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Attaches the new table below a DOVE table. The argument is widened to the base DOVE
            ''' table type before the base constructor runs.
            ''' </summary>
            Public Sub New(parentTable As DOVEView.DOVETable)
                MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.DOVETable))
            End Sub

            ''' <summary>
            ''' Passes a fresh derived instance to InitClone. Without it the copy would be a
            ''' base-type table, and its NewRow and CreateView would stop producing the derived
            ''' types.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BV_KOMMBERView.BV_KOMMBERTable())
            End Function

            ''' <summary>
            ''' Builds six child tables, each constructed with Me as its parent table. The locals
            ''' are not read afterwards, so the work is done by the constructors receiving Me. These
            ''' child tables come from the base library, not from derived classes in this file.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim kommberTable As New PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_KOMMBERView.KOMMBERTable(Me)
                Dim kommbeafueberTable As New PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_KOMMBERView.KOMMBEAFUEBERTable(Me)
                Dim kommbeavonberTable As New PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_KOMMBERView.KOMMBEAVONBERTable(Me)
                Dim kommbeaerlberTable As New PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_KOMMBERView.KOMMBEAERLBERTable(Me)
                Dim kommdaterlberTable As New PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_KOMMBERView.KOMMDATERLBERTable(Me)
                Dim kommdatterberTable As New PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_KOMMBERView.KOMMDATTERBERTable(Me)
            End Sub

            ''' <summary>
            ''' Tests the parent row against four types in order and builds a view through the
            ''' matching constructor. For example, a DOVERowView fails the Nothing test, matches the
            ''' first TypeOf, and yields a BV_KOMMBERView with parentRelation forwarded. A row of
            ''' any other type matches none of the tests and reaches the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' With no parent row the result covers the whole table, and parentRelation is not
                ' used on this path.
                If parentRow Is Nothing Then
                    Return New BV_KOMMBERView(Me)
                ElseIf TypeOf parentRow Is DOVEView.DOVERowView Then
                    Return New BV_KOMMBERView(CType(CObj(parentRow), DOVEView.DOVERowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEView.DOVETable.DOVERow Then
                    Return New BV_KOMMBERView(CType(CObj(parentRow), DOVEView.DOVETable.DOVERow), parentRelation)
                ElseIf TypeOf parentRow Is BV_KOMMBERView.BV_KOMMBERRowView Then
                    Return New BV_KOMMBERView(CType(CObj(parentRow), BV_KOMMBERView.BV_KOMMBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_KOMMBERView.BV_KOMMBERTable.BV_KOMMBERRow Then
                    Return New BV_KOMMBERView(CType(CObj(parentRow), BV_KOMMBERView.BV_KOMMBERTable.BV_KOMMBERRow), parentRelation)
                End If
                ' Reached only when the parent row is of none of the four types above, so the base
                ' class decides what view, if any, to return.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Creates a derived row tied to Me and lets InitRow prepare it, which is what
            ''' guarantees the cast in the view's NewRow(innerRow) succeeds.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New BV_KOMMBERView.BV_KOMMBERTable.BV_KOMMBERRow(Me))
            End Function

            ''' <summary>
            ''' Kept in line with NewRow so that the reported row type and the created row type
            ''' match.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BV_KOMMBERView.BV_KOMMBERTable.BV_KOMMBERRow)
                End Get
            End Property

#Region "Row"

            ''' <summary>
            ''' Row type of this table. It adds nothing beyond the base row but gives the views a
            ''' derived type to test and cast against.
            ''' </summary>
            Public Class BV_KOMMBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_KOMMBERView.BV_KOMMBERTable.BV_KOMMBERRow

                Public Sub New(table As BV_KOMMBERView.BV_KOMMBERTable)
                    MyBase.New(table)
                End Sub

            End Class

#End Region 'Row

        End Class

#End Region 'Table

#Region "RowView"

        ''' <summary>
        ''' Row view that the BV_KOMMBER view creates around each BV_KOMMBERRow. The constructor
        ''' takes the derived view and row, so a mismatched pair is rejected when the code compiles.
        ''' </summary>
        Public Class BV_KOMMBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_KOMMBERView.BV_KOMMBERRowView

            Public Sub New(container As BV_KOMMBERView, innerRow As BV_KOMMBERView.BV_KOMMBERTable.BV_KOMMBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region 'RowView

    End Class

    ''' <summary>
    ''' View over BV_T22LNDBER rows, built like the BV_KOMMBER view. The only differences are its
    ''' table's set of child tables and the types it converts to.
    ''' </summary>
    Public Class BV_T22LNDBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_T22LNDBERView

        ''' <summary>
        ''' Whole-table constructor, chosen by CreateView when the parent row is Nothing.
        ''' </summary>
        Public Sub New(mt As BV_T22LNDBERView.BV_T22LNDBERTable)
            MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_T22LNDBERView.BV_T22LNDBERTable))
        End Sub

        Public Sub New(parentRow As DOVEView.DOVERowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.DOVERowView), relation)
        End Sub

        Public Sub New(parentRow As DOVEView.DOVETable.DOVERow, relation As ObroFen.Data.ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.DOVETable.DOVERow), relation)
        End Sub

        ''' <summary>
        ''' Own row view as parent, so one BV_T22LNDBER row can scope another BV_T22LNDBER view
        ''' through the given relation.
        ''' </summary>
        Public Sub New(parentRow As BV_T22LNDBERView.BV_T22LNDBERRowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_T22LNDBERView.BV_T22LNDBERRowView), relation)
        End Sub

        Public Sub New(parentRow As BV_T22LNDBERView.BV_T22LNDBERTable.BV_T22LNDBERRow, relation As ObroFen.Data.ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_T22LNDBERView.BV_T22LNDBERTable.BV_T22LNDBERRow), relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Throws InvalidCastException if the inner row is not a derived BV_T22LNDBERRow. The
        ''' derived table's NewRow avoids this by creating that type.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BV_T22LNDBERView.BV_T22LNDBERRowView(Me, CType(CObj(innerRow), BV_T22LNDBERView.BV_T22LNDBERTable.BV_T22LNDBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_T22LNDBERView.BV_T22LNDBERRowView)
            End Get
        End Property

#Region "Table"

        ''' <summary>
        ''' Derived table for BV_T22LNDBER whose parent is always a DOVE table in the public
        ''' constructor.
        ''' </summary>
        Public Class BV_T22LNDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_T22LNDBERView.BV_T22LNDBERTable

            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(parentTable As DOVEView.DOVETable)
                MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.DOVETable))
            End Sub

            ''' <summary>
            ''' Uses the protected constructor so the clone stays a derived BV_T22LNDBERTable before
            ''' InitClone fills it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BV_T22LNDBERView.BV_T22LNDBERTable())
            End Function

            ''' <summary>
            ''' Registers three child tables from the base library by constructing each with Me as
            ''' parent. Their order here is the order in which they are constructed.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim t22lndberTable As New PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_T22LNDBERView.T22LNDBERTable(Me)
                Dim t22colorberTable As New PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_T22LNDBERView.T22COLORBERTable(Me)
                Dim t22bemberTable As New PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_T22LNDBERView.T22BEMBERTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses between the four typed constructors by the runtime type of the parent row.
            ''' For example, a BV_T22LNDBERRow lands in the last branch and a DOVETable.DOVERow
            ''' lands in the third branch. Any other non-null type falls through to the base.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New BV_T22LNDBERView(Me)
                ElseIf TypeOf parentRow Is DOVEView.DOVERowView Then
                    Return New BV_T22LNDBERView(CType(CObj(parentRow), DOVEView.DOVERowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEView.DOVETable.DOVERow Then
                    Return New BV_T22LNDBERView(CType(CObj(parentRow), DOVEView.DOVETable.DOVERow), parentRelation)
                ElseIf TypeOf parentRow Is BV_T22LNDBERView.BV_T22LNDBERRowView Then
                    Return New BV_T22LNDBERView(CType(CObj(parentRow), BV_T22LNDBERView.BV_T22LNDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_T22LNDBERView.BV_T22LNDBERTable.BV_T22LNDBERRow Then
                    Return New BV_T22LNDBERView(CType(CObj(parentRow), BV_T22LNDBERView.BV_T22LNDBERTable.BV_T22LNDBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' The derived row created here is the type the view's NewRow(innerRow) expects.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New BV_T22LNDBERView.BV_T22LNDBERTable.BV_T22LNDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BV_T22LNDBERView.BV_T22LNDBERTable.BV_T22LNDBERRow)
                End Get
            End Property

#Region "Row"

            ''' <summary>
            ''' Derived row of the BV_T22LNDBER table that only forwards its table to the base
            ''' constructor.
            ''' </summary>
            Public Class BV_T22LNDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_T22LNDBERView.BV_T22LNDBERTable.BV_T22LNDBERRow

                Public Sub New(table As BV_T22LNDBERView.BV_T22LNDBERTable)
                    MyBase.New(table)
                End Sub

            End Class

#End Region 'Row

        End Class

#End Region 'Table

#Region "RowView"

        ''' <summary>
        ''' Row view used by the BV_T22LNDBER view. It pairs the derived view with the derived row.
        ''' </summary>
        Public Class BV_T22LNDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_T22LNDBERView.BV_T22LNDBERRowView

            Public Sub New(container As BV_T22LNDBERView, innerRow As BV_T22LNDBERView.BV_T22LNDBERTable.BV_T22LNDBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region 'RowView

    End Class

    ''' <summary>
    ''' View over DOVEST01 rows, built like the other DOVE child views and parented by a DOVE row or
    ''' by one of its own rows.
    ''' </summary>
    Public Class DOVEST01View
        Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST01View

        Public Sub New(mt As DOVEST01View.DOVEST01Table)
            MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST01View.DOVEST01Table))
        End Sub

        Public Sub New(parentRow As DOVEView.DOVERowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.DOVERowView), relation)
        End Sub

        Public Sub New(parentRow As DOVEView.DOVETable.DOVERow, relation As ObroFen.Data.ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.DOVETable.DOVERow), relation)
        End Sub

        Public Sub New(parentRow As DOVEST01View.DOVEST01RowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST01View.DOVEST01RowView), relation)
        End Sub

        ''' <summary>
        ''' The raw-row form of the self-parent overload, used when CreateView receives a
        ''' DOVEST01Row rather than its row view.
        ''' </summary>
        Public Sub New(parentRow As DOVEST01View.DOVEST01Table.DOVEST01Row, relation As ObroFen.Data.ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST01View.DOVEST01Table.DOVEST01Row), relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' The conversion succeeds only for derived DOVEST01Row instances. Other rows raise
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New DOVEST01View.DOVEST01RowView(Me, CType(CObj(innerRow), DOVEST01View.DOVEST01Table.DOVEST01Row))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(DOVEST01View.DOVEST01RowView)
            End Get
        End Property

#Region "Table"

        ''' <summary>
        ''' Derived DOVEST01 table attached below a DOVE table.
        ''' </summary>
        Public Class DOVEST01Table
            Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST01View.DOVEST01Table

            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(parentTable As DOVEView.DOVETable)
                MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.DOVETable))
            End Sub

            ''' <summary>
            ''' A clone built from the base class alone would lose the derived row and view types,
            ''' so the derived instance is created here.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New DOVEST01View.DOVEST01Table())
            End Function

            ''' <summary>
            ''' Creates two child tables from the base library, each with Me as parent, and keeps no
            ''' reference to either.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim idTable As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST01View.IDTable(Me)
                Dim valueTable As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST01View.VALUETable(Me)
            End Sub

            ''' <summary>
            ''' Same dispatch as the sibling tables. A DOVEST01RowView parent produces a view nested
            ''' under another DOVEST01 row, and a null parent produces an unscoped view over the
            ''' whole table.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New DOVEST01View(Me)
                ElseIf TypeOf parentRow Is DOVEView.DOVERowView Then
                    Return New DOVEST01View(CType(CObj(parentRow), DOVEView.DOVERowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEView.DOVETable.DOVERow Then
                    Return New DOVEST01View(CType(CObj(parentRow), DOVEView.DOVETable.DOVERow), parentRelation)
                ElseIf TypeOf parentRow Is DOVEST01View.DOVEST01RowView Then
                    Return New DOVEST01View(CType(CObj(parentRow), DOVEST01View.DOVEST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEST01View.DOVEST01Table.DOVEST01Row Then
                    Return New DOVEST01View(CType(CObj(parentRow), DOVEST01View.DOVEST01Table.DOVEST01Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Supplies the derived row type, which keeps the view's cast valid for rows created
            ''' here.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New DOVEST01View.DOVEST01Table.DOVEST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(DOVEST01View.DOVEST01Table.DOVEST01Row)
                End Get
            End Property

#Region "Row"

            ''' <summary>
            ''' Derived DOVEST01 row with no members beyond the forwarding constructor.
            ''' </summary>
            Public Class DOVEST01Row
                Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST01View.DOVEST01Table.DOVEST01Row

                Public Sub New(table As DOVEST01View.DOVEST01Table)
                    MyBase.New(table)
                End Sub

            End Class

#End Region 'Row

        End Class

#End Region 'Table

#Region "RowView"

        ''' <summary>
        ''' Row view for DOVEST01, created by the view's NewRow(innerRow) around a derived row.
        ''' </summary>
        Public Class DOVEST01RowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST01View.DOVEST01RowView

            Public Sub New(container As DOVEST01View, innerRow As DOVEST01View.DOVEST01Table.DOVEST01Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region 'RowView

    End Class

    ''' <summary>
    ''' View over DOVEST02 rows. Unlike its siblings, its table's only child is a derived table from
    ''' this file, the DOVEID table.
    ''' </summary>
    Public Class DOVEST02View
        Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST02View

        Public Sub New(mt As DOVEST02View.DOVEST02Table)
            MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST02View.DOVEST02Table))
        End Sub

        Public Sub New(parentRow As DOVEView.DOVERowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.DOVERowView), relation)
        End Sub

        Public Sub New(parentRow As DOVEView.DOVETable.DOVERow, relation As ObroFen.Data.ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.DOVETable.DOVERow), relation)
        End Sub

        ''' <summary>
        ''' Self-parent overload, letting a DOVEST02 row view scope another DOVEST02 view through
        ''' the relation.
        ''' </summary>
        Public Sub New(parentRow As DOVEST02View.DOVEST02RowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST02View.DOVEST02RowView), relation)
        End Sub

        Public Sub New(parentRow As DOVEST02View.DOVEST02Table.DOVEST02Row, relation As ObroFen.Data.ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST02View.DOVEST02Table.DOVEST02Row), relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Requires the inner row to be a derived DOVEST02Row, or InvalidCastException is raised.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New DOVEST02View.DOVEST02RowView(Me, CType(CObj(innerRow), DOVEST02View.DOVEST02Table.DOVEST02Row))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(DOVEST02View.DOVEST02RowView)
            End Get
        End Property

#Region "Table"

        ''' <summary>
        ''' Derived DOVEST02 table attached below a DOVE table. It is also the parent type that the
        ''' DOVEID table constructor requires.
        ''' </summary>
        Public Class DOVEST02Table
            Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST02View.DOVEST02Table

            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(parentTable As DOVEView.DOVETable)
                MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.DOVETable))
            End Sub

            ''' <summary>
            ''' Returns a derived DOVEST02Table so a copied table still creates derived rows and
            ''' views.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New DOVEST02View.DOVEST02Table())
            End Function

            ''' <summary>
            ''' Builds the derived DOVEIDTable rather than a base-library child, so views reached
            ''' through this child use the DOVEID types below. The DOVEIDTable constructor accepts
            ''' only a DOVEST02Table, which Me satisfies.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim doveidTable As New DOVEIDView.DOVEIDTable(Me)
            End Sub

            ''' <summary>
            ''' Dispatches on the parent row type in the same order as the other tables. A DOVERow
            ''' parent yields a DOVEST02 view scoped by that row and the given relation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New DOVEST02View(Me)
                ElseIf TypeOf parentRow Is DOVEView.DOVERowView Then
                    Return New DOVEST02View(CType(CObj(parentRow), DOVEView.DOVERowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEView.DOVETable.DOVERow Then
                    Return New DOVEST02View(CType(CObj(parentRow), DOVEView.DOVETable.DOVERow), parentRelation)
                ElseIf TypeOf parentRow Is DOVEST02View.DOVEST02RowView Then
                    Return New DOVEST02View(CType(CObj(parentRow), DOVEST02View.DOVEST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEST02View.DOVEST02Table.DOVEST02Row Then
                    Return New DOVEST02View(CType(CObj(parentRow), DOVEST02View.DOVEST02Table.DOVEST02Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' InitRow receives a row already tied to Me, which gives the view's NewRow(innerRow)
            ''' the type it expects.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New DOVEST02View.DOVEST02Table.DOVEST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(DOVEST02View.DOVEST02Table.DOVEST02Row)
                End Get
            End Property

#Region "Row"

            ''' <summary>
            ''' Derived DOVEST02 row. It is one of the parent types the DOVEID view accepts.
            ''' </summary>
            Public Class DOVEST02Row
                Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST02View.DOVEST02Table.DOVEST02Row

                Public Sub New(table As DOVEST02View.DOVEST02Table)
                    MyBase.New(table)
                End Sub

            End Class

#End Region 'Row

        End Class

#End Region 'Table

#Region "RowView"

        ''' <summary>
        ''' Row view for DOVEST02 rows. A DOVEID view can use it as its parent row.
        ''' </summary>
        Public Class DOVEST02RowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST02View.DOVEST02RowView

            Public Sub New(container As DOVEST02View, innerRow As DOVEST02View.DOVEST02Table.DOVEST02Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region 'RowView

    End Class

    ''' <summary>
    ''' View over DOVEID rows. Its parents are DOVEST02 rows or views rather than DOVE ones,
    ''' matching the table constructor that takes a DOVEST02 table.
    ''' </summary>
    Public Class DOVEIDView
        Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEIDView

        ''' <summary>
        ''' Whole-table constructor, used by CreateView when no parent row is given.
        ''' </summary>
        Public Sub New(mt As DOVEIDView.DOVEIDTable)
            MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEIDView.DOVEIDTable))
        End Sub

        ''' <summary>
        ''' Scopes the view to one DOVEST02 row view through the relation. The widening conversion
        ''' to the base type cannot fail.
        ''' </summary>
        Public Sub New(parentRow As DOVEST02View.DOVEST02RowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST02View.DOVEST02RowView), relation)
        End Sub

        Public Sub New(parentRow As DOVEST02View.DOVEST02Table.DOVEST02Row, relation As ObroFen.Data.ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST02View.DOVEST02Table.DOVEST02Row), relation)
        End Sub

        ''' <summary>
        ''' Self-parent overload, so a DOVEID row view can scope another DOVEID view.
        ''' </summary>
        Public Sub New(parentRow As DOVEIDView.DOVEIDRowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEIDView.DOVEIDRowView), relation)
        End Sub

        Public Sub New(parentRow As DOVEIDView.DOVEIDTable.DOVEIDRow, relation As ObroFen.Data.ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEIDView.DOVEIDTable.DOVEIDRow), relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in a DOVEIDRowView. An inner row that is not a derived DOVEIDRow makes
        ''' the conversion throw InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New DOVEIDView.DOVEIDRowView(Me, CType(CObj(innerRow), DOVEIDView.DOVEIDTable.DOVEIDRow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(DOVEIDView.DOVEIDRowView)
            End Get
        End Property

#Region "Table"

        ''' <summary>
        ''' Derived table for DOVEID rows, created as the child of a derived DOVEST02 table. It does
        ''' not override CreateChildTables, so whether it gets children is left to the base class.
        ''' </summary>
        Public Class DOVEIDTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEIDView.DOVEIDTable

            ''' <summary>
            ''' Used by Clone to make an empty derived instance without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' The parent must be a DOVEST02 table. Passing a DOVE table does not compile, which
            ''' keeps the three-level chain DOVE, DOVEST02, DOVEID.
            ''' </summary>
            Public Sub New(parentTable As DOVEST02View.DOVEST02Table)
                MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST02View.DOVEST02Table))
            End Sub

            ''' <summary>
            ''' Keeps clones of the DOVEID table in the derived type, as with the other tables in
            ''' this file.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New DOVEIDView.DOVEIDTable())
            End Function

            ''' <summary>
            ''' Checks DOVEST02 parents before DOVEID parents. For example, a DOVEST02Row goes to
            ''' the second branch and a DOVEIDRowView goes to the third. Unmatched types fall
            ''' through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New DOVEIDView(Me)
                ElseIf TypeOf parentRow Is DOVEST02View.DOVEST02RowView Then
                    Return New DOVEIDView(CType(CObj(parentRow), DOVEST02View.DOVEST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEST02View.DOVEST02Table.DOVEST02Row Then
                    Return New DOVEIDView(CType(CObj(parentRow), DOVEST02View.DOVEST02Table.DOVEST02Row), parentRelation)
                ElseIf TypeOf parentRow Is DOVEIDView.DOVEIDRowView Then
                    Return New DOVEIDView(CType(CObj(parentRow), DOVEIDView.DOVEIDRowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEIDView.DOVEIDTable.DOVEIDRow Then
                    Return New DOVEIDView(CType(CObj(parentRow), DOVEIDView.DOVEIDTable.DOVEIDRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Creates the derived DOVEID row so the view's cast in NewRow(innerRow) holds for
            ''' every row made here.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New DOVEIDView.DOVEIDTable.DOVEIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(DOVEIDView.DOVEIDTable.DOVEIDRow)
                End Get
            End Property

#Region "Row"

            ''' <summary>
            ''' Derived DOVEID row that only forwards its table to the base constructor.
            ''' </summary>
            Public Class DOVEIDRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEIDView.DOVEIDTable.DOVEIDRow

                Public Sub New(table As DOVEIDView.DOVEIDTable)
                    MyBase.New(table)
                End Sub

            End Class

#End Region 'Row

        End Class

#End Region 'Table

#Region "RowView"

        ''' <summary>
        ''' Row view that the DOVEID view builds around each derived DOVEIDRow.
        ''' </summary>
        Public Class DOVEIDRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEIDView.DOVEIDRowView

            Public Sub New(container As DOVEIDView, innerRow As DOVEIDView.DOVEIDTable.DOVEIDRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region 'RowView

    End Class

#End Region 'View

End Namespace
