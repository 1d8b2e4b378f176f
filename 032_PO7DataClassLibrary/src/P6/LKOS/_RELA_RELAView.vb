' Specializes the generated _RELA_RELA view, table, row and row-view base types under the LKOS
' table so that new rows and views are of this file's subclasses. The table also builds seven
' child tables in CreateChildTables, each created with the _RELA_RELA table as parent. CreateView
' chooses a view constructor from the runtime type of the parent row and falls back to the base
' for unknown types. The row classes add no members.
Imports System.ComponentModel

Imports PO7DataAccessLayer.DAL
Imports PO7DataAccessLayer.Protokoll
Imports PO7DataAccessLayer.DAO
Imports PO7DataAccessLayer.BaseTypes

Imports ObroFen.Data
Imports ObroFen.Data.SQL
Imports ObroFen.Data.Specialized
Imports ObroFen.DataAccessLayer
Imports ObroFen.DataAccessLayer.DAO.Relations
Imports ObroFen.Definitions
Imports ObroFen.Logging

Namespace P6.LKOS


Public Class _RELA_RELAView
    Inherits PO7DataClassLibrary.BaseTypes.P6.LKOS._RELA_RELAView

#Region "Konstruktoren"

    ''' <summary>
    ''' View spanning all rows of the given table, with no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As _RELA_RELATable)
        MyBase.new(mt)
    End Sub

    ''' <summary>
    ''' Accepts an LKOS row view or row, or a _RELA_RELA row view or row, together with the
    ''' relation; both are handed to the base.
    ''' </summary>
    Public Sub New(ByVal parentRow As LKOSView.LKOSRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As LKOSView.LKOSTable.LKOSRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As _RELA_RELARowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As _RELA_RELATable._RELA_RELARow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)

    End Sub

#End Region

#Region "Properties"

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

#End Region

#Region "Overrides"

    ''' <summary>
    ''' Each inner row becomes a _RELA_RELARowView. innerRow must actually be a _RELA_RELARow, or
    ''' the implicit conversion throws at run time.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New _RELA_RELARowView(Me, innerRow)
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(_RELA_RELARowView)
        End Get
    End Property

#End Region

#Region "Nested types"

    Public Class _RELA_RELATable
        Inherits PO7DataClassLibrary.BaseTypes.P6.LKOS._RELA_RELAView._RELA_RELATable

#Region "Konstruktoren"

        ''' <summary>
        ''' Parameterless constructor that Clone relies on to create the empty copy passed to
        ''' InitClone.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As LKOSView.LKOSTable)
            MyBase.new(parentTable)
        End Sub

#End Region

#Region "Overrides"

        Public Overrides Function Clone() As ObroFen.Data.ModelTable

            Return InitClone(New _RELA_RELATable())

        End Function

        ''' <summary>
        ''' Constructs seven child tables with this table as parent and discards the locals right
        ''' away. These lines therefore matter only through what the child constructors do with
        ''' their parent argument; removing one means that child table is not created.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()

            Dim __RELA_USERDATAENIDBERTable As _RELA_USERDATAENIDBERTable = New _RELA_USERDATAENIDBERTable(Me)

            Dim __RELA_USERDATZUIDBERTable As _RELA_USERDATZUIDBERTable = New _RELA_USERDATZUIDBERTable(Me)

            Dim __RELA_LEFTCONTEXTTable As _RELA_LEFTCONTEXTTable = New _RELA_LEFTCONTEXTTable(Me)

            Dim __RELA_LEFTPKEYTable As _RELA_LEFTPKEYTable = New _RELA_LEFTPKEYTable(Me)

            Dim __RELA_RELATIONTable As _RELA_RELATIONTable = New _RELA_RELATIONTable(Me)

            Dim __RELA_RIGHTCONTEXTTable As _RELA_RIGHTCONTEXTTable = New _RELA_RIGHTCONTEXTTable(Me)

            Dim __RELA_RIGHTPKEYTable As _RELA_RIGHTPKEYTable = New _RELA_RIGHTPKEYTable(Me)

        End Sub

        ''' <summary>
        ''' The TypeOf chain is checked from top to bottom and the first match picks the view
        ''' constructor. Nothing gives an unparented view, and unmatched types go to the base.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

            If (parentRow Is Nothing) Then
                Return New _RELA_RELAView(Me)
            ElseIf TypeOf (parentRow) Is LKOSView.LKOSRowView Then
                Return New _RELA_RELAView(CType(parentRow, LKOSView.LKOSRowView), parentRelation)
            ElseIf TypeOf (parentRow) Is LKOSView.LKOSTable.LKOSRow Then
                Return New _RELA_RELAView(CType(parentRow, LKOSView.LKOSTable.LKOSRow), parentRelation)
            ElseIf TypeOf (parentRow) Is _RELA_RELARowView Then
                Return New _RELA_RELAView(CType(parentRow, _RELA_RELARowView), parentRelation)
            ElseIf TypeOf (parentRow) Is _RELA_RELATable._RELA_RELARow Then
                Return New _RELA_RELAView(CType(parentRow, _RELA_RELATable._RELA_RELARow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If

        End Function

        ''' <summary>
        ''' Creates a _RELA_RELARow for this table and passes it through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

            Return MyBase.InitRow(New _RELA_RELATable._RELA_RELARow(Me))

        End Function

        ''' <summary>
        ''' Must stay consistent with the type NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(_RELA_RELATable._RELA_RELARow)
            End Get
        End Property

#End Region

#Region "Nested types"

        Public Class _RELA_RELARow
            Inherits PO7DataClassLibrary.BaseTypes.P6.LKOS._RELA_RELAView._RELA_RELATable._RELA_RELARow

#Region "Konstruktoren"

            Public Sub New(ByVal table As _RELA_RELATable)
                MyBase.new(table)
            End Sub

#End Region

        End Class

#End Region

    End Class

    ''' <summary>
    ''' No members beyond the constructor that ties it to its view and its inner row.
    ''' </summary>
    Public Class _RELA_RELARowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.LKOS._RELA_RELAView._RELA_RELARowView

#Region "Konstruktoren"

        Public Sub New(ByVal container As _RELA_RELAView, ByVal innerRow As _RELA_RELATable._RELA_RELARow)
            MyBase.New(container, innerRow)

        End Sub

#End Region


    End Class

#End Region

End Class

End Namespace
