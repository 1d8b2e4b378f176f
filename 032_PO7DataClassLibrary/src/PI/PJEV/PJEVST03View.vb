Imports ObroFen.Data.Specialized.ModelDocument
Imports ObroFen.Data.Specialized
Imports ObroFen.Data

Namespace PI.PJEV

    ''' <summary>
    ''' The main dataview of the document
    ''' Derive from this to add your own code
    ''' </summary>
    ''' <remarks></remarks>
Public Class PJEVST03View
	Inherits PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVST03View

    
    ''' <summary>
    ''' This is the unfiltered view over the whole table, which CreateView returns when no parent
    ''' row is given.
    ''' </summary>
    Public Sub New(mt as PJEVST03Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors mirror the type checks in PJEVST03Table.CreateView. Add a
    ''' new parent type in both places.
    ''' </summary>
    Public Sub New(parentRow As PJEVView.PJEVRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As PJEVView.PJEVTable.PJEVRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As PJEVST03RowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As PJEVST03Table.PJEVST03Row, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        ' CType throws InvalidCastException if the row is not a PJEVST03Row. Keep this cast in
        ' step with RowType and PJEVST03Table.NewRow.
        Return New PJEVST03RowView(Me, CType(innerRow, PJEVST03Table.PJEVST03Row))
    End Function
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(PJEVST03RowView)
        End Get
    End Property

    ''' <summary>
    ''' PJEVST03-Table
    ''' To add table-specific code, derive from this class and use this class in your ModelDocument-derived class
    ''' </summary>
    ''' <remarks></remarks>
	Public Class PJEVST03Table
        Inherits PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVST03View.PJEVST03Table

        ''' <summary>
        ''' Only Clone calls this; the copy starts empty before InitClone.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(parentTable As PJEVView.PJEVTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New PJEVST03Table())
        End Function

        ''' <summary>
        ''' ADRSFUNCTION is flagged SupportsQuery= False, while ADRSID is True. Both are built with
        ''' this table as their parent.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            '--- CHILD RELATION DEFINITION: Name= ADRSFUNCTION ParentTable= PJEVST03 ChildTable= ADRSFUNCTION ParentPrimary= True ChildPrimary= False SupportsQuery= False
            Dim relADRSFUNCTION = New PJEVST03View.ADRSFUNCTIONTable(Me)
            '--- CHILD RELATION DEFINITION: Name= ADRSID ParentTable= PJEVST03 ChildTable= ADRSID ParentPrimary= True ChildPrimary= False SupportsQuery= True
            Dim relADRSID = New PJEVST03View.ADRSIDTable(Me)
        End Sub

        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' A missing parent row gives an unfiltered view. The checks run in order, so a row
            ' whose type derives from an earlier one takes that branch. Parents may be PJEV rows
            ' or rows of this table's own types.
            If parentRow Is Nothing Then
                Return New PJEVST03View(Me)
            ElseIf TypeOf parentRow Is PJEVView.PJEVRowView Then
                Return New PJEVST03View(CType(parentRow, PJEVView.PJEVRowView), parentRelation)
            ElseIf TypeOf parentRow Is PJEVView.PJEVTable.PJEVRow Then
                Return New PJEVST03View(CType(parentRow, PJEVView.PJEVTable.PJEVRow), parentRelation)
            ElseIf TypeOf parentRow Is PJEVST03RowView Then
                Return New PJEVST03View(CType(parentRow, PJEVST03RowView), parentRelation)
            ElseIf TypeOf parentRow Is PJEVST03Table.PJEVST03Row Then
                Return New PJEVST03View(CType(parentRow, PJEVST03Table.PJEVST03Row), parentRelation)
            End If
            ' Any other parent-row type is left to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' The row type here must match RowType and the cast in PJEVST03View.NewRow.
            Return InitRow(New PJEVST03Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(PJEVST03Row)
            End Get
        End Property

        ''' <summary>
        ''' PJEVST03-Row
        ''' To add row-specific code, derive from this class and use this class in your derived View-class
        ''' </summary>
        ''' <remarks></remarks>
		Public Class PJEVST03Row
            Inherits PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVST03View.PJEVST03Table.PJEVST03Row

            Public Sub New(table As PJEVST03Table)
                MyBase.new(table)
            End Sub
        End Class

    End Class


    ''' <summary>
    ''' PJEVST03-Row
    ''' This is the "view" row of Me. To add code to the row, use the "innerRow" property or 
    '''   Derive from this and use this RowView class in your derived Table-class
    ''' </summary>
    ''' <remarks></remarks>
	Public Class PJEVST03RowView
        Inherits PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVST03View.PJEVST03RowView

        Public Sub New(container As PJEVST03View, innerRow As PJEVST03Table.PJEVST03Row)
            MyBase.New(container, innerRow)
        End Sub

    End Class
End Class
End Namespace
