' Two views, UIDBEABERView and VIELZWIDBERView, each bundle a table, a row and a row view type,
' and override the base types so the framework produces these nested derived classes. Control
' enters through the table. Its CreateView picks a view constructor from the runtime type of the
' parent row, and its NewRow builds a table row. The view's NewRow then wraps each table row in a
' row view. The RowType properties on view and table report the same classes the matching NewRow
' methods create, so rename or replace them together.
Imports ObroFen.Data.Attributes
Imports ObroFen.Data

Namespace PW.AKTEFHG

    ''' <summary>
    ''' <para>Diese Klasse B und U Daten zu Anmelder.</para>
    ''' <para>  Table: UID_BEA_BERView</para>
    ''' <para>Beschreibung: Anmelder </para>
    ''' <para>RowType=UIDBEABERRow</para>
    ''' </summary>
    Public Class UIDBEABERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.UIDBEABERView

        ''' <summary>
        ''' Default constructor
        ''' </summary>
        ''' <param name="mt">the table to use for this view.</param>
        Public Sub New(mt As UIDBEABERTable)
            ' Top-level view with no parent row; CreateView uses it when parentRow is Nothing.
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Specialized constructor listing all 'one' parents for childviews for  UID_BEA_BERView</summary> 
        ''' <param name="parentRow">The parent RowView that owns this childview</param>
        ''' <param name="relation">Relation to the parent View used to create this childview</param>
        Public Sub New(parentRow As P5AKTEView.P5AKTERowView, relation As ObroFen.Data.ModelRelation)
            ' Child view under a P5AKTE row view; the relation is passed to the base unchanged.
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the previous constructor, but for a bare P5AKTE table row rather than its row
        ''' view. CreateView reaches it when the parent is not wrapped.
        ''' </summary>
        Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Self-parented case: the parent is a row view of this same type, so a UIDBEABER row can
        ''' own a child view of its own kind through the given relation.
        ''' </summary>
        Public Sub New(parentRow As UIDBEABERRowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Self-parented case for an unwrapped UIDBEABER table row.
        ''' </summary>
        Public Sub New(parentRow As UIDBEABERTable.UIDBEABERRow, relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' Wraps a table row in a row view owned by this view. CType throws InvalidCastException
        ''' unless innerRow is a UIDBEABERTable.UIDBEABERRow, so only rows of this table may reach
        ''' it.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New UIDBEABERRowView(Me, CType(innerRow, UIDBEABERTable.UIDBEABERRow))
        End Function
        ''' <summary>
        ''' Reports the row view type, matching what NewRow(innerRow) creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(UIDBEABERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Shadows hides the base class's nested table of the same name, so UIDBEABERTable inside
        ''' this view resolves to this derived table and its overrides.
        ''' </summary>
        Public Shadows Class UIDBEABERTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.UIDBEABERView.UIDBEABERTable

            ''' <summary>
            ''' Parameterless constructor with no parent table; in the shown code only Clone uses
            ''' it.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' Normal constructor; the parent table is handed to the base unchanged.
            ''' </summary>
            Public Sub New(parentTable As P5AKTEView.P5AKTETable)
                MyBase.New(parentTable)
            End Sub



            ''' <summary>
            ''' Copies the table definition but no data. A fresh parentless table receives this
            ''' table's expressions and extended properties, and the base Clone is not called.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ModelTable = New UIDBEABERView.UIDBEABERTable()
                MyBase.Expressions.CopyTo(cln.Expressions)
                MyBase.ExtendedProperties.CopyTo(CType(cln, ModelRowContainer).ExtendedProperties)
                Return cln
            End Function

            ''' <summary>
            ''' Chooses the view constructor from the runtime type of parentRow. For example, a
            ''' P5AKTEView.P5AKTERowView parent fails the Nothing test, matches the first TypeOf and
            ''' yields a child view bound through parentRelation. Nothing yields a top-level view
            ''' and ignores parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                Dim view As ModelView
                If parentRow Is Nothing Then
                    view = New UIDBEABERView(Me)
                ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTERowView Then
                    view = New UIDBEABERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    view = New UIDBEABERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf (parentRow) Is UIDBEABERRowView Then
                    view = New UIDBEABERView(CType(parentRow, UIDBEABERRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is UIDBEABERTable.UIDBEABERRow Then
                    view = New UIDBEABERView(CType(parentRow, UIDBEABERTable.UIDBEABERRow), parentRelation)
                Else
                    ' Any other parent type goes to the base implementation, so this override adds
                    ' cases and removes none.
                    view = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return view
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The new row is created for this table and returned through the base InitRow
                ' rather than directly.
                Return MyBase.InitRow(New UIDBEABERRow(Me))
            End Function

            ''' <summary>
            ''' Must stay in step with NewRow, which creates UIDBEABERRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(UIDBEABERRow)
                End Get
            End Property

            ''' <summary>
            ''' Derived row type that adds only a constructor, so all column members come from the
            ''' base row.
            ''' </summary>
            Public Shadows Class UIDBEABERRow
                Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.UIDBEABERView.UIDBEABERTable.UIDBEABERRow

                Public Sub New(table As UIDBEABERView.UIDBEABERTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Derived row view. The view's NewRow casts the inner row to this table's UIDBEABERRow
        ''' before calling this constructor.
        ''' </summary>
        Public Shadows Class UIDBEABERRowView
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.UIDBEABERView.UIDBEABERRowView

            Public Sub New(container As UIDBEABERView, innerRow As UIDBEABERView.UIDBEABERTable.UIDBEABERRow)
                MyBase.New(container, innerRow)
            End Sub


        End Class
    End Class

    ''' <summary>
    ''' <para>Diese Klasse enthält mehrfache Zuordnungen zu Feldern.</para>
    ''' <para>  Table: VIELZW_ID_BERView</para>
    ''' <para>RowType=VIELZWIDBERRow</para>
    ''' </summary>
    Public Class VIELZWIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.VIELZWIDBERView

        ''' <summary>
        ''' Default constructor
        ''' </summary>
        ''' <param name="mt">the table to use for this view.</param>
        Public Sub New(mt As VIELZWIDBERTable)
            ' Top-level view over a VIELZWIDBER table; CreateView selects it when there is no
            ' parent row.
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Specialized constructor listing all 'one' parents for childviews for  VIELZW_ID_BERView</summary> 
        ''' <param name="parentRow">The parent RowView that owns this childview</param>
        ''' <param name="relation">Relation to the parent View used to create this childview</param>
        Public Sub New(parentRow As P5AKTEView.P5AKTERowView, relation As ObroFen.Data.ModelRelation)
            ' Child view whose parent is a P5AKTE row view, linked by the given relation.
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Variant for an unwrapped P5AKTE table row.
        ''' </summary>
        Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Lets a VIELZWIDBER row view own a child view of its own kind.
        ''' </summary>
        Public Sub New(parentRow As VIELZWIDBERRowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Self-parented variant taking the bare VIELZWIDBER table row.
        ''' </summary>
        Public Sub New(parentRow As VIELZWIDBERTable.VIELZWIDBERRow, relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' The cast throws InvalidCastException for any row not created by a VIELZWIDBERTable.
            Return New VIELZWIDBERRowView(Me, CType(innerRow, VIELZWIDBERTable.VIELZWIDBERRow))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(VIELZWIDBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Hides the base nested table so that references in this view bind to the derived table.
        ''' </summary>
        Public Shadows Class VIELZWIDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.VIELZWIDBERView.VIELZWIDBERTable

            ''' <summary>
            ''' Parentless constructor kept for Clone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As P5AKTEView.P5AKTETable)
                MyBase.New(parentTable)
            End Sub



            ''' <summary>
            ''' Only expressions and extended properties reach the copy; rows stay behind.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ModelTable = New VIELZWIDBERView.VIELZWIDBERTable()
                MyBase.Expressions.CopyTo(cln.Expressions)
                MyBase.ExtendedProperties.CopyTo(CType(cln, ModelRowContainer).ExtendedProperties)
                Return cln
            End Function

            ''' <summary>
            ''' Same dispatch order as in UIDBEABERTable. For example, a VIELZWIDBERRowView parent
            ''' fails the Nothing test and both P5AKTE tests, matches the third test, and builds a
            ''' view nested under that row.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                Dim view As ModelView
                If parentRow Is Nothing Then
                    view = New VIELZWIDBERView(Me)
                ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTERowView Then
                    view = New VIELZWIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    view = New VIELZWIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf (parentRow) Is VIELZWIDBERRowView Then
                    view = New VIELZWIDBERView(CType(parentRow, VIELZWIDBERRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is VIELZWIDBERTable.VIELZWIDBERRow Then
                    view = New VIELZWIDBERView(CType(parentRow, VIELZWIDBERTable.VIELZWIDBERRow), parentRelation)
                Else
                    ' Unknown parent types fall back to the base CreateView.
                    view = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return view
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Created rows are passed through InitRow before callers see them.
                Return MyBase.InitRow(New VIELZWIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Names the class NewRow instantiates.
                    Return GetType(VIELZWIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Row class for this table, with no members beyond its constructor.
            ''' </summary>
            Public Shadows Class VIELZWIDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow

                Public Sub New(table As VIELZWIDBERView.VIELZWIDBERTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Row view wrapping a VIELZWIDBERRow inside a VIELZWIDBERView.
        ''' </summary>
        Public Shadows Class VIELZWIDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.VIELZWIDBERView.VIELZWIDBERRowView

            Public Sub New(container As VIELZWIDBERView, innerRow As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                MyBase.New(container, innerRow)
            End Sub


        End Class
    End Class


End Namespace
