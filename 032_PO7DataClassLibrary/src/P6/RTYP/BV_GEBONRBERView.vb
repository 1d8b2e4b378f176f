' Supplies the GUI-capable subclasses for a child table nested under the RTYP table: a view, its
' table, the table's row type, and the row view that wraps such a row. RTYPTable builds this table
' in its CreateChildTables. This table's CreateView then picks a view constructor by the runtime
' type of the parent row, and the view's NewRow wraps each table row in the matching row view.
' Every class here only forwards to its base type and overrides the members that decide which
' concrete type gets created.
Imports PO7DataClassLibrary.BaseTypes

Namespace P6.RTYP

    Public Class BV_GEBONRBERView
        Inherits BaseTypes.P6.RTYP.BV_GEBONRBERView

        ''' <summary>
        ''' Builds a view straight over a table with no parent row; CreateView below uses it when
        ''' parentRow is Nothing.
        ''' </summary>
        Public Sub New(mt As BV_GEBONRBERTable)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' The four parent-row constructors let this view hang under an RTYP row view, an RTYP row,
        ''' or a row view or row of this same table; CreateView calls exactly one of them for each
        ''' parent type it recognises.
        ''' </summary>
        Public Sub New(parentRow As RTYPView.RTYPRowView,
                       relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As RTYPView.RTYPTable.RTYPRow,
                       relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As BV_GEBONRBERRowView, relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As BV_GEBONRBERTable.BV_GEBONRBERRow, relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps a row of this view's table in a row view; CType throws InvalidCastException when
        ''' innerRow is some other row type, so the table must hand out BV_GEBONRBERRow instances,
        ''' as its NewRow below does.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As Data.ModelRowBase) As Data.ModelRowBase
            Return New BV_GEBONRBERRowView(Me, CType(innerRow, BV_GEBONRBERTable.BV_GEBONRBERRow))

        End Function
        ''' <summary>
        ''' Kept in step with NewRow above, which creates exactly this type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_GEBONRBERRowView)
            End Get
        End Property


        Public Class BV_GEBONRBERTable
            Inherits BaseTypes.P6.RTYP.BV_GEBONRBERView.BV_GEBONRBERTable

            ''' <summary>
            ''' Used by Clone to get a fresh instance, which is then passed to InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub
            Public Sub New(parentTable As RTYPView.RTYPTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As Data.ModelTable
                Dim mt As BV_GEBONRBERView.BV_GEBONRBERTable = New BV_GEBONRBERView.BV_GEBONRBERTable
                Return Me.InitClone(mt)
            End Function

            ''' <summary>
            ''' Builds two child tables, each given this table as its parent; both come straight
            ''' from the base types.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                Dim gEBONRBERTable As New PO7DataClassLibrary.BaseTypes.P6.RTYP.BV_GEBONRBERView.GEBONRBERTable(Me)

                Dim gRUIDBERTable As New PO7DataClassLibrary.BaseTypes.P6.RTYP.BV_GEBONRBERView.GRUIDBERTable(Me)

            End Sub
            ''' <summary>
            ''' The checks run in this order and the first match wins: Nothing gives a parentless
            ''' view over this table, then an RTYP row view, an RTYP row, this table's row view and
            ''' this table's row. Any other parent type falls through to the base implementation.
            ''' For example, a parent made by RTYPView.NewRow is an RTYPRowView and lands on the
            ''' second branch.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As Data.ModelRelation,
                                          parentRow As Data.ModelRowBase) As Data.ModelView
                If parentRow Is Nothing Then
                    Return New BV_GEBONRBERView(Me)
                End If
                If TypeOf (parentRow) Is RTYPView.RTYPRowView Then
                    Return New BV_GEBONRBERView(CType(parentRow, RTYPView.RTYPRowView), parentRelation)
                End If
                If TypeOf (parentRow) Is RTYPView.RTYPTable.RTYPRow Then
                    Return New BV_GEBONRBERView(CType(parentRow, RTYPView.RTYPTable.RTYPRow), parentRelation)
                End If
                If TypeOf (parentRow) Is BV_GEBONRBERView.BV_GEBONRBERRowView Then
                    Return New BV_GEBONRBERView(CType(parentRow, BV_GEBONRBERView.BV_GEBONRBERRowView), parentRelation)
                End If
                If TypeOf (parentRow) Is BV_GEBONRBERView.BV_GEBONRBERTable.BV_GEBONRBERRow Then
                    Return New BV_GEBONRBERView(CType(parentRow, BV_GEBONRBERView.BV_GEBONRBERTable.BV_GEBONRBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)

            End Function

            ''' <summary>
            ''' Creates the derived row type so that the view's NewRow cast succeeds, and passes it
            ''' through InitRow before returning it.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New BV_GEBONRBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BV_GEBONRBERRow)
                End Get
            End Property
            Public Class BV_GEBONRBERRow
                Inherits BaseTypes.P6.RTYP.BV_GEBONRBERView.BV_GEBONRBERTable.BV_GEBONRBERRow

                Public Sub New(table As BV_GEBONRBERView.BV_GEBONRBERTable)
                    MyBase.New(table)
                End Sub
            End Class

        End Class

        Public Class BV_GEBONRBERRowView
            Inherits BaseTypes.P6.RTYP.BV_GEBONRBERView.BV_GEBONRBERRowView
            Public Sub New(container As BV_GEBONRBERView, innerRow As BV_GEBONRBERTable.BV_GEBONRBERRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class

    End Class

End Namespace
