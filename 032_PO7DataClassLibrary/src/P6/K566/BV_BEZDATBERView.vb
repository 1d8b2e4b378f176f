' Supplies the GUI variants of the BV_BEZDATBER view, its table, table row and row view, each
' layered over the BaseTypes class of the same name. The table builds its child tables. Its
' CreateView picks the view constructor from the runtime type of the parent row, so a view can
' hang off a K566 row or a BV_BEZDATBER row, either raw or wrapped as a row view. The view wraps
' each inner row in BV_BEZDATBERRowView through NewRow, and RowType reports that same type so the
' two stay in step.
Imports ObroFen.Data
Imports PO7DataClassLibrary.P6.K566.K566View
Imports ObroFen.Data.Specialized

Namespace P6.K566
    Public Class BV_BEZDATBERView
        Inherits BaseTypes.P6.K566.BV_BEZDATBERView

        ''' <summary>
        ''' Root view directly over a table, with no parent row; CreateView uses this overload when
        ''' it is handed Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As BV_BEZDATBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The four parent-row overloads build the view under a K566 row or under another
        ''' BV_BEZDATBER row, each given either as a row view or as a raw table row; CreateView
        ''' chooses among them by type.
        ''' </summary>
        Public Sub New(ByVal parentRow As K566RowView, ByVal relation As ModelRelation)
            MyBase.new(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K566View.K566Table.K566Row, ByVal relation As ModelRelation)
            MyBase.new(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_BEZDATBERRowView, ByVal relation As ModelRelation)
            MyBase.new(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_BEZDATBERTable.BV_BEZDATBERRow, ByVal relation As ModelRelation)
            MyBase.new(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ' Overriden to make sure that our GUI row view is returned instead of the original row view
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' CType requires the inner row to be a BV_BEZDATBERRow; any other row type raises
            ' InvalidCastException here.
            Return New BV_BEZDATBERRowView(Me, CType(innerRow, BV_BEZDATBERTable.BV_BEZDATBERRow))
        End Function

        ' Overriden to make sure that our GUI row view type is returned instead of the original row view type
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_BEZDATBERRowView)
            End Get
        End Property

        Public Class BV_BEZDATBERTable
            Inherits BaseTypes.P6.K566.BV_BEZDATBERView.BV_BEZDATBERTable

            ''' <summary>
            ''' Parameterless and protected so that Clone can create an empty instance of this
            ''' subclass before handing it to InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As K566Table)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BV_BEZDATBERTable())
            End Function

            ''' <summary>
            ''' Six child tables are constructed, each given this table as its parent; the local t
            ''' only holds each new instance in turn. All six are BaseTypes classes rather than
            ''' subclasses declared in this file.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim t As ObroFen.Data.ModelTable

                t = New BaseTypes.P6.K566.BV_BEZDATBERView.BEZDATBERTable(Me)
                t = New BaseTypes.P6.K566.BV_BEZDATBERView.WOFLIDBERTable(Me)
                t = New BaseTypes.P6.K566.BV_BEZDATBERView.T20IDBERTable(Me)
                t = New BaseTypes.P6.K566.BV_BEZDATBERView.RATIOBERTable(Me)
                t = New BaseTypes.P6.K566.BV_BEZDATBERView.POSBERTable(Me)
                t = New BaseTypes.P6.K566.BV_BEZDATBERView.PATTERNBERTable(Me)

            End Sub

            ' Overriden to make sure that our GUI row view is returned instead of the original row view
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim result As ObroFen.Data.ModelView
                ' A missing parent row yields a root view over this table. Otherwise the first
                ' TypeOf test that matches picks the constructor, so a parent row of any type not
                ' listed falls through to the base CreateView.
                If parentRow Is Nothing Then
                    result = New BV_BEZDATBERView(Me)
                ElseIf TypeOf parentRow Is K566RowView Then
                    result = New BV_BEZDATBERView(CType(parentRow, K566RowView), parentRelation)
                ElseIf TypeOf parentRow Is K566View.K566Table.K566Row Then
                    result = New BV_BEZDATBERView(CType(parentRow, K566View.K566Table.K566Row), parentRelation)
                ElseIf TypeOf parentRow Is BV_BEZDATBERRowView Then
                    result = New BV_BEZDATBERView(CType(parentRow, BV_BEZDATBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_BEZDATBERTable.BV_BEZDATBERRow Then
                    result = New BV_BEZDATBERView(CType(parentRow, BV_BEZDATBERTable.BV_BEZDATBERRow), parentRelation)
                Else
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Builds the subclass row declared below, so the row agrees with RowType, and
                ' passes it through InitRow.
                Return InitRow(New BV_BEZDATBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BV_BEZDATBERRow)
                End Get
            End Property

            Public Class BV_BEZDATBERRow
                Inherits BaseTypes.P6.K566.BV_BEZDATBERView.BV_BEZDATBERTable.BV_BEZDATBERRow

                Public Sub New(ByVal table As BV_BEZDATBERTable)
                    MyBase.new(table)
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Row view that the view's NewRow produces, pairing the owning view with one
        ''' BV_BEZDATBERRow.
        ''' </summary>
        Public Class BV_BEZDATBERRowView
            Inherits BaseTypes.P6.K566.BV_BEZDATBERView.BV_BEZDATBERRowView

            Public Sub New(ByVal container As BV_BEZDATBERView, ByVal innerRow As BV_BEZDATBERTable.BV_BEZDATBERRow)
                MyBase.New(container, innerRow)
            End Sub


        End Class

    End Class

End Namespace
