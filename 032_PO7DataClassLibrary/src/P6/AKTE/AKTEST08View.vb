Imports ObroFen
Imports ObroFen.Data.ComponentModel
Imports ObroFen.Data.Specialized

Namespace P6.AKTE

''' <summary>
''' View over the AKTEST08 rows of one AKTE row, or over the whole table when it is built without a
''' parent row.
''' </summary>
Public Class AKTEST08View


    Inherits BaseTypes.P6.AKTE.AKTEST08View


#Region "Constructors for table"
    ''' <summary>
    ''' Unbound view over the whole table. CreateView uses it when there is no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST08View.AKTEST08Table)
        MyBase.New(mt)
    End Sub
#End Region

#Region "Constructors for child relation based on table/row"
    ''' <summary>
    ''' Child view under an AKTE parent. The RowView and plain Row overloads let CreateView pass the
    ''' parent in either form.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#End Region


#Region "Constructors for self relation based on rowView"
    ''' <summary>
    ''' Self relation: an AKTEST08 row can act as parent of other AKTEST08 rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST08View.AKTEST08RowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST08View.AKTEST08Table.AKTEST08Row, ByVal relation As Data.ModelRelation)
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
        ' DirectCast throws InvalidCastException unless innerRow is an AKTEST08Row.
        Return New AKTEST08View.AKTEST08RowView(Me, DirectCast(innerRow, AKTEST08View.AKTEST08Table.AKTEST08Row))
    End Function


    ''' <summary>
    ''' Kept in step with the type NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            ' show row type for which this rowView is designed			
            Return GetType(AKTEST08View.AKTEST08RowView)
        End Get
    End Property
#End Region

#Region "TableView Definitions"

    '* TableView Definitions
    Public Class AKTEST08Table
        Inherits BaseTypes.P6.AKTE.AKTEST08View.AKTEST08Table


        ''' <summary>
        ''' Used by Clone, which needs a table without a parent. Protected, so outside code has to
        ''' supply an AKTE parent table.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As AKTEView.AKTETable)
            MyBase.New(parentTable)
        End Sub


        Public Overrides Function Clone() As Data.ModelTable
            Return Me.InitClone(New AKTEST08View.AKTEST08Table)
        End Function
        Protected Overrides Sub CreateChildTables()
            ' **************************************************************************
            ' ** Tabellen untergeordneter Views (Verwendung in Detailansichten)
            ' ** hier in richtiger Reihenfolge anordnen! (relevant für Card-Liste der
            ' ** Detailansicht der obersten ModelView)
            ' **************************************************************************

            Dim mt As AKTEST08ST01View.AKTEST08ST01Table
            ' The own detail table ST01 is created first, ahead of the BEN lookup tables.
            ' Reordering these lines reorders the detail card list.
            mt = New AKTEST08ST01View.AKTEST08ST01Table(Me)

            Dim mt2 As BaseTypes.P6.AKTE.AKTEST08View.BENABKOMMENTable
            mt2 = New BaseTypes.P6.AKTE.AKTEST08View.BENABKOMMENTable(Me)

            Dim mt3 As BaseTypes.P6.AKTE.AKTEST08View.BENSTATUSTable
            mt3 = New BaseTypes.P6.AKTE.AKTEST08View.BENSTATUSTable(Me)
        End Sub


        ''' <summary>
        ''' A Nothing parent gives the unbound view. AKTE rows select the child relation and
        ''' AKTEST08 rows select the self relation. Any other type goes to the base.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
            If parentRow Is Nothing Then
                '* create Lookup- or CodeLookup-View for this table
                Return New AKTEST08View(Me)
            ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
                Return New AKTEST08View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                Return New AKTEST08View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST08View.AKTEST08RowView Then
                Return New AKTEST08View(DirectCast(parentRow, AKTEST08View.AKTEST08RowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST08View.AKTEST08Table.AKTEST08Row Then
                Return New AKTEST08View(DirectCast(parentRow, AKTEST08View.AKTEST08Table.AKTEST08Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function



#Region "Create new Row"

        ''' <summary>
        ''' Every new row is passed through InitRow before it is returned.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return Me.InitRow(New AKTEST08View.AKTEST08Table.AKTEST08Row(Me))
        End Function


        'Return Type of Rows in this table
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST08View.AKTEST08Table.AKTEST08Row)
            End Get
        End Property

#End Region

#Region "Define tablespecific Row"
        ' Specific Row for this table. 
        ' Use this row to add code to this row. (ie Calclations,Manipulations, Validations)
        Public Class AKTEST08Row
            Inherits BaseTypes.P6.AKTE.AKTEST08View.AKTEST08Table.AKTEST08Row


            '* Befüllen der parent Table mit Datenzeilen (neu-wenn benötigt)
            Public Sub New(ByVal table As AKTEST08View.AKTEST08Table)
                ' The table passed in is the one that creates the row in NewRow.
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

    Public Class AKTEST08RowView
        Inherits BaseTypes.P6.AKTE.AKTEST08View.AKTEST08RowView


        ''' <summary>
        ''' container is the view holding this row. NewRow passes Me.
        ''' </summary>
        Public Sub New(ByVal container As AKTEST08View, ByVal innerRow As AKTEST08View.AKTEST08Table.AKTEST08Row)
            MyBase.New(container, innerRow)
        End Sub

        '* additional rowview fields and functions may be defined here
        '* -------------------------------------------------------------------

    End Class
#End Region

End Class
End Namespace
