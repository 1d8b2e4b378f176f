' Supplies derived view, table, row and row-view classes over their base types so that this family
' always produces its own types. Rows come from the table's NewRow. CreateView maps the parent
' row's runtime type to one of the view's constructors, and the view's NewRow wraps inner rows in
' GRUPPEIDBERRowView. The constructors only upcast their parameters and forward them, and no child
' tables are created in this file.
Imports ObroFen.Data

Namespace PW.ADRS

    Public Class GRUPPEIDBERView
        Inherits BaseTypes.PW.ADRS.GRUPPEIDBERView

        ''' <summary>
        ''' Creates a view on the table without a parent; CreateView chooses it for a Nothing parent
        ''' row.
        ''' </summary>
        Public Sub New(ByVal mt As GRUPPEIDBERView.GRUPPEIDBERTable)
            MyBase.New(CType(mt, BaseTypes.PW.ADRS.GRUPPEIDBERView.GRUPPEIDBERTable))
        End Sub

        ''' <summary>
        ''' The four parent overloads share one pattern: upcast the parent to its base type and
        ''' forward the relation untouched.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PW.ADRS.P5ADRSView.P5ADRSRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PW.ADRS.P5ADRSView.P5ADRSTable.P5ADRSRow), relation)
        End Sub

        Public Sub New(ByVal parentRow As GRUPPEIDBERView.GRUPPEIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PW.ADRS.GRUPPEIDBERView.GRUPPEIDBERRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PW.ADRS.GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow), relation)
        End Sub

        ''' <summary>
        ''' A constant True that depends on nothing in the view.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Only a GRUPPEIDBERRow survives the narrowing cast; any other ModelRowBase causes
        ''' InvalidCastException before a row view is built.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New GRUPPEIDBERView.GRUPPEIDBERRowView(Me, CType(innerRow, GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                ' Reports the type NewRow creates; change both together.
                Return GetType(GRUPPEIDBERView.GRUPPEIDBERRowView)
            End Get
        End Property

        Public Class GRUPPEIDBERTable
            Inherits BaseTypes.PW.ADRS.GRUPPEIDBERView.GRUPPEIDBERTable

            ''' <summary>
            ''' Protected parameterless constructor, which Clone relies on to create the copy.
            ''' </summary>
            Protected Sub New()
                MyBase.New
            End Sub

            Public Sub New(ByVal parentTable As P5ADRSView.P5ADRSTable)
                MyBase.New(CType(parentTable, BaseTypes.PW.ADRS.P5ADRSView.P5ADRSTable))
            End Sub

            ''' <summary>
            ''' The clone is a new GRUPPEIDBERTable holding copies of Expressions and
            ''' ExtendedProperties; no rows are copied and no parent table is set by this method.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Dim Result As ModelTable = New GRUPPEIDBERView.GRUPPEIDBERTable()
                MyBase.Expressions.CopyTo(Result.Expressions)
                MyBase.ExtendedProperties.CopyTo(CType(Result, ModelRowContainer).ExtendedProperties)
                Return Result
            End Function

            ''' <summary>
            ''' Order matters because the first match returns. A GRUPPEIDBERRow, for example, passes
            ''' through the Nothing, P5ADRS row view, P5ADRS row and own row-view tests before
            ''' matching the last specific branch. Anything else is delegated to the base
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' The relation argument is ignored in this branch.
                If parentRow Is Nothing Then
                    Return New GRUPPEIDBERView(Me)
                ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSRowView Then
                    Return New GRUPPEIDBERView(CType(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
                    Return New GRUPPEIDBERView(CType(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is GRUPPEIDBERView.GRUPPEIDBERRowView Then
                    Return New GRUPPEIDBERView(CType(parentRow, GRUPPEIDBERView.GRUPPEIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow Then
                    Return New GRUPPEIDBERView(CType(parentRow, GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Constructs a row for this table, lets InitRow process it and returns that result.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    ' Must agree with the row type built in NewRow.
                    Return GetType(GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow)
                End Get
            End Property

            Public Class GRUPPEIDBERRow
                Inherits BaseTypes.PW.ADRS.GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow

                Public Sub New(ByVal table As GRUPPEIDBERView.GRUPPEIDBERTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        Public Class GRUPPEIDBERRowView
            Inherits BaseTypes.PW.ADRS.GRUPPEIDBERView.GRUPPEIDBERRowView

            ''' <summary>
            ''' The view's NewRow creates instances of this class, passing itself as the container.
            ''' </summary>
            Public Sub New(ByVal container As GRUPPEIDBERView, ByVal innerRow As GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
