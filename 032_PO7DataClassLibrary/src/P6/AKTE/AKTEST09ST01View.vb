' Defines the concrete view, table, row and row-view types for a table that sits under
' AKTEST09Table and can also hang under its own rows. The table's CreateView picks a view
' constructor from the runtime type of the parent row. The table's NewRow builds the data rows,
' and the view's NewRow wraps each one in a row view. When asked, the table also builds two child
' tables of its own.
Imports ObroFen
Imports ObroFen.Data.ComponentModel
Imports ObroFen.Data.Specialized

Namespace P6.AKTE

Public Class AKTEST09ST01View


    Inherits BaseTypes.P6.AKTE.AKTEST09ST01View


#Region "Constructors for table"
    ''' <summary>
    ''' Unparented view over the whole table; CreateView takes this path when it is given no parent
    ''' row.
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST09ST01View.AKTEST09ST01Table)
        MyBase.New(mt)
    End Sub
#End Region

#Region "Constructors for child relation based on table/row"
    ''' <summary>
    ''' Child views can be opened from either the parent's row view or its bare row, so a caller
    ''' holding either one can reach this view through the same relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST09View.AKTEST09RowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST09View.AKTEST09Table.AKTEST09Row, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#End Region


#Region "Constructors for self relation based on rowView"
    ''' <summary>
    ''' A parent of this same type lets rows of this table nest under one another through the given
    ''' relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST09ST01View.AKTEST09ST01RowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row, ByVal relation As Data.ModelRelation)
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
        ' DirectCast throws InvalidCastException if the inner row is not an AKTEST09ST01Row, so
        ' rows fed to this view must come from the table's NewRow below.
        Return New AKTEST09ST01View.AKTEST09ST01RowView(Me, DirectCast(innerRow, AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row))
    End Function


    ''' <summary>
    ''' Reports the wrapper type, while the table's RowType reports the inner row type; NewRow pairs
    ''' the two.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            ' show row type for which this rowView is designed			
            Return GetType(AKTEST09ST01View.AKTEST09ST01RowView)
        End Get
    End Property
#End Region

#Region "TableView Definitions"

    '* TableView Definitions
    Public Class AKTEST09ST01Table
        Inherits BaseTypes.P6.AKTE.AKTEST09ST01View.AKTEST09ST01Table


        ''' <summary>
        ''' Parameterless and protected, so Clone can create an instance without passing a parent
        ''' table.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As AKTEST09View.AKTEST09Table)
            MyBase.New(parentTable)
        End Sub


        Public Overrides Function Clone() As Data.ModelTable
            Return Me.InitClone(New AKTEST09ST01View.AKTEST09ST01Table)
        End Function
        ''' <summary>
        ''' Creates two child tables in the order written, passing this table to each as its parent.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()


            Dim mt As BaseTypes.P6.AKTE.AKTEST09ST01View.VERSADRSTable
            mt = New BaseTypes.P6.AKTE.AKTEST09ST01View.VERSADRSTable(Me)

            Dim mt2 As BaseTypes.P6.AKTE.AKTEST09ST01View.VERSADRSAPTable
            mt2 = New BaseTypes.P6.AKTE.AKTEST09ST01View.VERSADRSAPTable(Me)
        End Sub


        ''' <summary>
        ''' Chooses the constructor by the runtime type of parentRow: Nothing gives the table-wide
        ''' view, each of the four known parent types gets a typed view under parentRelation, and
        ''' any other type goes to the base. For example, an AKTEST09RowView parent yields an
        ''' AKTEST09ST01View built from that row view and the relation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
            If parentRow Is Nothing Then
                '* create Lookup- or CodeLookup-View for this table
                Return New AKTEST09ST01View(Me)
            ElseIf TypeOf parentRow Is AKTEST09View.AKTEST09RowView Then
                Return New AKTEST09ST01View(DirectCast(parentRow, AKTEST09View.AKTEST09RowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST09View.AKTEST09Table.AKTEST09Row Then
                Return New AKTEST09ST01View(DirectCast(parentRow, AKTEST09View.AKTEST09Table.AKTEST09Row), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST09ST01View.AKTEST09ST01RowView Then
                Return New AKTEST09ST01View(DirectCast(parentRow, AKTEST09ST01View.AKTEST09ST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row Then
                Return New AKTEST09ST01View(DirectCast(parentRow, AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function



#Region "Create new Row"

        Public Overrides Function NewRow() As Data.ModelRowBase
            ' The new row is bound to this table and passed through InitRow before it is returned.
            Return Me.InitRow(New AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row(Me))
        End Function


        'Return Type of Rows in this table
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row)
            End Get
        End Property

#End Region

#Region "Define tablespecific Row"
        ' Specific Row for this table. 
        ' Use this row to add code to this row. (ie Calclations,Manipulations, Validations)
        Public Class AKTEST09ST01Row
            Inherits BaseTypes.P6.AKTE.AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row


            Public Sub New(ByVal table As AKTEST09ST01View.AKTEST09ST01Table)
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

    Public Class AKTEST09ST01RowView
        Inherits BaseTypes.P6.AKTE.AKTEST09ST01View.AKTEST09ST01RowView


        ''' <summary>
        ''' Called from the view's NewRow, which passes itself in as the container.
        ''' </summary>
        Public Sub New(ByVal container As AKTEST09ST01View, ByVal innerRow As AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row)
            MyBase.New(container, innerRow)
        End Sub

        '* additional rowview fields and functions may be defined here
        '* -------------------------------------------------------------------

    End Class
#End Region

End Class
End Namespace
