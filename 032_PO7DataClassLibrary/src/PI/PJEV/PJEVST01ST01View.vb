Imports ObroFen.Data.Specialized.ModelDocument
Imports ObroFen.Data.Specialized
Imports ObroFen.Data

Namespace PI.PJEV

    ''' <summary>
    ''' The main dataview of the document
    ''' Derive from this to add your own code
    ''' </summary>
    ''' <remarks></remarks>
Public Class PJEVST01ST01View
	Inherits PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVST01ST01View

    
    ''' <summary>
    ''' This is the unfiltered view over the whole table, which CreateView returns when no parent
    ''' row is given.
    ''' </summary>
    Public Sub New(mt as PJEVST01ST01Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors mirror the type checks in PJEVST01ST01Table.CreateView. Add
    ''' a new parent type in both places.
    ''' </summary>
    Public Sub New(parentRow As PJEVST01View.PJEVST01RowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As PJEVST01View.PJEVST01Table.PJEVST01Row, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As PJEVST01ST01RowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As PJEVST01ST01Table.PJEVST01ST01Row, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        ' CType throws InvalidCastException if the row is not a PJEVST01ST01Row. Keep this cast in
        ' step with RowType and PJEVST01ST01Table.NewRow.
        Return New PJEVST01ST01RowView(Me, CType(innerRow, PJEVST01ST01Table.PJEVST01ST01Row))
    End Function
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(PJEVST01ST01RowView)
        End Get
    End Property

    ''' <summary>
    ''' PJEVST01ST01-Table
    ''' To add table-specific code, derive from this class and use this class in your ModelDocument-derived class
    ''' </summary>
    ''' <remarks></remarks>
	Public Class PJEVST01ST01Table
        Inherits PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVST01ST01View.PJEVST01ST01Table

        ''' <summary>
        ''' Only Clone calls this; the copy starts empty before InitClone.
        ''' </summary>
        Protected Sub New()
        End Sub

        ''' <summary>
        ''' The parent is a PJEVST01Table, not a PJEV table, so this table sits two levels below
        ''' PJEV.
        ''' </summary>
        Public Sub New(parentTable As PJEVST01View.PJEVST01Table)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New PJEVST01ST01Table())
        End Function

        ''' <summary>
        ''' CUBEID is the only child relation of this table.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            '--- CHILD RELATION DEFINITION: Name= CUBEID ParentTable= PJEVST01ST01 ChildTable= CUBEID ParentPrimary= True ChildPrimary= False SupportsQuery= True
            Dim relCUBEID = New PJEVST01ST01View.CUBEIDTable(Me)
        End Sub

        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' A missing parent row gives an unfiltered view. The checks run in order, so a row
            ' whose type derives from an earlier one takes that branch. Parents may be ST01 rows
            ' or rows of this table's own types.
            If parentRow Is Nothing Then
                Return New PJEVST01ST01View(Me)
            ElseIf TypeOf parentRow Is PJEVST01View.PJEVST01RowView Then
                Return New PJEVST01ST01View(CType(parentRow, PJEVST01View.PJEVST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is PJEVST01View.PJEVST01Table.PJEVST01Row Then
                Return New PJEVST01ST01View(CType(parentRow, PJEVST01View.PJEVST01Table.PJEVST01Row), parentRelation)
            ElseIf TypeOf parentRow Is PJEVST01ST01RowView Then
                Return New PJEVST01ST01View(CType(parentRow, PJEVST01ST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is PJEVST01ST01Table.PJEVST01ST01Row Then
                Return New PJEVST01ST01View(CType(parentRow, PJEVST01ST01Table.PJEVST01ST01Row), parentRelation)
            End If
            ' Any other parent-row type is left to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' The row type here must match RowType and the cast in PJEVST01ST01View.NewRow.
            Return InitRow(New PJEVST01ST01Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(PJEVST01ST01Row)
            End Get
        End Property

        ''' <summary>
        ''' PJEVST01ST01-Row
        ''' To add row-specific code, derive from this class and use this class in your derived View-class
        ''' </summary>
        ''' <remarks></remarks>
		Public Class PJEVST01ST01Row
            Inherits PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVST01ST01View.PJEVST01ST01Table.PJEVST01ST01Row

            Public Sub New(table As PJEVST01ST01Table)
                MyBase.new(table)
            End Sub
        End Class

    End Class


    ''' <summary>
    ''' PJEVST01ST01-Row
    ''' This is the "view" row of Me. To add code to the row, use the "innerRow" property or 
    '''   Derive from this and use this RowView class in your derived Table-class
    ''' </summary>
    ''' <remarks></remarks>
	Public Class PJEVST01ST01RowView
        Inherits PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVST01ST01View.PJEVST01ST01RowView

        Public Sub New(container As PJEVST01ST01View, innerRow As PJEVST01ST01Table.PJEVST01ST01Row)
            MyBase.New(container, innerRow)
        End Sub

    End Class
End Class
End Namespace
