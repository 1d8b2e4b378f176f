' Specializes a family of base-typed view, table, row and row-view classes so that each object is
' created as its derived type. The table builds rows through NewRow. Through CreateView it picks
' the view constructor that matches the runtime type of the parent row, which may be a P5ADRS row,
' a P5ADRS row view, or one of this family's own rows or row views. The view wraps each inner row
' in a row view through its own NewRow override. Every constructor here only upcasts its arguments
' and passes them on to the base constructor.
Imports ObroFen.Data

Namespace PW.ADRS

    Public Class BV_VARFLDIDBERView
        Inherits BaseTypes.PW.ADRS.BV_VARFLDIDBERView

        ''' <summary>
        ''' Builds a view on a table with no parent row; CreateView takes this path when parentRow
        ''' is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As BV_VARFLDIDBERView.BV_VARFLDIDBERTable)
            MyBase.New(CType(mt, BaseTypes.PW.ADRS.BV_VARFLDIDBERView.BV_VARFLDIDBERTable))
        End Sub

        ''' <summary>
        ''' This and the next three constructors each upcast the typed parent to its base type and
        ''' pass the relation through unchanged; an upcast of these derived types cannot fail.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PW.ADRS.P5ADRSView.P5ADRSRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PW.ADRS.P5ADRSView.P5ADRSTable.P5ADRSRow), relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_VARFLDIDBERView.BV_VARFLDIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PW.ADRS.BV_VARFLDIDBERView.BV_VARFLDIDBERRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PW.ADRS.BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow), relation)
        End Sub

        ''' <summary>
        ''' Returns True unconditionally, whatever the table or its rows contain.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Narrows the inner row to this family's row type before wrapping it; any other
        ''' ModelRowBase instance raises InvalidCastException here.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BV_VARFLDIDBERView.BV_VARFLDIDBERRowView(Me, CType(innerRow, BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow))
        End Function

        ''' <summary>
        ''' Must name the type NewRow produces, so a change to either must be made in both places.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_VARFLDIDBERView.BV_VARFLDIDBERRowView)
            End Get
        End Property

        Public Class BV_VARFLDIDBERTable
            Inherits BaseTypes.PW.ADRS.BV_VARFLDIDBERView.BV_VARFLDIDBERTable

            ''' <summary>
            ''' Used by Clone to create an empty instance of the same derived table type.
            ''' </summary>
            Protected Sub New()
                MyBase.New
            End Sub

            Public Sub New(ByVal parentTable As P5ADRSView.P5ADRSTable)
                MyBase.New(CType(parentTable, BaseTypes.PW.ADRS.P5ADRSView.P5ADRSTable))
            End Sub

            ''' <summary>
            ''' The copy gets this table's Expressions and ExtendedProperties; this method adds no
            ''' rows and no parent table to it.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Dim Result As ModelTable = New BV_VARFLDIDBERView.BV_VARFLDIDBERTable()
                MyBase.Expressions.CopyTo(Result.Expressions)
                MyBase.ExtendedProperties.CopyTo(CType(Result, ModelRowContainer).ExtendedProperties)
                Return Result
            End Function

            Protected Overrides Sub CreateChildTables()
                ' The single child table receives Me as its parent in its constructor.
                Dim LVARFLDIDBERTable = New BaseTypes.PW.ADRS.BV_VARFLDIDBERView.VARFLDIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' The tests run in a fixed order and the first match wins. For example, a
            ''' BV_VARFLDIDBERRow fails the Nothing, P5ADRS row view and P5ADRS row tests and
            ''' reaches the fourth branch. Any row type not listed falls through to the base
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    ' With no parent row, parentRelation is ignored and the view is built directly
                    ' on this table.
                    Return New BV_VARFLDIDBERView(Me)
                ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSRowView Then
                    Return New BV_VARFLDIDBERView(CType(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
                    Return New BV_VARFLDIDBERView(CType(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is BV_VARFLDIDBERView.BV_VARFLDIDBERRowView Then
                    Return New BV_VARFLDIDBERView(CType(parentRow, BV_VARFLDIDBERView.BV_VARFLDIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow Then
                    Return New BV_VARFLDIDBERView(CType(parentRow, BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates a row bound to this table and returns whatever InitRow hands back for it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    ' Keep this in step with the row class that NewRow constructs.
                    Return GetType(BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow)
                End Get
            End Property

            Public Class BV_VARFLDIDBERRow
                Inherits BaseTypes.PW.ADRS.BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow

                ''' <summary>
                ''' The typed parameter means only a table of this derived type can own the row.
                ''' </summary>
                Public Sub New(ByVal table As BV_VARFLDIDBERView.BV_VARFLDIDBERTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        Public Class BV_VARFLDIDBERRowView
            Inherits BaseTypes.PW.ADRS.BV_VARFLDIDBERView.BV_VARFLDIDBERRowView

            ''' <summary>
            ''' The view's NewRow override is the caller in this file, passing itself as the
            ''' container.
            ''' </summary>
            Public Sub New(ByVal container As BV_VARFLDIDBERView, ByVal innerRow As BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
