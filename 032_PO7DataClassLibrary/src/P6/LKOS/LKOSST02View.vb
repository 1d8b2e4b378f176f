' Specializes the generated LKOSST02 view, table, row and row-view base types beneath the LKOS
' table so that new rows and views are this file's subclasses. CreateChildTables constructs eight
' child tables with the LKOSST02 table as their parent. CreateView chooses the view constructor
' from the parent row's runtime type, accepting LKOS rows and row views as well as rows of this
' table itself. The row view adds nothing to its base.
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


Public Class LKOSST02View
    Inherits PO7DataClassLibrary.BaseTypes.P6.LKOS.LKOSST02View

#Region "Konstruktoren"

    Public Sub New(ByVal mt As LKOSST02Table)
        MyBase.new(mt)
    End Sub

    ''' <summary>
    ''' Parent constructors for an LKOS row view or row, and for a row view or row of this same
    ''' type; the relation is handed to the base unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As LKOSView.LKOSRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As LKOSView.LKOSTable.LKOSRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As LKOSST02RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As LKOSST02Table.LKOSST02Row, ByVal relation As ObroFen.Data.ModelRelation)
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
    ''' Every row of this view is exposed as an LKOSST02RowView. innerRow has to be an LKOSST02Row,
    ''' or the implicit narrowing conversion fails at run time.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New LKOSST02RowView(Me, innerRow)
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(LKOSST02RowView)
        End Get
    End Property

#End Region

#Region "Nested types"

    Public Class LKOSST02Table
        Inherits PO7DataClassLibrary.BaseTypes.P6.LKOS.LKOSST02View.LKOSST02Table

#Region "Konstruktoren"

        ''' <summary>
        ''' Reachable only from inside the class hierarchy; Clone uses it to get an empty instance
        ''' for InitClone.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As LKOSView.LKOSTable)
            MyBase.new(parentTable)
        End Sub

#End Region

#Region "Overrides"

        Public Overrides Function Clone() As ObroFen.Data.ModelTable

            Return InitClone(New LKOSST02Table())

        End Function

        ''' <summary>
        ''' Creates eight child tables, each receiving this table as its parent. The locals are
        ''' never read again, so these lines matter only through what the child constructors do with
        ''' their parent argument; removing a line means that child table is not created.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()

            Dim _ABRCODETable As ABRCODETable = New ABRCODETable(Me)

            Dim _BEAGRUTable As BEAGRUTable = New BEAGRUTable(Me)

            Dim _FREMDWSLTable As FREMDWSLTable = New FREMDWSLTable(Me)

            Dim _IDCODETable As IDCODETable = New IDCODETable(Me)

            Dim _KNDAKTIVCDTable As KNDAKTIVCDTable = New KNDAKTIVCDTable(Me)

            Dim _KNDCODETable As KNDCODETable = New KNDCODETable(Me)

            Dim _SECIDTable As SECIDTable = New SECIDTable(Me)

            Dim _UIDBEATable As UIDBEATable = New UIDBEATable(Me)

        End Sub

        ''' <summary>
        ''' Nothing gives a view over the whole table. Known parent types map to the matching
        ''' constructor in test order, and anything else is delegated to the base CreateView.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

            If (parentRow Is Nothing) Then
                Return New LKOSST02View(Me)
            ElseIf TypeOf (parentRow) Is LKOSView.LKOSRowView Then
                Return New LKOSST02View(CType(parentRow, LKOSView.LKOSRowView), parentRelation)
            ElseIf TypeOf (parentRow) Is LKOSView.LKOSTable.LKOSRow Then
                Return New LKOSST02View(CType(parentRow, LKOSView.LKOSTable.LKOSRow), parentRelation)
            ElseIf TypeOf (parentRow) Is LKOSST02RowView Then
                Return New LKOSST02View(CType(parentRow, LKOSST02RowView), parentRelation)
            ElseIf TypeOf (parentRow) Is LKOSST02Table.LKOSST02Row Then
                Return New LKOSST02View(CType(parentRow, LKOSST02Table.LKOSST02Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If

        End Function

        ''' <summary>
        ''' Returns a new LKOSST02Row after passing it through InitRow, matching RowType.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

            Return MyBase.InitRow(New LKOSST02Table.LKOSST02Row(Me))

        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(LKOSST02Table.LKOSST02Row)
            End Get
        End Property

#End Region

#Region "Nested types"

        Public Class LKOSST02Row
            Inherits PO7DataClassLibrary.BaseTypes.P6.LKOS.LKOSST02View.LKOSST02Table.LKOSST02Row

#Region "Konstruktoren"

            Public Sub New(ByVal table As LKOSST02Table)
                MyBase.new(table)
            End Sub

#End Region

        End Class

#End Region

    End Class

    ''' <summary>
    ''' Adds no members beyond the constructor; the view's NewRow creates it.
    ''' </summary>
    Public Class LKOSST02RowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.LKOS.LKOSST02View.LKOSST02RowView

#Region "Konstruktoren"

        Public Sub New(ByVal container As LKOSST02View, ByVal innerRow As LKOSST02Table.LKOSST02Row)
            MyBase.New(container, innerRow)

        End Sub

#End Region

    End Class

#End Region

End Class

End Namespace
