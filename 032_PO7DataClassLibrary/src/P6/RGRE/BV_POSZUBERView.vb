' Provides the table, view and row-view classes for BV_POSZUBER, which RGRETable.CreateChildTables
' creates under each RGRETable. BV_POSZUBERTable in turn builds five child tables with itself as
' parent, and it makes its rows through InitRow. BV_POSZUBERView wraps inner rows as
' BV_POSZUBERRowView. CreateView turns the runtime type of a parent row into the matching view
' constructor, which lets a view be opened below an RGRE row or below a BV_POSZUBER row.
Imports System.ComponentModel

Imports ObroFen.Data

Namespace P6.RGRE

    Public Class BV_POSZUBERView
        Inherits BaseTypes.P6.RGRE.BV_POSZUBERView



        Public Sub New(ByVal mt As BV_POSZUBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' These parent-row overloads forward unchanged to the base, one per parent type tested in
        ''' BV_POSZUBERTable.CreateView.
        ''' </summary>
        Public Sub New(ByVal parentRow As RGREView.RGRERowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As RGREView.RGRETable.RGRERow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_POSZUBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_POSZUBERTable.BV_POSZUBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property


        ''' <summary>
        ''' CType to BV_POSZUBERRow throws InvalidCastException for rows from any other table.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BV_POSZUBERRowView(Me, CType(innerRow, BV_POSZUBERTable.BV_POSZUBERRow))
        End Function

        ''' <summary>
        ''' Names the row-view class NewRow produces; the table's RowType names BV_POSZUBERRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_POSZUBERRowView)
            End Get
        End Property


        Public Class BV_POSZUBERTable
            Inherits BaseTypes.P6.RGRE.BV_POSZUBERView.BV_POSZUBERTable

            ''' <summary>
            ''' Reserved for Clone, which passes this parentless instance to InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' Called with Me from RGRETable.CreateChildTables.
            ''' </summary>
            Public Sub New(ByVal parentTable As RGREView.RGRETable)
                MyBase.New(parentTable)
            End Sub


            Public Overrides Function Clone() As ModelTable

                Return Me.InitClone(New BV_POSZUBERTable())

            End Function

            ''' <summary>
            ''' Constructs the five child tables, each with this table as its parent argument. A new
            ''' child table needs the same pattern.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim l As New SEKTXTAUFBBERTable(Me)
                Dim poszusberTable As New POSZUSBERTable(Me)
                Dim samgebonrberTable As New SAMGEBONRBERTable(Me)
                Dim amthoncdberTable As New AMTHONCDBERTable(Me)
                Dim postxtberTable As New POSTXTBERTable(Me)
            End Sub


            ''' <summary>
            ''' A null parent returns a view over this table. Otherwise the parent's runtime type
            ''' picks the constructor; a BV_POSZUBERRowView parent, for instance, gives New
            ''' BV_POSZUBERView(rowView, parentRelation). Unrecognised parent types go to
            ''' MyBase.CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If (parentRow Is Nothing) Then
                    Return New BV_POSZUBERView(Me)
                ElseIf (TypeOf parentRow Is RGREView.RGRERowView) Then
                    Return New BV_POSZUBERView(CType(parentRow, RGREView.RGRERowView), parentRelation)
                ElseIf (TypeOf parentRow Is RGREView.RGRETable.RGRERow) Then
                    Return New BV_POSZUBERView(CType(parentRow, RGREView.RGRETable.RGRERow), parentRelation)
                ElseIf (TypeOf parentRow Is BV_POSZUBERView.BV_POSZUBERRowView) Then
                    Return New BV_POSZUBERView(CType(parentRow, BV_POSZUBERView.BV_POSZUBERRowView), parentRelation)
                ElseIf (TypeOf parentRow Is BV_POSZUBERView.BV_POSZUBERTable.BV_POSZUBERRow) Then
                    Return New BV_POSZUBERView(CType(parentRow, BV_POSZUBERView.BV_POSZUBERTable.BV_POSZUBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function


            ''' <summary>
            ''' The row receives this table as owner and is returned only after InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New BV_POSZUBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BV_POSZUBERRow)
                End Get
            End Property


            Public Class BV_POSZUBERRow
                Inherits BaseTypes.P6.RGRE.BV_POSZUBERView.BV_POSZUBERTable.BV_POSZUBERRow

                Public Sub New(ByVal table As BV_POSZUBERTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        Public Class BV_POSZUBERRowView
            Inherits BaseTypes.P6.RGRE.BV_POSZUBERView.BV_POSZUBERRowView

            Public Sub New(ByVal container As BV_POSZUBERView, ByVal innerRow As BV_POSZUBERTable.BV_POSZUBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class


End Namespace
