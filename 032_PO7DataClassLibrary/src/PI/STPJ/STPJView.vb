' Typed views, tables and rows for a tree of model tables rooted at STPJTable. Each class here is
' a thin subclass of its counterpart under BaseTypes.PI.STPJ and supplies the concrete derived
' types. A view built from an STPJDocument creates an STPJTable, and each table's
' CreateChildTables constructs its children with itself as parent. That gives the tree STPJ to
' STPJST01, STPJST02, STPJST03 and two USERDAT tables, then STPJST03 to COMBOBOXDEF, then
' COMBOBOXDEF to its three VALUEST tables. A table hands out views through CreateView, which
' checks the runtime type of the parent row, and each view wraps its rows in a RowView through
' NewRow.
Imports PO7DataClassLibrary.BaseTypes.PI
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.XmlObject

Namespace PI.STPJ

    ''' <summary>
    ''' Root view over STPJTable. Its constructors take a document, a table, or a parent row with a
    ''' relation, and all of them forward to the base view.
    ''' </summary>
    Public Class STPJView
        Inherits BaseTypes.PI.STPJ.STPJView

        ''' <summary>
        ''' Builds a fresh STPJTable over the document on every call and chains to the table
        ''' constructor. Two views made from the same document this way therefore do not share one
        ''' table instance.
        ''' </summary>
        Public Sub New(ByVal document As STPJDocument)
            Me.New(New STPJTable(document))
        End Sub

        ''' <summary>
        ''' Table form, showing the table's own rows. The root table's CreateView uses this form
        ''' with Me.
        ''' </summary>
        Public Sub New(ByVal mt As STPJView.STPJTable)
            MyBase.New(mt)
        End Sub 'New
        ''' <summary>
        ''' Child-view form: the parent row and relation go to the base constructor, which is given
        ''' the view's row wrapper rather than the raw table row.
        ''' </summary>
        Public Sub New(ByVal parentRow As STPJView.STPJRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the previous overload but for the raw STPJRow, so callers holding either kind of
        ''' row get a matching constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As STPJView.STPJTable.STPJRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        ''' <summary>
        ''' Reports True unconditionally, as every view class in this namespace does.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Override of the base row factory: the inner row is wrapped in an STPJRowView bound to
        ''' this view, so rows reached through the view carry the derived row view type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New STPJRowView(Me, innerRow)
        End Function

        ''' <summary>
        ''' Must name the type that NewRow above creates; if the wrapper class is renamed or
        ''' replaced, change both together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return (GetType(STPJView.STPJRowView))
            End Get
        End Property

        ''' <summary>
        ''' Root table, created from a document. Its child tables come from CreateChildTables and
        ''' its rows from NewRow.
        ''' </summary>
        Public Class STPJTable
            Inherits BaseTypes.PI.STPJ.STPJView.STPJTable

            ''' <summary>
            ''' Bare constructor with no document, used by Clone so that InitClone receives an
            ''' instance of this derived class.
            ''' </summary>
            Protected Sub New()
            End Sub
            Public Sub New(ByVal document As STPJDocument)
                MyBase.New(document)
            End Sub
            ''' <summary>
            ''' Passing a new STPJTable rather than a base instance keeps the clone's type
            ''' STPJTable, so the overrides here still apply to the copy.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New STPJTable())
            End Function


            ''' <summary>
            ''' Builds five child tables, each given this table as its parent, in this order: the
            ''' three STPJST tables from the sibling view classes, then the two USERDAT tables
            ''' reached through STPJView. Adding a child table means adding its construction here.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim tmpCHi1 As STPJST01View.STPJST01Table = New STPJST01View.STPJST01Table(Me)
                Dim tmpCHi2 As STPJST02View.STPJST02Table = New STPJST02View.STPJST02Table(Me)
                Dim tmpCHi3 As STPJST03View.STPJST03Table = New STPJST03View.STPJST03Table(Me)
                Dim tmpCHi4 As STPJView.USERDATZUIDBERTable = New STPJView.USERDATZUIDBERTable(Me)
                Dim tmpCHi5 As STPJView.USERDATAENIDBERTable = New STPJView.USERDATAENIDBERTable(Me)

            End Sub

            ''' <summary>
            ''' Ignores both arguments: the root table always yields a view over itself. For
            ''' example, CreateView(someRelation, someRow) still returns New STPJView(Me), unlike
            ''' the child tables below, which look at the parent row.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New STPJView(Me)
            End Function

            ''' <summary>
            ''' Creates the typed row for this table and passes it through the base InitRow before
            ''' returning it, so new rows are STPJRow, not the base row type.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New STPJRow(Me))
            End Function

            ''' <summary>
            ''' Table-level row type: the raw STPJRow, whereas the view's RowType reports the
            ''' STPJRowView wrapper.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return (GetType(STPJView.STPJTable.STPJRow))
                End Get
            End Property

            ''' <summary>
            ''' Raw row of STPJTable, adding only a constructor typed to that table.
            ''' </summary>
            Public Class STPJRow
                Inherits BaseTypes.PI.STPJ.STPJView.STPJTable.STPJRow

                Public Sub New(ByVal table As STPJView.STPJTable)
                    MyBase.New(table)
                End Sub
            End Class

        End Class

        ''' <summary>
        ''' Row wrapper that STPJView.NewRow creates; it pairs a view with one STPJRow.
        ''' </summary>
        Public Class STPJRowView
            Inherits BaseTypes.PI.STPJ.STPJView.STPJRowView
            Public Sub New(ByVal container As STPJView, ByVal innerRow As STPJView.STPJTable.STPJRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' View over STPJST01Table, a child of the root table. Its parent row can come from the STPJ
    ''' level or from STPJST01 itself, in both row view and raw row forms.
    ''' </summary>
    Public Class STPJST01View
        Inherits BaseTypes.PI.STPJ.STPJST01View

        ''' <summary>
        ''' Table form, used when CreateView gets no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As STPJST01View.STPJST01Table)
            MyBase.New(mt)
        End Sub 'New

        ''' <summary>
        ''' Parent is a row view of the root STPJ level, the form CreateView picks for an
        ''' STPJRowView.
        ''' </summary>
        Public Sub New(ByVal parentRow As STPJView.STPJRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same STPJ parent, given as the raw STPJRow.
        ''' </summary>
        Public Sub New(ByVal parentRow As STPJView.STPJTable.STPJRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Parent is another STPJST01 row view, so the relation links a row of this level to rows
        ''' of the same level.
        ''' </summary>
        Public Sub New(ByVal parentRow As STPJST01View.STPJST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same-level parent given as the raw STPJST01Row.
        ''' </summary>
        Public Sub New(ByVal parentRow As STPJST01View.STPJST01Table.STPJST01Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        ''' <summary>
        ''' Constant True, as in STPJView.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row in an STPJST01RowView bound to this view; RowType below must stay
        ''' in step with it.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New STPJST01RowView(Me, innerRow)
        End Function

        ''' <summary>
        ''' View-level row type, the wrapper that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return (GetType(STPJST01View.STPJST01RowView))
            End Get
        End Property

        ''' <summary>
        ''' Child table of STPJTable; the public constructor accepts only an STPJTable as parent.
        ''' </summary>
        Public Class STPJST01Table
            Inherits BaseTypes.PI.STPJ.STPJST01View.STPJST01Table

            ''' <summary>
            ''' Bare constructor for Clone; it has no parent table.
            ''' </summary>
            Protected Sub New()
            End Sub
            Public Sub New(ByVal parentTable As STPJView.STPJTable)
                MyBase.New(parentTable)
            End Sub
            ''' <summary>
            ''' Hands a new STPJST01Table to InitClone so the clone keeps this derived type.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New STPJST01Table())
            End Function

            ''' <summary>
            ''' Builds the two child tables of this level, each with this table as parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim tmpCHi1 As ADRSFUNCTIONTable = New ADRSFUNCTIONTable(Me)
                Dim tmpCHi2 As ADRSIDTable = New ADRSIDTable(Me)

            End Sub

            ''' <summary>
            ''' Picks the constructor overload from the runtime type of parentRow. For example, an
            ''' STPJRowView matches the second test and is cast so the STPJRowView overload is
            ''' called. Nothing gives a view over the whole table, and a row of any other type goes
            ''' to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New STPJST01View(Me)
                ElseIf TypeOf parentRow Is STPJView.STPJRowView Then
                    Return New STPJST01View(CType(parentRow, STPJView.STPJRowView), parentRelation)
                ElseIf TypeOf parentRow Is STPJView.STPJTable.STPJRow Then
                    Return New STPJST01View(CType(parentRow, STPJView.STPJTable.STPJRow), parentRelation)
                ElseIf TypeOf parentRow Is STPJST01View.STPJST01RowView Then
                    Return New STPJST01View(CType(parentRow, STPJST01View.STPJST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is STPJST01View.STPJST01Table.STPJST01Row Then
                    Return New STPJST01View(CType(parentRow, STPJST01View.STPJST01Table.STPJST01Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates an STPJST01Row and runs it through the base InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New STPJST01Row(Me))
            End Function
            ''' <summary>
            ''' Table-level row type, the raw STPJST01Row rather than the view's wrapper.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return (GetType(STPJST01View.STPJST01Table.STPJST01Row))
                End Get
            End Property

            ''' <summary>
            ''' Raw row of STPJST01Table.
            ''' </summary>
            Public Class STPJST01Row
                Inherits BaseTypes.PI.STPJ.STPJST01View.STPJST01Table.STPJST01Row

                Public Sub New(ByVal table As STPJST01View.STPJST01Table)
                    MyBase.New(table)
                End Sub
            End Class

        End Class

        ''' <summary>
        ''' Wrapper created by STPJST01View.NewRow around one STPJST01Row.
        ''' </summary>
        Public Class STPJST01RowView
            Inherits BaseTypes.PI.STPJ.STPJST01View.STPJST01RowView
            Public Sub New(ByVal container As STPJST01View, ByVal innerRow As STPJST01View.STPJST01Table.STPJST01Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class



    End Class

    ''' <summary>
    ''' View over STPJST02Table, built the same way as STPJST01View with its own row types.
    ''' </summary>
    Public Class STPJST02View
        Inherits BaseTypes.PI.STPJ.STPJST02View

        ''' <summary>
        ''' Table form; CreateView uses it when there is no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As STPJST02View.STPJST02Table)
            MyBase.New(mt)
        End Sub 'New

        ''' <summary>
        ''' Parent taken from the root STPJ level as a row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As STPJView.STPJRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As STPJView.STPJTable.STPJRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Parent at the same STPJST02 level; the relation argument decides which rows appear.
        ''' </summary>
        Public Sub New(ByVal parentRow As STPJST02View.STPJST02RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As STPJST02View.STPJST02Table.STPJST02Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        ''' <summary>
        ''' Constant True.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Row factory: wraps inner rows in STPJST02RowView for this view.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New STPJST02RowView(Me, innerRow)
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return (GetType(STPJST02View.STPJST02RowView))
            End Get
        End Property

        ''' <summary>
        ''' Child table of STPJTable, constructed with the root table as parent.
        ''' </summary>
        Public Class STPJST02Table
            Inherits BaseTypes.PI.STPJ.STPJST02View.STPJST02Table

            ''' <summary>
            ''' Bare constructor used only by Clone.
            ''' </summary>
            Protected Sub New()
            End Sub
            Public Sub New(ByVal parentTable As STPJView.STPJTable)
                MyBase.New(parentTable)
            End Sub
            ''' <summary>
            ''' InitClone receives a new STPJST02Table, so the clone keeps this type.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New STPJST02Table())
            End Function

            ''' <summary>
            ''' This level has a single child table, TXTID, built with this table as parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim tmpCHi1 As TXTIDTable = New TXTIDTable(Me)

            End Sub

            ''' <summary>
            ''' Same dispatch as STPJST01Table.CreateView. The tests run in order and the first
            ''' match decides; the CType in each branch is what selects the typed constructor. A raw
            ''' STPJST02Row, for example, fails the first three tests and reaches the fourth branch.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New STPJST02View(Me)
                ElseIf TypeOf parentRow Is STPJView.STPJRowView Then
                    Return New STPJST02View(CType(parentRow, STPJView.STPJRowView), parentRelation)
                ElseIf TypeOf parentRow Is STPJView.STPJTable.STPJRow Then
                    Return New STPJST02View(CType(parentRow, STPJView.STPJTable.STPJRow), parentRelation)
                ElseIf TypeOf parentRow Is STPJST02View.STPJST02RowView Then
                    Return New STPJST02View(CType(parentRow, STPJST02View.STPJST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is STPJST02View.STPJST02Table.STPJST02Row Then
                    Return New STPJST02View(CType(parentRow, STPJST02View.STPJST02Table.STPJST02Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates an STPJST02Row and passes it through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New STPJST02Row(Me))
            End Function
            ''' <summary>
            ''' Raw row type for this table, distinct from the view's STPJST02RowView.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return (GetType(STPJST02View.STPJST02Table.STPJST02Row))
                End Get
            End Property

            ''' <summary>
            ''' Raw row of STPJST02Table.
            ''' </summary>
            Public Class STPJST02Row
                Inherits BaseTypes.PI.STPJ.STPJST02View.STPJST02Table.STPJST02Row

                Public Sub New(ByVal table As STPJST02View.STPJST02Table)
                    MyBase.New(table)
                End Sub
            End Class

        End Class

        ''' <summary>
        ''' Wrapper produced by STPJST02View.NewRow.
        ''' </summary>
        Public Class STPJST02RowView
            Inherits BaseTypes.PI.STPJ.STPJST02View.STPJST02RowView
            Public Sub New(ByVal container As STPJST02View, ByVal innerRow As STPJST02View.STPJST02Table.STPJST02Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class



    End Class

    ''' <summary>
    ''' View over STPJST03Table. STPJST03 is the level whose table parents the COMBOBOXDEF subtree.
    ''' </summary>
    Public Class STPJST03View
        Inherits BaseTypes.PI.STPJ.STPJST03View

        ''' <summary>
        ''' Table form, used by CreateView when no parent row is given.
        ''' </summary>
        Public Sub New(ByVal mt As STPJST03View.STPJST03Table)
            MyBase.New(mt)
        End Sub 'New

        ''' <summary>
        ''' Parent from the root STPJ level as a row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As STPJView.STPJRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As STPJView.STPJTable.STPJRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Parent at the same STPJST03 level as a row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As STPJST03View.STPJST03RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As STPJST03View.STPJST03Table.STPJST03Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        ''' <summary>
        ''' Constant True.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps inner rows in STPJST03RowView, matching RowType below.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New STPJST03RowView(Me, innerRow)
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return (GetType(STPJST03View.STPJST03RowView))
            End Get
        End Property

        ''' <summary>
        ''' Child table of STPJTable and parent of COMBOBOXDEFTable and COMBOVARFIELDTable.
        ''' </summary>
        Public Class STPJST03Table
            Inherits BaseTypes.PI.STPJ.STPJST03View.STPJST03Table

            ''' <summary>
            ''' Bare constructor for Clone.
            ''' </summary>
            Protected Sub New()
            End Sub
            Public Sub New(ByVal parentTable As STPJView.STPJTable)
                MyBase.New(parentTable)
            End Sub
            ''' <summary>
            ''' Passes a new STPJST03Table to InitClone so the clone keeps this derived type.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New STPJST03Table())
            End Function

            ''' <summary>
            ''' Builds COMBOBOXDEFTable, whose own CreateChildTables adds a further level, and then
            ''' COMBOVARFIELDTable, both with this table as parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim tmpCHi1 As COMBOBOXDEFView.COMBOBOXDEFTable = New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
                Dim tmpCHi2 As COMBOVARFIELDTable = New COMBOVARFIELDTable(Me)

            End Sub

            ''' <summary>
            ''' Same ordered type dispatch as the other child tables. An STPJST03RowView matches the
            ''' fourth test; any row type not listed goes to the base CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New STPJST03View(Me)
                ElseIf TypeOf parentRow Is STPJView.STPJRowView Then
                    Return New STPJST03View(CType(parentRow, STPJView.STPJRowView), parentRelation)
                ElseIf TypeOf parentRow Is STPJView.STPJTable.STPJRow Then
                    Return New STPJST03View(CType(parentRow, STPJView.STPJTable.STPJRow), parentRelation)
                ElseIf TypeOf parentRow Is STPJST03View.STPJST03RowView Then
                    Return New STPJST03View(CType(parentRow, STPJST03View.STPJST03RowView), parentRelation)
                ElseIf TypeOf parentRow Is STPJST03View.STPJST03Table.STPJST03Row Then
                    Return New STPJST03View(CType(parentRow, STPJST03View.STPJST03Table.STPJST03Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates an STPJST03Row and runs it through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New STPJST03Row(Me))
            End Function
            ''' <summary>
            ''' Raw row type of this table.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return (GetType(STPJST03View.STPJST03Table.STPJST03Row))
                End Get
            End Property

            ''' <summary>
            ''' Raw row of STPJST03Table.
            ''' </summary>
            Public Class STPJST03Row
                Inherits BaseTypes.PI.STPJ.STPJST03View.STPJST03Table.STPJST03Row

                Public Sub New(ByVal table As STPJST03View.STPJST03Table)
                    MyBase.New(table)
                End Sub
            End Class

        End Class

        ''' <summary>
        ''' Wrapper produced by STPJST03View.NewRow.
        ''' </summary>
        Public Class STPJST03RowView
            Inherits BaseTypes.PI.STPJ.STPJST03View.STPJST03RowView
            Public Sub New(ByVal container As STPJST03View, ByVal innerRow As STPJST03View.STPJST03Table.STPJST03Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class



    End Class

    ''' <summary>
    ''' View over COMBOBOXDEFTable. Its possible parents are one level higher than for the STPJST
    ''' views: STPJST03 rows or COMBOBOXDEF rows.
    ''' </summary>
    Public Class COMBOBOXDEFView
        Inherits BaseTypes.PI.STPJ.COMBOBOXDEFView

        ''' <summary>
        ''' Table form, used when CreateView gets no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As COMBOBOXDEFView.COMBOBOXDEFTable)
            MyBase.New(mt)
        End Sub 'New

        ''' <summary>
        ''' Parent is an STPJST03 row view, the level that owns COMBOBOXDEFTable.
        ''' </summary>
        Public Sub New(ByVal parentRow As STPJST03View.STPJST03RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same STPJST03 parent, given as the raw row.
        ''' </summary>
        Public Sub New(ByVal parentRow As STPJST03View.STPJST03Table.STPJST03Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same-level parent given as a COMBOBOXDEF row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same-level parent given as the raw COMBOBOXDEFRow.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        ''' <summary>
        ''' Constant True.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps inner rows in COMBOBOXDEFRowView bound to this view.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEFRowView(Me, innerRow)
        End Function

        ''' <summary>
        ''' Must match the type that NewRow above creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return (GetType(COMBOBOXDEFView.COMBOBOXDEFRowView))
            End Get
        End Property

        ''' <summary>
        ''' Table nested under STPJST03Table; its public constructor takes only that table as
        ''' parent.
        ''' </summary>
        Public Class COMBOBOXDEFTable
            Inherits BaseTypes.PI.STPJ.COMBOBOXDEFView.COMBOBOXDEFTable

            ''' <summary>
            ''' Bare constructor used by Clone.
            ''' </summary>
            Protected Sub New()
            End Sub
            Public Sub New(ByVal parentTable As STPJST03View.STPJST03Table)
                MyBase.New(parentTable)
            End Sub
            ''' <summary>
            ''' InitClone receives a new COMBOBOXDEFTable, so the copy keeps this derived type.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New COMBOBOXDEFTable())
            End Function

            ''' <summary>
            ''' Builds the three VALUEST child tables in order 00, 01, 02, each with this table as
            ''' parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim tmpCHi1 As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table = New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
                Dim tmpCHi2 As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table = New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
                Dim tmpCHi3 As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table = New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)

            End Sub

            ''' <summary>
            ''' The parent-row tests here check STPJST03 and COMBOBOXDEF types, not the STPJ ones.
            ''' An STPJRowView passed here therefore matches no branch and goes to the base
            ''' CreateView. Nothing still yields a view over the whole table.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New COMBOBOXDEFView(Me)
                ElseIf TypeOf parentRow Is STPJST03View.STPJST03RowView Then
                    Return New COMBOBOXDEFView(CType(parentRow, STPJST03View.STPJST03RowView), parentRelation)
                ElseIf TypeOf parentRow Is STPJST03View.STPJST03Table.STPJST03Row Then
                    Return New COMBOBOXDEFView(CType(parentRow, STPJST03View.STPJST03Table.STPJST03Row), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates a COMBOBOXDEFRow and passes it through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMBOBOXDEFRow(Me))
            End Function
            ''' <summary>
            ''' Raw row type of this table.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return (GetType(COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow))
                End Get
            End Property

            ''' <summary>
            ''' Raw row of COMBOBOXDEFTable.
            ''' </summary>
            Public Class COMBOBOXDEFRow
                Inherits BaseTypes.PI.STPJ.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow

                Public Sub New(ByVal table As COMBOBOXDEFView.COMBOBOXDEFTable)
                    MyBase.New(table)
                End Sub
            End Class

        End Class

        ''' <summary>
        ''' Wrapper created by COMBOBOXDEFView.NewRow.
        ''' </summary>
        Public Class COMBOBOXDEFRowView
            Inherits BaseTypes.PI.STPJ.COMBOBOXDEFView.COMBOBOXDEFRowView
            Public Sub New(ByVal container As COMBOBOXDEFView, ByVal innerRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class



    End Class

    ''' <summary>
    ''' View over COMBOBOXDEF_VALUEST00Table, whose parent rows come from COMBOBOXDEF or from this
    ''' same level.
    ''' </summary>
    Public Class COMBOBOXDEF_VALUEST00View
        Inherits BaseTypes.PI.STPJ.COMBOBOXDEF_VALUEST00View

        ''' <summary>
        ''' Table form, used by CreateView with no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table)
            MyBase.New(mt)
        End Sub 'New

        ''' <summary>
        ''' Parent is a COMBOBOXDEF row view, the level that owns this table.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same-level parent given as a VALUEST00 row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        ''' <summary>
        ''' Constant True.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps inner rows in COMBOBOXDEF_VALUEST00RowView, in step with RowType.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEF_VALUEST00RowView(Me, innerRow)
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return (GetType(COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView))
            End Get
        End Property

        ''' <summary>
        ''' Child table of COMBOBOXDEFTable. It does not override CreateChildTables, so whatever the
        ''' base table does for child tables applies here.
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST00Table
            Inherits BaseTypes.PI.STPJ.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table

            ''' <summary>
            ''' Bare constructor for Clone.
            ''' </summary>
            Protected Sub New()
            End Sub
            Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
                MyBase.New(parentTable)
            End Sub
            ''' <summary>
            ''' Passes a new COMBOBOXDEF_VALUEST00Table to InitClone, keeping the clone's derived
            ''' type.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New COMBOBOXDEF_VALUEST00Table())
            End Function


            ''' <summary>
            ''' Ordered dispatch on the runtime type of parentRow: COMBOBOXDEF row view or row
            ''' first, then this level's row view or row. Nothing gives the whole-table view, and
            ''' anything else is left to the base CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New COMBOBOXDEF_VALUEST00View(Me)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates a COMBOBOXDEF_VALUEST00Row and runs it through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMBOBOXDEF_VALUEST00Row(Me))
            End Function
            ''' <summary>
            ''' Raw row type of this table, distinct from the view's wrapper type.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return (GetType(COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row))
                End Get
            End Property

            ''' <summary>
            ''' Raw row of COMBOBOXDEF_VALUEST00Table.
            ''' </summary>
            Public Class COMBOBOXDEF_VALUEST00Row
                Inherits BaseTypes.PI.STPJ.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row

                Public Sub New(ByVal table As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table)
                    MyBase.New(table)
                End Sub
            End Class

        End Class

        ''' <summary>
        ''' Wrapper created by COMBOBOXDEF_VALUEST00View.NewRow around one raw row.
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST00RowView
            Inherits BaseTypes.PI.STPJ.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView
            Public Sub New(ByVal container As COMBOBOXDEF_VALUEST00View, ByVal innerRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class



    End Class

End Namespace
