' Provides the table, view and row-view classes for BV_ANWEISUNGENBER, a table that
' RGRETable.CreateChildTables creates under each RGRETable. BV_ANWEISUNGENBERTable builds its own
' child tables, BEFEHLSCODEBERTable and SLWORTPARBERTable, with itself as their parent. It creates
' rows through InitRow. BV_ANWEISUNGENBERView wraps those rows in BV_ANWEISUNGENBERRowView
' objects. CreateView maps the runtime type of a parent row onto the matching view constructor, so
' views can hang under RGRE rows or under BV_ANWEISUNGENBER rows themselves.
Imports System.ComponentModel

Imports ObroFen.Data

Namespace P6.RGRE

    Public Class BV_ANWEISUNGENBERView
        Inherits BaseTypes.P6.RGRE.BV_ANWEISUNGENBERView



        Public Sub New(ByVal mt As BV_ANWEISUNGENBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Parent-row constructors only forward to the base; which one runs is decided by the
        ''' runtime type test in BV_ANWEISUNGENBERTable.CreateView.
        ''' </summary>
        Public Sub New(ByVal parentRow As RGREView.RGRERowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As RGREView.RGRETable.RGRERow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_ANWEISUNGENBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_ANWEISUNGENBERTable.BV_ANWEISUNGENBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property


        ''' <summary>
        ''' The inner row must be a BV_ANWEISUNGENBERRow; any other type makes CType throw
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BV_ANWEISUNGENBERRowView(Me, CType(innerRow, BV_ANWEISUNGENBERTable.BV_ANWEISUNGENBERRow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_ANWEISUNGENBERRowView)
            End Get
        End Property


        Public Class BV_ANWEISUNGENBERTable
            Inherits BaseTypes.P6.RGRE.BV_ANWEISUNGENBERView.BV_ANWEISUNGENBERTable

            ''' <summary>
            ''' Used by Clone to get an instance with no parent table; the result of InitClone on it
            ''' is what Clone returns.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' This constructor takes the RGRETable that passes Me here from its own
            ''' CreateChildTables.
            ''' </summary>
            Public Sub New(ByVal parentTable As RGREView.RGRETable)
                MyBase.New(parentTable)
            End Sub


            Public Overrides Function Clone() As ModelTable

                Return Me.InitClone(New BV_ANWEISUNGENBERTable())

            End Function

            ''' <summary>
            ''' Each child table is constructed with this table as its parent argument, the same way
            ''' RGRETable constructs this table. To add a child table here, construct it with Me as
            ''' well.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim l As New BEFEHLSCODEBERTable(Me)
                Dim slwortparberTable As New SLWORTPARBERTable(Me)

            End Sub


            ''' <summary>
            ''' Nothing yields a view over this table alone. An RGRERowView or RGRERow parent, or a
            ''' BV_ANWEISUNGENBER row view or row, picks the overload of the same type, paired with
            ''' parentRelation. Any other parent goes to the base class.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If (parentRow Is Nothing) Then
                    Return New BV_ANWEISUNGENBERView(Me)
                ElseIf (TypeOf parentRow Is RGREView.RGRERowView) Then
                    Return New BV_ANWEISUNGENBERView(CType(parentRow, RGREView.RGRERowView), parentRelation)
                ElseIf (TypeOf parentRow Is RGREView.RGRETable.RGRERow) Then
                    Return New BV_ANWEISUNGENBERView(CType(parentRow, RGREView.RGRETable.RGRERow), parentRelation)
                ElseIf (TypeOf parentRow Is BV_ANWEISUNGENBERView.BV_ANWEISUNGENBERRowView) Then
                    Return New BV_ANWEISUNGENBERView(CType(parentRow, BV_ANWEISUNGENBERView.BV_ANWEISUNGENBERRowView), parentRelation)
                ElseIf (TypeOf parentRow Is BV_ANWEISUNGENBERView.BV_ANWEISUNGENBERTable.BV_ANWEISUNGENBERRow) Then
                    Return New BV_ANWEISUNGENBERView(CType(parentRow, BV_ANWEISUNGENBERView.BV_ANWEISUNGENBERTable.BV_ANWEISUNGENBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function


            ''' <summary>
            ''' The new row is owned by this table and passes through InitRow before being returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New BV_ANWEISUNGENBERRow(Me))
            End Function

            ''' <summary>
            ''' Kept in step with NewRow, which builds BV_ANWEISUNGENBERRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BV_ANWEISUNGENBERRow)
                End Get
            End Property


            Public Class BV_ANWEISUNGENBERRow
                Inherits BaseTypes.P6.RGRE.BV_ANWEISUNGENBERView.BV_ANWEISUNGENBERTable.BV_ANWEISUNGENBERRow

                Public Sub New(ByVal table As BV_ANWEISUNGENBERTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        Public Class BV_ANWEISUNGENBERRowView
            Inherits BaseTypes.P6.RGRE.BV_ANWEISUNGENBERView.BV_ANWEISUNGENBERRowView

            Public Sub New(ByVal container As BV_ANWEISUNGENBERView, ByVal innerRow As BV_ANWEISUNGENBERTable.BV_ANWEISUNGENBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class


End Namespace
