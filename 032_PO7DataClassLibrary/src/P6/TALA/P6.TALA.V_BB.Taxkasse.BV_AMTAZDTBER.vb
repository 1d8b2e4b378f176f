' Supplies the BV_AMTAZDTBER view, table, row and row-view classes that hang under a TALA row,
' each a subclass of its BaseTypes counterpart. TALATable builds this table as a child, and this
' table in turn builds two child tables of its own from BaseTypes. CreateView turns a parent row
' into a typed view according to the row's runtime class, and the view wraps inner rows in
' BV_AMTAZDTBERRowView objects. The view and the table return their nested row classes from
' RowType, which must match what their NewRow methods build.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized.Interfaces
Imports PO7DataClassLibrary.P6.TALA
Imports ObroFen.ComponentModel
Imports ObroFen.Data.QueryModel
Namespace P6.TALA

    Public Class BV_AMTAZDTBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.BV_AMTAZDTBERView

        Public Sub New(mt As BV_AMTAZDTBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The accepted parents are a TALA row, as a row view or a raw row, and a BV_AMTAZDTBER row
        ''' of either form; every overload hands the row and relation straight to the base.
        ''' </summary>
        Public Sub New(parentRow As TALAView.TALARowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As TALAView.TALATable.TALARow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As BV_AMTAZDTBERRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As BV_AMTAZDTBERTable.BV_AMTAZDTBERRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' CType fails with InvalidCastException unless the inner row is a BV_AMTAZDTBERRow;
        ''' Nothing is passed through as Nothing.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New BV_AMTAZDTBERRowView(Me, CType(innerRow, PO7DataClassLibrary.P6.TALA.BV_AMTAZDTBERView.BV_AMTAZDTBERTable.BV_AMTAZDTBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(PO7DataClassLibrary.P6.TALA.BV_AMTAZDTBERView.BV_AMTAZDTBERRowView)
            End Get
        End Property

        Public Class BV_AMTAZDTBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.BV_AMTAZDTBERView.BV_AMTAZDTBERTable

            ''' <summary>
            ''' Needed by Clone, which passes a fresh, parentless instance to InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(parentTable As TALAView.TALATable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New BV_AMTAZDTBERTable())
            End Function

            ''' <summary>
            ''' Both children are built with this table as parent and the local is overwritten right
            ''' away, so each table's link to this one must come from its own constructor.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim childTable As Object
                childTable = New PO7DataClassLibrary.BaseTypes.P6.TALA.BV_AMTAZDTBERView.AMTAZDTBERTable(Me)
                childTable = New PO7DataClassLibrary.BaseTypes.P6.TALA.BV_AMTAZDTBERView.AMTAZOPBERTable(Me)
            End Sub

            ''' <summary>
            ''' Checked in order with the first match taken: Nothing returns a view over the full
            ''' table, while a TALARowView, for example, hits the second branch, is cast and paired
            ''' with parentRelation in a new view. A row of any unlisted class is handed to the base
            ''' CreateView.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New BV_AMTAZDTBERView(Me)
                ElseIf TypeOf parentRow Is TALAView.TALARowView Then
                    Return New BV_AMTAZDTBERView(DirectCast(parentRow, TALAView.TALARowView), parentRelation)
                ElseIf TypeOf parentRow Is TALAView.TALATable.TALARow Then
                    Return New BV_AMTAZDTBERView(DirectCast(parentRow, TALAView.TALATable.TALARow), parentRelation)
                ElseIf TypeOf parentRow Is BV_AMTAZDTBERRowView Then
                    Return New BV_AMTAZDTBERView(DirectCast(parentRow, BV_AMTAZDTBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_AMTAZDTBERTable.BV_AMTAZDTBERRow Then
                    Return New BV_AMTAZDTBERView(DirectCast(parentRow, BV_AMTAZDTBERTable.BV_AMTAZDTBERRow), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' The typed row is created with this table as owner before InitRow gets it, keeping
            ''' rows in step with the class RowType returns.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New BV_AMTAZDTBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(PO7DataClassLibrary.P6.TALA.BV_AMTAZDTBERView.BV_AMTAZDTBERTable.BV_AMTAZDTBERRow)
                End Get
            End Property

            Public Class BV_AMTAZDTBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.BV_AMTAZDTBERView.BV_AMTAZDTBERTable.BV_AMTAZDTBERRow
                Public Sub New(table As PO7DataClassLibrary.P6.TALA.BV_AMTAZDTBERView.BV_AMTAZDTBERTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class BV_AMTAZDTBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.BV_AMTAZDTBERView.BV_AMTAZDTBERRowView

            Public Sub New(container As PO7DataClassLibrary.P6.TALA.BV_AMTAZDTBERView, innerRow As PO7DataClassLibrary.P6.TALA.BV_AMTAZDTBERView.BV_AMTAZDTBERTable.BV_AMTAZDTBERRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class
End Namespace
