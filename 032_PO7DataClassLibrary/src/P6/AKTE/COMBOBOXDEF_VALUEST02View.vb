' Defines the concrete view, table, row and row-view types for a table that sits under
' COMBOBOXDEFTable and can also hang under its own rows. The table's CreateView chooses a view
' constructor by the runtime type of the parent row. The table's NewRow builds typed data rows,
' and the view's NewRow wraps each in a row view. This table does not override CreateChildTables,
' so whatever child tables the base class sets up still apply.
Imports ObroFen
Imports ObroFen.Data.ComponentModel
Imports ObroFen.Data.Specialized

Namespace P6.AKTE

Public Class COMBOBOXDEF_VALUEST02View


    Inherits BaseTypes.P6.AKTE.COMBOBOXDEF_VALUEST02View


#Region "Constructors for table"
    ''' <summary>
    ''' Table-wide view with no parent row; CreateView returns it when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table)
        MyBase.New(mt)
    End Sub
#End Region

#Region "Constructors for child relation based on table/row"
    ''' <summary>
    ''' Opening the view from either the parent's row view or its bare row gives the same kind of
    ''' child view through the relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#End Region


#Region "Constructors for self relation based on rowView"
    ''' <summary>
    ''' Parents of this same type let values of this table nest beneath one another.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, ByVal relation As Data.ModelRelation)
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
        ' DirectCast throws InvalidCastException if the row is not a COMBOBOXDEF_VALUEST02Row,
        ' which the table's NewRow guarantees for rows it creates.
        Return New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
    End Function


    ''' <summary>
    ''' The view's row type is the wrapper, not the table row that the table's RowType returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            ' show row type for which this rowView is designed			
            Return GetType(COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView)
        End Get
    End Property
#End Region

#Region "TableView Definitions"

    '* TableView Definitions
    Public Class COMBOBOXDEF_VALUEST02Table
        Inherits BaseTypes.P6.AKTE.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table


        ''' <summary>
        ''' Protected and parameterless, so it can be reached from inside the class hierarchy, as
        ''' Clone does, without a parent table.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
            MyBase.New(parentTable)
        End Sub


        ''' <summary>
        ''' Hands a fresh parentless instance to InitClone and returns the result as the base
        ''' ModelTable type.
        ''' </summary>
        Public Overrides Function Clone() As Data.ModelTable
            Return Me.InitClone(New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table)
        End Function

        ''' <summary>
        ''' Tests the parent's type in a fixed order: row view of the parent table, then its row,
        ''' then this table's row view, then this table's row. For example, a COMBOBOXDEFRow parent
        ''' hits the second test and yields a view built from that row and parentRelation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
            If parentRow Is Nothing Then
                '* create Lookup- or CodeLookup-View for this table
                Return New COMBOBOXDEF_VALUEST02View(Me)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView Then
                Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then
                Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation)
            Else
                ' Reached for any parent row that none of the four typed checks matches, so the
                ' base class decides which view is built.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function



#Region "Create new Row"

        Public Overrides Function NewRow() As Data.ModelRowBase
            ' The row gets this table as its owner and passes through InitRow before the caller
            ' sees it.
            Return Me.InitRow(New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row(Me))
        End Function


        'Return Type of Rows in this table
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row)
            End Get
        End Property

#End Region

#Region "Define tablespecific Row"
        ' Specific Row for this table. 
        ' Use this row to add code to this row. (ie Calclations,Manipulations, Validations)
        Public Class COMBOBOXDEF_VALUEST02Row
            Inherits BaseTypes.P6.AKTE.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row


            '* Befüllen der parent Table mit Datenzeilen (neu-wenn benötigt)
            Public Sub New(ByVal table As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table)
                ' Only forwards the table to the base row; no calculations, manipulations or
                ' validations are added.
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

    Public Class COMBOBOXDEF_VALUEST02RowView
        Inherits BaseTypes.P6.AKTE.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView


        ''' <summary>
        ''' Built by the view's NewRow with that view as container and the typed inner row.
        ''' </summary>
        Public Sub New(ByVal container As COMBOBOXDEF_VALUEST02View, ByVal innerRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row)
            MyBase.New(container, innerRow)
        End Sub

    End Class
#End Region

End Class
End Namespace
