' Subclasses the PO7DataClassLibrary.BaseTypes view, table, row and row-view classes for
' BV_POSTARTIDBER. The table adds two child tables through CreateChildTables. It also lets
' CreateView pick a view constructor by the parent row's runtime type and falls back to the base
' for unknown types. Rows pass from the table to callers through the view's NewRow, which wraps
' them, so both RowType properties must match the classes actually built.
Namespace P6.ADRS
    Public Class BV_POSTARTIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_POSTARTIDBERView

        ''' <summary>
        ''' Unscoped view over the whole table. CreateView takes this path when no parent row is
        ''' supplied.
        ''' </summary>
        Public Sub New(ByVal mt As BV_POSTARTIDBERView.BV_POSTARTIDBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' This and the next three overloads let a view hang under an ADRS parent or under a row of
        ''' its own type. CreateView casts the parent to the matching static type before calling one
        ''' of them.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BV_POSTARTIDBERView.BV_POSTARTIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        ''' <summary>
        ''' Always True; no state is consulted.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' innerRow must be a BV_POSTARTIDBERRow or derive from it, or DirectCast throws
        ''' InvalidCastException. A Nothing argument is forwarded as Nothing.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BV_POSTARTIDBERView.BV_POSTARTIDBERRowView(Me, DirectCast(innerRow, BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow))
        End Function

        ''' <summary>
        ''' Must stay the type NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_POSTARTIDBERView.BV_POSTARTIDBERRowView)
            End Get
        End Property

#Region "Table BV_POSTARTIDBERTable"

        Public Class BV_POSTARTIDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_POSTARTIDBERView.BV_POSTARTIDBERTable

            ''' <summary>
            ''' Parameterless constructor that Clone relies on; it passes no parent table to the
            ''' base.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' Ties the new table to a parent ADRS table through the base constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Because the new instance is of this derived type, InitClone works on a
            ''' BV_POSTARTIDBERTable and not on the base table class.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BV_POSTARTIDBERView.BV_POSTARTIDBERTable)
            End Function

            ''' <summary>
            ''' Constructs the POSTARTIDBER child table, then the ANSVORBER child table, each given
            ''' this table. The locals are dropped at once, so the constructors alone decide how
            ''' they attach.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim postartIdBerTable As New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_POSTARTIDBERView.POSTARTIDBERTable(Me)
                Dim ansvorBerTable As New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_POSTARTIDBERView.ANSVORBERTable(Me)
            End Sub


            ''' <summary>
            ''' The tests run in a fixed order: Nothing, ADRS row view, ADRS row, own row view, own
            ''' row. The first match wins.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New BV_POSTARTIDBERView(Me)
                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                    Return New BV_POSTARTIDBERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                    Return New BV_POSTARTIDBERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is BV_POSTARTIDBERView.BV_POSTARTIDBERRowView Then
                    Return New BV_POSTARTIDBERView(DirectCast(parentRow, BV_POSTARTIDBERView.BV_POSTARTIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow Then
                    Return New BV_POSTARTIDBERView(DirectCast(parentRow, BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow), parentRelation)
                Else
                    ' Reached for any parent outside the four known types, for example a row from
                    ' another table. The base decides what happens then.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' The row is built against this table, then run through InitRow, whose return value is
            ''' the result.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return MyBase.InitRow(New BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow)
                End Get
            End Property


#Region "Nested types"


#End Region

            ''' <summary>
            ''' Row class of this table; its constructor only records the owning table through the
            ''' base.
            ''' </summary>
            Public Class BV_POSTARTIDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow

                Public Sub New(ByVal table As BV_POSTARTIDBERView.BV_POSTARTIDBERTable)
                    MyBase.New(table)
                End Sub


#Region "Nested types"


#End Region

            End Class

        End Class

#End Region

#Region "Row BV_POSTARTIDBERRowView"

        ''' <summary>
        ''' Wraps one BV_POSTARTIDBERRow for its containing view. The view's NewRow is where these
        ''' are made.
        ''' </summary>
        Public Class BV_POSTARTIDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_POSTARTIDBERView.BV_POSTARTIDBERRowView

            Public Sub New(ByVal container As BV_POSTARTIDBERView, ByVal innerRow As BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region

    End Class

End Namespace
