' Ties the AKTEST07 view, its table, its row and its row view to each other's concrete types on
' top of the BaseTypes classes, so each factory override hands back these subclasses instead of
' the base ones. The table makes rows through NewRow, and the view wraps each inner row in an
' AKTEST07RowView. CreateView chooses a view constructor from the runtime type of the parent row,
' which may be an AKTE row, an AKTE row view, or an AKTEST07 row or row view. CreateChildTables
' builds a COMBOBOXDEF table and a COMBOVARFIELD table beneath this table.
Imports ObroFen.Data.TypeConsts
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.P6.AKTE

Namespace P6.AKTE
Public Class AKTEST07View
    Inherits BaseTypes.P6.AKTE.AKTEST07View

    ''' <summary>
    ''' Builds a view with no parent row over the given table; CreateView returns this form when
    ''' parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST07Table)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST07RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST07Table.AKTEST07Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Wraps an inner row in a row view owned by this view. DirectCast throws InvalidCastException
    ''' for any row that is not an AKTEST07Row, while Nothing passes through as Nothing.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New AKTEST07RowView(Me, DirectCast(innerRow, AKTEST07Table.AKTEST07Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(AKTEST07RowView)
        End Get
    End Property

    Public Class AKTEST07Table
        Inherits BaseTypes.P6.AKTE.AKTEST07View.AKTEST07Table

        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal parentTable As AKTEView.AKTETable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Makes an empty instance with the protected constructor, with no parent table, and
        ''' returns whatever InitClone makes of it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AKTEST07Table())
        End Function

        ''' <summary>
        ''' Constructs one COMBOBOXDEF table and one COMBOVARFIELD table, and gives each this table
        ''' as its parent table.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim vCOMBOBOXDEF As New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
            Dim vCOMBOVARFIELD As New COMBOVARFIELDTable(Me)
        End Sub

        ''' <summary>
        ''' Checks parentRow in a fixed order: Nothing, AKTERowView, AKTERow, AKTEST07RowView, then
        ''' AKTEST07Row. The first match picks the constructor, and any other type goes to the base
        ''' CreateView. For example, an AKTERow parent fails the first two tests and yields New
        ''' AKTEST07View(row, parentRelation).
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New AKTEST07View(Me)
            End If
            If TypeOf parentRow Is AKTEView.AKTERowView Then
                Return New AKTEST07View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
            End If
            If TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                Return New AKTEST07View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
            End If
            If TypeOf parentRow Is AKTEST07View.AKTEST07RowView Then
                Return New AKTEST07View(CType(parentRow, AKTEST07View.AKTEST07RowView), parentRelation)
            End If
            If TypeOf parentRow Is AKTEST07Table.AKTEST07Row Then
                Return New AKTEST07View(CType(parentRow, AKTEST07Table.AKTEST07Row), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Builds a row bound to this table and returns the result of InitRow on it.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New AKTEST07Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(AKTEST07Row)
            End Get
        End Property

        Public Class AKTEST07Row
            Inherits BaseTypes.P6.AKTE.AKTEST07View.AKTEST07Table.AKTEST07Row

            Public Sub New(ByVal table As AKTEST07Table)
                MyBase.New(table)
            End Sub

        End Class
    End Class

    Public Class AKTEST07RowView
        Inherits BaseTypes.P6.AKTE.AKTEST07View.AKTEST07RowView

        Public Sub New(ByVal container As AKTEST07View, ByVal innerRow As AKTEST07View.AKTEST07Table.AKTEST07Row)
            MyBase.New(container, innerRow)
        End Sub

    End Class
End Class
End Namespace
