' Derives a view, table, row and row view from their base types so that objects of this family are
' always built as the derived classes. When the table sets up its children it constructs four
' child tables, each given the table itself as parent. The table's CreateView examines the runtime
' type of the parent row and calls the matching view constructor; the view's NewRow wraps each
' inner row in this family's row view. Constructors do nothing beyond upcasting their arguments
' for the base constructors.
Imports ObroFen.Data

Namespace PW.ADRS

    Public Class BV_VGARTGR05BERView
        Inherits BaseTypes.PW.ADRS.BV_VGARTGR05BERView

        ''' <summary>
        ''' Table-only view; CreateView uses it when it receives no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As BV_VGARTGR05BERView.BV_VGARTGR05BERTable)
            MyBase.New(CType(mt, BaseTypes.PW.ADRS.BV_VGARTGR05BERView.BV_VGARTGR05BERTable))
        End Sub

        ''' <summary>
        ''' The parent-row constructors differ only in the parent's type; each upcasts to the
        ''' matching base type and forwards the relation as given.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PW.ADRS.P5ADRSView.P5ADRSRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PW.ADRS.P5ADRSView.P5ADRSTable.P5ADRSRow), relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_VGARTGR05BERView.BV_VGARTGR05BERRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PW.ADRS.BV_VGARTGR05BERView.BV_VGARTGR05BERRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PW.ADRS.BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow), relation)
        End Sub

        ''' <summary>
        ''' Fixed at True; no state of the view affects it.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' CType narrows to this family's row and throws InvalidCastException for any other
        ''' ModelRowBase subtype, so only rows of this table type can be wrapped.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BV_VGARTGR05BERView.BV_VGARTGR05BERRowView(Me, CType(innerRow, BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow))
        End Function

        ''' <summary>
        ''' Matches the type created in NewRow above; the two must agree.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_VGARTGR05BERView.BV_VGARTGR05BERRowView)
            End Get
        End Property

        Public Class BV_VGARTGR05BERTable
            Inherits BaseTypes.PW.ADRS.BV_VGARTGR05BERView.BV_VGARTGR05BERTable

            ''' <summary>
            ''' Protected, so outside code cannot call it directly; Clone uses it to obtain a fresh
            ''' instance of the derived table.
            ''' </summary>
            Protected Sub New()
                MyBase.New
            End Sub

            Public Sub New(ByVal parentTable As P5ADRSView.P5ADRSTable)
                MyBase.New(CType(parentTable, BaseTypes.PW.ADRS.P5ADRSView.P5ADRSTable))
            End Sub

            ''' <summary>
            ''' Only Expressions and ExtendedProperties are copied onto the new table; this method
            ''' copies no rows and sets no parent.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Dim Result As ModelTable = New BV_VGARTGR05BERView.BV_VGARTGR05BERTable()
                MyBase.Expressions.CopyTo(Result.Expressions)
                MyBase.ExtendedProperties.CopyTo(CType(Result, ModelRowContainer).ExtendedProperties)
                Return Result
            End Function

            ''' <summary>
            ''' The four child tables are constructed in this order, each receiving Me as its
            ''' parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim LVGARTGR05BERTable = New BaseTypes.PW.ADRS.BV_VGARTGR05BERView.VGARTGR05BERTable(Me)
                Dim LABRCDBERTable = New BaseTypes.PW.ADRS.BV_VGARTGR05BERView.ABRCDBERTable(Me)
                Dim LPREISNLBERTable = New BaseTypes.PW.ADRS.BV_VGARTGR05BERView.PREISNLBERTable(Me)
                Dim LHINWBERTable = New BaseTypes.PW.ADRS.BV_VGARTGR05BERView.HINWBERTable(Me)
            End Sub

            ''' <summary>
            ''' Branches are tested top to bottom and the first match returns. For instance, a
            ''' P5ADRSRow skips the Nothing check and the row-view check and is caught by the third
            ''' branch, which builds the view from it and parentRelation. Any unrecognized type is
            ''' handed to MyBase.CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' parentRelation plays no part when there is no parent row.
                If parentRow Is Nothing Then
                    Return New BV_VGARTGR05BERView(Me)
                ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSRowView Then
                    Return New BV_VGARTGR05BERView(CType(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
                    Return New BV_VGARTGR05BERView(CType(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is BV_VGARTGR05BERView.BV_VGARTGR05BERRowView Then
                    Return New BV_VGARTGR05BERView(CType(parentRow, BV_VGARTGR05BERView.BV_VGARTGR05BERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow Then
                    Return New BV_VGARTGR05BERView(CType(parentRow, BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' The new row is bound to this table before InitRow receives it; the result of InitRow
            ''' is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    ' Must match the row class that NewRow creates.
                    Return GetType(BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow)
                End Get
            End Property

            Public Class BV_VGARTGR05BERRow
                Inherits BaseTypes.PW.ADRS.BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow

                ''' <summary>
                ''' Accepts only this derived table, which ties the row to it at compile time.
                ''' </summary>
                Public Sub New(ByVal table As BV_VGARTGR05BERView.BV_VGARTGR05BERTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        Public Class BV_VGARTGR05BERRowView
            Inherits BaseTypes.PW.ADRS.BV_VGARTGR05BERView.BV_VGARTGR05BERRowView

            ''' <summary>
            ''' Receives the owning view and the narrowed inner row from the view's NewRow.
            ''' </summary>
            Public Sub New(ByVal container As BV_VGARTGR05BERView, ByVal innerRow As BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
