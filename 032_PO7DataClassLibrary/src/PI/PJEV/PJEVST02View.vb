Imports ObroFen.Data.Specialized.ModelDocument
Imports ObroFen.Data.Specialized
Imports ObroFen.Data

Namespace PI.PJEV

    ''' <summary>
    ''' The main dataview of the document
    ''' Derive from this to add your own code
    ''' </summary>
    ''' <remarks></remarks>
Public Class PJEVST02View
	Inherits PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVST02View

    
    ''' <summary>
    ''' This is the unfiltered view over the whole table, which CreateView returns when no parent
    ''' row is given.
    ''' </summary>
    Public Sub New(mt as PJEVST02Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors mirror the type checks in PJEVST02Table.CreateView. Add a
    ''' new parent type in both places.
    ''' </summary>
    Public Sub New(parentRow As PJEVView.PJEVRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As PJEVView.PJEVTable.PJEVRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As PJEVST02RowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As PJEVST02Table.PJEVST02Row, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        ' CType throws InvalidCastException if the row is not a PJEVST02Row. Keep this cast in
        ' step with RowType and PJEVST02Table.NewRow.
        Return New PJEVST02RowView(Me, CType(innerRow, PJEVST02Table.PJEVST02Row))
    End Function
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(PJEVST02RowView)
        End Get
    End Property

    ''' <summary>
    ''' PJEVST02-Table
    ''' To add table-specific code, derive from this class and use this class in your ModelDocument-derived class
    ''' </summary>
    ''' <remarks></remarks>
	Public Class PJEVST02Table
        Inherits PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVST02View.PJEVST02Table

        ''' <summary>
        ''' Only Clone calls this; the copy starts empty before InitClone.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(parentTable As PJEVView.PJEVTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New PJEVST02Table())
        End Function

        ''' <summary>
        ''' TXTID is the only child relation of this table.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            '--- CHILD RELATION DEFINITION: Name= TXTID ParentTable= PJEVST02 ChildTable= TXTID ParentPrimary= True ChildPrimary= False SupportsQuery= True
            Dim relTXTID = New PJEVST02View.TXTIDTable(Me)
        End Sub

        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' A missing parent row gives an unfiltered view. The checks run in order, so a row
            ' whose type derives from an earlier one takes that branch. Parents may be PJEV rows
            ' or rows of this table's own types.
            If parentRow Is Nothing Then
                Return New PJEVST02View(Me)
            ElseIf TypeOf parentRow Is PJEVView.PJEVRowView Then
                Return New PJEVST02View(CType(parentRow, PJEVView.PJEVRowView), parentRelation)
            ElseIf TypeOf parentRow Is PJEVView.PJEVTable.PJEVRow Then
                Return New PJEVST02View(CType(parentRow, PJEVView.PJEVTable.PJEVRow), parentRelation)
            ElseIf TypeOf parentRow Is PJEVST02RowView Then
                Return New PJEVST02View(CType(parentRow, PJEVST02RowView), parentRelation)
            ElseIf TypeOf parentRow Is PJEVST02Table.PJEVST02Row Then
                Return New PJEVST02View(CType(parentRow, PJEVST02Table.PJEVST02Row), parentRelation)
            End If
            ' Any other parent-row type is left to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' The row type here must match RowType and the cast in PJEVST02View.NewRow.
            Return InitRow(New PJEVST02Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(PJEVST02Row)
            End Get
        End Property

        ''' <summary>
        ''' PJEVST02-Row
        ''' To add row-specific code, derive from this class and use this class in your derived View-class
        ''' </summary>
        ''' <remarks></remarks>
		Public Class PJEVST02Row
            Inherits PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVST02View.PJEVST02Table.PJEVST02Row

            Public Sub New(table As PJEVST02Table)
                MyBase.new(table)
            End Sub
        End Class

    End Class


    ''' <summary>
    ''' PJEVST02-Row
    ''' This is the "view" row of Me. To add code to the row, use the "innerRow" property or 
    '''   Derive from this and use this RowView class in your derived Table-class
    ''' </summary>
    ''' <remarks></remarks>
	Public Class PJEVST02RowView
        Inherits PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVST02View.PJEVST02RowView

        Public Sub New(container As PJEVST02View, innerRow As PJEVST02Table.PJEVST02Row)
            MyBase.New(container, innerRow)
        End Sub

    End Class
End Class
End Namespace
