Imports ObroFen.Data.Specialized.ModelDocument
Imports ObroFen.Data.Specialized
Imports ObroFen.Data

Namespace PI.PJEV

    ''' <summary>
    ''' The main dataview of the document
    ''' Derive from this to add your own code
    ''' </summary>
    ''' <remarks></remarks>
Public Class PJEVST01View
	Inherits PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVST01View

    
    ''' <summary>
    ''' This is the unfiltered view over the whole table, which CreateView returns when no parent
    ''' row is given.
    ''' </summary>
    Public Sub New(mt as PJEVST01Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors mirror the type checks in PJEVST01Table.CreateView. A new
    ''' parent type needs a constructor here and a branch there.
    ''' </summary>
    Public Sub New(parentRow As PJEVView.PJEVRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As PJEVView.PJEVTable.PJEVRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As PJEVST01RowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As PJEVST01Table.PJEVST01Row, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        ' CType throws InvalidCastException if the row is not a PJEVST01Row. Keep this cast in
        ' step with RowType and PJEVST01Table.NewRow.
        Return New PJEVST01RowView(Me, CType(innerRow, PJEVST01Table.PJEVST01Row))
    End Function
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(PJEVST01RowView)
        End Get
    End Property

    ''' <summary>
    ''' PJEVST01-Table
    ''' To add table-specific code, derive from this class and use this class in your ModelDocument-derived class
    ''' </summary>
    ''' <remarks></remarks>
	Public Class PJEVST01Table
        Inherits PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVST01View.PJEVST01Table

        ''' <summary>
        ''' Only Clone calls this; the copy starts empty before InitClone.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(parentTable As PJEVView.PJEVTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New PJEVST01Table())
        End Function

        ''' <summary>
        ''' ST01ST01 and EAMSID hang off this sub-table, which makes ST01ST01 a third level below
        ''' PJEV.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            '--- CHILD RELATION DEFINITION: Name= ST01ST01 ParentTable= PJEVST01 ChildTable= ST01ST01 ParentPrimary= True ChildPrimary= False SupportsQuery= True
            Dim relST01ST01 = New PJEVST01ST01View.PJEVST01ST01Table(Me)
            '--- CHILD RELATION DEFINITION: Name= EAMSID ParentTable= PJEVST01 ChildTable= EAMSID ParentPrimary= True ChildPrimary= False SupportsQuery= True
            Dim relEAMSID = New PJEVST01View.EAMSIDTable(Me)
        End Sub

        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' A missing parent row gives an unfiltered view. The type checks run in order, so a
            ' row whose type derives from an earlier one takes that branch. Rows of this table's
            ' own types are accepted as parents, as well as PJEV rows.
            If parentRow Is Nothing Then
                Return New PJEVST01View(Me)
            ElseIf TypeOf parentRow Is PJEVView.PJEVRowView Then
                Return New PJEVST01View(CType(parentRow, PJEVView.PJEVRowView), parentRelation)
            ElseIf TypeOf parentRow Is PJEVView.PJEVTable.PJEVRow Then
                Return New PJEVST01View(CType(parentRow, PJEVView.PJEVTable.PJEVRow), parentRelation)
            ElseIf TypeOf parentRow Is PJEVST01RowView Then
                Return New PJEVST01View(CType(parentRow, PJEVST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is PJEVST01Table.PJEVST01Row Then
                Return New PJEVST01View(CType(parentRow, PJEVST01Table.PJEVST01Row), parentRelation)
            End If
            ' Any other parent-row type is left to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' The row type here must match RowType and the cast in PJEVST01View.NewRow.
            Return InitRow(New PJEVST01Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(PJEVST01Row)
            End Get
        End Property

        ''' <summary>
        ''' PJEVST01-Row
        ''' To add row-specific code, derive from this class and use this class in your derived View-class
        ''' </summary>
        ''' <remarks></remarks>
		Public Class PJEVST01Row
            Inherits PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVST01View.PJEVST01Table.PJEVST01Row

            Public Sub New(table As PJEVST01Table)
                MyBase.new(table)
            End Sub
        End Class

    End Class


    ''' <summary>
    ''' PJEVST01-Row
    ''' This is the "view" row of Me. To add code to the row, use the "innerRow" property or 
    '''   Derive from this and use this RowView class in your derived Table-class
    ''' </summary>
    ''' <remarks></remarks>
	Public Class PJEVST01RowView
        Inherits PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVST01View.PJEVST01RowView

        Public Sub New(container As PJEVST01View, innerRow As PJEVST01Table.PJEVST01Row)
            MyBase.New(container, innerRow)
        End Sub

    End Class
End Class
End Namespace
