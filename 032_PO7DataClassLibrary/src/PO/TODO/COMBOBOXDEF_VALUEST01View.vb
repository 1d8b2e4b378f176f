' Supplies the concrete view, table and row classes for COMBOBOXDEF_VALUEST01 by deriving each
' from its counterpart under PO7DataClassLibrary.BaseTypes and overriding only the factory
' members. The table's CreateView picks a view constructor from the run-time type of the parent
' row, and the view's NewRow wraps each inner table row in a COMBOBOXDEF_VALUEST01RowView. RowType
' on the view and on the table names the class that the matching NewRow builds, so each pair must
' change together. A parent may be a COMBOBOXDEF row or a COMBOBOXDEF_VALUEST01 row, each in
' plain-row or row-view form.
#Region "Imports"

Imports ObroFen
Imports ObroFen.ModelDBDefinitions
Imports ObroFen.Data



#End Region

Namespace PO.TODO

#Region "COMBOBOXDEF_VALUEST01View Definition"
Public Class COMBOBOXDEF_VALUEST01View
    Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.COMBOBOXDEF_VALUEST01View

#Region "Constructors"


    ''' <summary>
    ''' View over a whole table with no parent row; CreateView uses it when parentRow is Nothing.
    ''' </summary>
    Public Sub New(mt As COMBOBOXDEF_VALUEST01Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' This constructor and the next one build a view under a COMBOBOXDEF parent, taking either its
    ''' row view or its plain table row along with the relation that links the two.
    ''' </summary>
    Public Sub New(parentRow As PO7DataClassLibrary.PO.TODO.COMBOBOXDEFView.COMBOBOXDEFRowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As PO7DataClassLibrary.PO.TODO.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' The parent is a row of this same type, so these two constructors let COMBOBOXDEF_VALUEST01
    ''' rows nest under each other through the given relation.
    ''' </summary>
    Public Sub New(parentRow As COMBOBOXDEF_VALUEST01RowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region

#Region "Properties "

    Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property


#End Region

#Region "Methods"

    ''' <summary>
    ''' innerRow arrives as ModelRowBase but the row-view constructor wants a
    ''' COMBOBOXDEF_VALUEST01Row, so the conversion happens at run time and any other row type
    ''' raises InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

        Return New COMBOBOXDEF_VALUEST01RowView(Me, innerRow)
    End Function

    ''' <summary>
    ''' Must name the class that NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(COMBOBOXDEF_VALUEST01RowView)
        End Get
    End Property

#End Region

#Region "COMBOBOXDEF_VALUEST01Table Definition"

    Public Class COMBOBOXDEF_VALUEST01Table
        Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table

#Region "Constructors"

        ''' <summary>
        ''' Protected and parameterless so that Clone can build an empty instance before it is
        ''' handed to InitClone.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(parentTable As PO7DataClassLibrary.PO.TODO.COMBOBOXDEFView.COMBOBOXDEFTable)
            MyBase.New(parentTable)
        End Sub

#End Region

#Region "Methods"
        Public Overloads Overrides Function Clone() As ModelTable

            Return InitClone(New COMBOBOXDEF_VALUEST01Table)

        End Function

        ''' <summary>
        ''' The branches are tested in order, and each known parent type is cast to pick the
        ''' matching view constructor. For example, a COMBOBOXDEFTable.COMBOBOXDEFRow fails the
        ''' first two tests, matches the third, and produces a view built through the constructor
        ''' that takes that row and parentRelation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView

            ' With no parent, the view covers this table itself and parentRelation is not used.
            If parentRow Is Nothing Then

                Return New COMBOBOXDEF_VALUEST01View(Me)

            ElseIf TypeOf parentRow Is PO7DataClassLibrary.PO.TODO.COMBOBOXDEFView.COMBOBOXDEFRowView Then

                Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, PO7DataClassLibrary.PO.TODO.COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)

            ElseIf TypeOf parentRow Is PO7DataClassLibrary.PO.TODO.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then

                Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, PO7DataClassLibrary.PO.TODO.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)

            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01RowView Then

                Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEF_VALUEST01RowView), parentRelation)

            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row Then

                Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)

            Else

                ' Any parent type not listed above is handed to the base implementation unchanged.
                Return MyBase.CreateView(parentRelation, parentRow)

            End If

        End Function


        ''' <summary>
        ''' The new row is passed through InitRow from the base before it is returned.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase

            Return InitRow(New COMBOBOXDEF_VALUEST01Row(Me))

        End Function

        ''' <summary>
        ''' Kept in step with NewRow above.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST01Row)
            End Get
        End Property

#End Region

#Region "COMBOBOXDEF_VALUEST01Row Definition"

        Public Class COMBOBOXDEF_VALUEST01Row
            Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row

#Region "Constructors"

            Public Sub New(table As COMBOBOXDEF_VALUEST01Table)
                MyBase.New(table)
            End Sub

#End Region

        End Class

#End Region

    End Class

#End Region

#Region "COMBOBOXDEF_VALUEST01Row Definition"

    Public Class COMBOBOXDEF_VALUEST01RowView
        Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView

#Region "Constructors"

        ''' <summary>
        ''' Wraps a table row for display inside the container view.
        ''' </summary>
        Public Sub New(container As COMBOBOXDEF_VALUEST01View, ByVal innerRow As PO7DataClassLibrary.PO.TODO.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row)
            MyBase.New(container, innerRow)
        End Sub

#End Region

    End Class

#End Region

End Class
#End Region

End Namespace
