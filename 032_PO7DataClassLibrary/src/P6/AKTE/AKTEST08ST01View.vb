Imports ObroFen
Imports ObroFen.Data.ComponentModel
Imports ObroFen.Data.Specialized

Namespace P6.AKTE

''' <summary>
''' View over the AKTEST08ST01 detail rows of one AKTEST08 row, or over the whole table when it is
''' built without a parent row.
''' </summary>
Public Class AKTEST08ST01View


    Inherits BaseTypes.P6.AKTE.AKTEST08ST01View


#Region "Constructors for table"
    ''' <summary>
    ''' Unbound view over the whole table. CreateView takes this path when it gets no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST08ST01View.AKTEST08ST01Table)
        MyBase.New(mt)
    End Sub
#End Region

#Region "Constructors for child relation based on table/row"
    ''' <summary>
    ''' Child view reached through relation. There is one overload for a RowView parent and one for
    ''' a plain Row parent, so CreateView can pass either form.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST08View.AKTEST08RowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST08View.AKTEST08Table.AKTEST08Row, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#End Region


#Region "Constructors for self relation based on rowView"
    ''' <summary>
    ''' Self relation: the parent is a row of this same table, so rows of this table can be nested
    ''' under one another.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST08ST01View.AKTEST08ST01RowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST08ST01View.AKTEST08ST01Table.AKTEST08ST01Row, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#End Region


    ' ** GUICompatible must be set to True for View which provides Items to GUIs
    ' Default Value is False.
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

#Region "Implementing ModelView interface methods"
    ' ** Implementing ModelView interface methods. 
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
        ' DirectCast throws InvalidCastException unless innerRow is an AKTEST08ST01Row. The view
        ' only wraps rows of its own table.
        Return New AKTEST08ST01View.AKTEST08ST01RowView(Me, DirectCast(innerRow, AKTEST08ST01View.AKTEST08ST01Table.AKTEST08ST01Row))
    End Function


    ''' <summary>
    ''' Kept in step with the type NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            ' show row type for which this rowView is designed			
            Return GetType(AKTEST08ST01View.AKTEST08ST01RowView)
        End Get
    End Property
#End Region

#Region "TableView Definitions"

    '* TableView Definitions
    Public Class AKTEST08ST01Table
        Inherits BaseTypes.P6.AKTE.AKTEST08ST01View.AKTEST08ST01Table


        ''' <summary>
        ''' Parameterless constructor with no parent table. In this file only Clone uses it, and
        ''' being Protected it cannot be called from outside the class hierarchy.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As AKTEST08View.AKTEST08Table)
            MyBase.New(parentTable)
        End Sub


        Public Overrides Function Clone() As Data.ModelTable
            Return Me.InitClone(New AKTEST08ST01View.AKTEST08ST01Table)
        End Function
        ''' <summary>
        ''' Each child table is built with Me as its parent. Its place in this sequence follows the
        ''' detail card order rule stated in AKTEST08Table.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()


            Dim mt As BaseTypes.P6.AKTE.AKTEST08ST01View.BENLANDSLTable
            mt = New BaseTypes.P6.AKTE.AKTEST08ST01View.BENLANDSLTable(Me)
        End Sub


        ''' <summary>
        ''' A Nothing parent gives the unbound view. A row of any type not tested here falls through
        ''' to the base implementation. Adding a parent relation needs both a constructor above and
        ''' a branch here.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
            If parentRow Is Nothing Then
                '* create Lookup- or CodeLookup-View for this table
                Return New AKTEST08ST01View(Me)
            ElseIf TypeOf parentRow Is AKTEST08View.AKTEST08RowView Then
                Return New AKTEST08ST01View(DirectCast(parentRow, AKTEST08View.AKTEST08RowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST08View.AKTEST08Table.AKTEST08Row Then
                Return New AKTEST08ST01View(DirectCast(parentRow, AKTEST08View.AKTEST08Table.AKTEST08Row), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST08ST01View.AKTEST08ST01RowView Then
                Return New AKTEST08ST01View(DirectCast(parentRow, AKTEST08ST01View.AKTEST08ST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST08ST01View.AKTEST08ST01Table.AKTEST08ST01Row Then
                Return New AKTEST08ST01View(DirectCast(parentRow, AKTEST08ST01View.AKTEST08ST01Table.AKTEST08ST01Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function



#Region "Create new Row"

        Public Overrides Function NewRow() As Data.ModelRowBase
            Return Me.InitRow(New AKTEST08ST01View.AKTEST08ST01Table.AKTEST08ST01Row(Me))
        End Function


        'Return Type of Rows in this table
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST08ST01View.AKTEST08ST01Table.AKTEST08ST01Row)
            End Get
        End Property

#End Region

#Region "Define tablespecific Row"
        ' Specific Row for this table. 
        ' Use this row to add code to this row. (ie Calclations,Manipulations, Validations)
        Public Class AKTEST08ST01Row
            Inherits BaseTypes.P6.AKTE.AKTEST08ST01View.AKTEST08ST01Table.AKTEST08ST01Row


            '* Befüllen der parent Table mit Datenzeilen (neu-wenn benötigt)
            Public Sub New(ByVal table As AKTEST08ST01View.AKTEST08ST01Table)
                ' NewRow calls this with the owning table, and the new row then goes through
                ' InitRow.
                MyBase.New(table)
            End Sub

            '* falls keine Calculations gewünscht sind, kann der ganze Bereich gelöscht werden


            '* falls keine Manipulations gewünscht sind, kann der ganze Bereich gelöscht werden


            '* falls keine Validations gewünscht sind, kann der ganze Bereich gelöscht werden

        End Class

#End Region

    End Class
#End Region

#Region "Define Row-Properties shown by rowView"

    Public Class AKTEST08ST01RowView
        Inherits BaseTypes.P6.AKTE.AKTEST08ST01View.AKTEST08ST01RowView


        ''' <summary>
        ''' container is the view that wraps this row. NewRow passes Me.
        ''' </summary>
        Public Sub New(ByVal container As AKTEST08ST01View, ByVal innerRow As AKTEST08ST01View.AKTEST08ST01Table.AKTEST08ST01Row)
            MyBase.New(container, innerRow)
        End Sub

        '* additional rowview fields and functions may be defined here
        '* -------------------------------------------------------------------

    End Class
#End Region

End Class
End Namespace
