' Defines a view, its backing table and their row classes for data that can sit below ADRS rows or
' below rows of its own type. The table builds seven child tables when asked, makes new rows
' through the inherited InitRow, and picks a view constructor from the runtime type of a parent
' row. The view wraps each table row in a row view through NewRow(innerRow). On each side, RowType
' names the row class that side's NewRow produces.
Namespace PO.ADRS
    Public Class _RELA_RELAView
        Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS._RELA_RELAView

#Region " Initializers "

        ''' <summary>
        ''' Builds a view over the whole table with no parent row; CreateView takes this path when
        ''' it is given no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As _RELA_RELATable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' This and the next three overloads take a parent row together with a relation: an ADRS
        ''' row view, an ADRS table row, or a row of this same type in either form, each passed
        ''' straight to the base; CreateView chooses among them by runtime type.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As _RELA_RELAView._RELA_RELARowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As _RELA_RELAView._RELA_RELATable._RELA_RELARow, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' Always reports True for this view.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

#Region " Methods "

        ''' <summary>
        ''' Wraps a table row in a row view owned by this view. DirectCast raises
        ''' InvalidCastException when innerRow is any other row type, and lets Nothing through
        ''' unchanged to the row view constructor.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelRowBase
            Return New _RELA_RELARowView(Me, DirectCast(innerRow, _RELA_RELATable._RELA_RELARow))
        End Function

        ''' <summary>
        ''' Names the row view class that NewRow(innerRow) builds, while the table's own RowType
        ''' names the inner row class.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(_RELA_RELARowView)
            End Get
        End Property

#End Region

#Region " Classes "

#Region " _RELA_RELATable "

        ''' <summary>
        ''' Can be built with an ADRS table as its parent; Clone builds it through the protected
        ''' parameterless constructor instead.
        ''' </summary>
        Public Class _RELA_RELATable
            Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS._RELA_RELAView._RELA_RELATable

#Region " Initializers "

            Protected Sub New()
                ' Prevent direct instantiation
            End Sub

            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub

#End Region

#Region " Methods "

            ''' <summary>
            ''' Creates an empty instance through the protected constructor and hands it to the
            ''' inherited InitClone, returning whatever InitClone gives back.
            ''' </summary>
            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                Return InitClone(New _RELA_RELATable())
            End Function

            ''' <summary>
            ''' Creates seven child tables in the order listed, each given this table as its parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim mt As _RELA_USERDATZUIDBERTable = New _RELA_USERDATZUIDBERTable(Me)
                Dim mt1 As _RELA_USERDATAENIDBERTable = New _RELA_USERDATAENIDBERTable(Me)
                Dim mt2 As _RELA_LEFTCONTEXTTable = New _RELA_LEFTCONTEXTTable(Me)
                Dim mt3 As _RELA_LEFTPKEYTable = New _RELA_LEFTPKEYTable(Me)
                Dim mt4 As _RELA_RIGHTCONTEXTTable = New _RELA_RIGHTCONTEXTTable(Me)
                Dim mt5 As _RELA_RIGHTPKEYTable = New _RELA_RIGHTPKEYTable(Me)
                Dim mt6 As _RELA_RELATIONTable = New _RELA_RELATIONTable(Me)

            End Sub

            ''' <summary>
            ''' The first matching test wins. Nothing gives a view over this whole table, and
            ''' parentRelation is then not used. Each of the four row types reaches its matching
            ''' constructor together with parentRelation, and any other type falls through to the
            ''' base CreateView. For example, an ADRSView.ADRSRowView r with relation x yields New
            ''' _RELA_RELAView(r, x).
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Global.ObroFen.Data.ModelRelation, ByVal parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView
                If (parentRow Is Nothing) Then
                    Return New _RELA_RELAView(Me)
                ElseIf (TypeOf parentRow Is ADRSView.ADRSRowView) Then
                    Return New _RELA_RELAView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf (TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow) Then
                    Return New _RELA_RELAView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf (TypeOf parentRow Is _RELA_RELAView._RELA_RELARowView) Then
                    Return New _RELA_RELAView(DirectCast(parentRow, _RELA_RELAView._RELA_RELARowView), parentRelation)
                ElseIf (TypeOf parentRow Is _RELA_RELAView._RELA_RELATable._RELA_RELARow) Then
                    Return New _RELA_RELAView(DirectCast(parentRow, _RELA_RELAView._RELA_RELATable._RELA_RELARow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Builds a row bound to this table and passes it through the inherited InitRow before
            ''' returning it.
            ''' </summary>
            Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
                Return InitRow(New _RELA_RELARow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(_RELA_RELARow)
                End Get
            End Property

#End Region

#Region " Classes "

#Region " _RELA_RELARow "

            ''' <summary>
            ''' Table row class; its only constructor binds the row to a _RELA_RELATable.
            ''' </summary>
            Public Class _RELA_RELARow
                Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS._RELA_RELAView._RELA_RELATable._RELA_RELARow

#Region " Initializers "

                Public Sub New(ByVal table As _RELA_RELATable)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

#End Region

        End Class

#End Region

#Region " _RELA_RELARowView "

        ''' <summary>
        ''' Row view pairing a _RELA_RELAView container with one table row; the view's
        ''' NewRow(innerRow) is what creates these.
        ''' </summary>
        Public Class _RELA_RELARowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS._RELA_RELAView._RELA_RELARowView

#Region " Initializers "

            Public Sub New(ByVal container As _RELA_RELAView, ByVal innerRow As _RELA_RELAView._RELA_RELATable._RELA_RELARow)
                MyBase.New(container, innerRow)
            End Sub

#End Region

        End Class

#End Region

#End Region

    End Class
End Namespace
