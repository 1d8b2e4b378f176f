#Region "Imports"

Imports ObroFen
Imports ObroFen.ModelDBDefinitions
Imports ObroFen.Data



#End Region

Namespace PO.TODO

#Region "TODOST05View Definition"
Public Class TODOST05View
    Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST05View

#Region "Constructors"


    ''' <summary>
    ''' View over the whole table without a parent row, as CreateView builds it when parentRow is
    ''' Nothing.
    ''' </summary>
    Public Sub New(mt As TODOST05Table)
        MyBase.New(mt)
    End Sub

    Public Sub New(parentRow As PO7DataClassLibrary.PO.TODO.TODOView.TODORowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As PO7DataClassLibrary.PO.TODO.TODOView.TODOTable.TODORow, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As TODOST05RowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As TODOST05Table.TODOST05Row, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region

#Region "Properties "

    Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            ' Always True for this view, regardless of the base class.
            Return True
        End Get
    End Property


#End Region

#Region "Methods"

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

        Return New TODOST05RowView(Me, innerRow)
    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            ' Must name the same class NewRow returns.
            Return GetType(TODOST05RowView)
        End Get
    End Property

#End Region

#Region "TODOST05Table Definition"

    Public Class TODOST05Table
        Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST05View.TODOST05Table

#Region "Constructors"

        ''' <summary>
        ''' Used by Clone so the copy starts with no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(parentTable As PO7DataClassLibrary.PO.TODO.TODOView.TODOTable)
            MyBase.New(parentTable)
        End Sub

#End Region

#Region "Methods"
        Public Overloads Overrides Function Clone() As ModelTable

            ' Starting from the parameterless constructor keeps the clone as this derived class;
            ' the clone is whatever InitClone returns.
            Return InitClone(New TODOST05Table)

        End Function

        ''' <summary>
        ''' Builds the child tables with this table as their parent. The sub-entry table is the
        ''' derived class from this namespace, so it gets the overrides in its own file. ADRSIDTable
        ''' is the base-type class and gets none of those overrides.
        ''' </summary>
        Protected Overloads Overrides Sub CreateChildTables()

            Dim NewTodost05st01 As New PO7DataClassLibrary.PO.TODO.TODOST05ST01View.TODOST05ST01Table(Me)
            Dim NewAdrsid As New PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST05View.ADRSIDTable(Me)

        End Sub

        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView

            If parentRow Is Nothing Then

                Return New TODOST05View(Me)

            ElseIf TypeOf parentRow Is PO7DataClassLibrary.PO.TODO.TODOView.TODORowView Then

                Return New TODOST05View(CType(parentRow, PO7DataClassLibrary.PO.TODO.TODOView.TODORowView), parentRelation)

            ElseIf TypeOf parentRow Is PO7DataClassLibrary.PO.TODO.TODOView.TODOTable.TODORow Then

                Return New TODOST05View(CType(parentRow, PO7DataClassLibrary.PO.TODO.TODOView.TODOTable.TODORow), parentRelation)

            ElseIf TypeOf parentRow Is TODOST05RowView Then

                Return New TODOST05View(CType(parentRow, TODOST05RowView), parentRelation)

            ElseIf TypeOf parentRow Is TODOST05Table.TODOST05Row Then

                Return New TODOST05View(CType(parentRow, TODOST05Table.TODOST05Row), parentRelation)

            Else

                ' Row kinds not matched above are left to the base implementation.
                Return MyBase.CreateView(parentRelation, parentRow)

            End If

        End Function


        Public Overrides Function NewRow() As ModelRowBase

            ' Binds the new row to this table, lets InitRow prepare it, and returns that result.
            Return InitRow(New TODOST05Row(Me))

        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' Kept in step with the class NewRow creates.
                Return GetType(TODOST05Row)
            End Get
        End Property

#End Region

#Region "TODOST05Row Definition"

        ''' <summary>
        ''' Only a constructor is added; row behaviour is inherited from the base-type row.
        ''' </summary>
        Public Class TODOST05Row
            Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST05View.TODOST05Table.TODOST05Row

#Region "Constructors"

            Public Sub New(table As TODOST05Table)
                MyBase.New(table)
            End Sub

#End Region

        End Class

#End Region

    End Class

#End Region

#Region "TODOST05Row Definition"

    ''' <summary>
    ''' Row view created by the view's NewRow, pairing the container view with one inner row.
    ''' </summary>
    Public Class TODOST05RowView
        Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST05View.TODOST05RowView

#Region "Constructors"

        Public Sub New(container As TODOST05View, ByVal innerRow As PO7DataClassLibrary.PO.TODO.TODOST05View.TODOST05Table.TODOST05Row)
            MyBase.New(container, innerRow)
        End Sub

#End Region

    End Class

#End Region

End Class
#End Region

End Namespace
