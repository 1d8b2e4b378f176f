' Supplies the concrete view, table and row classes for COMBOBOXDEF_VALUEST02, each derived from
' its BaseTypes counterpart, with the same shape as the COMBOBOXDEF_VALUEST01 classes. The table's
' CreateView chooses a view constructor by testing the parent row's run-time type, and the view's
' NewRow turns inner table rows into COMBOBOXDEF_VALUEST02RowView objects. Both RowType properties
' must keep naming the classes their NewRow methods build. A parent can be a COMBOBOXDEF row or a
' COMBOBOXDEF_VALUEST02 row, each in plain-row or row-view form.
#Region "Imports"

Imports ObroFen
Imports ObroFen.ModelDBDefinitions
Imports ObroFen.Data



#End Region

Namespace PO.TODO

#Region "COMBOBOXDEF_VALUEST02View Definition"
Public Class COMBOBOXDEF_VALUEST02View
    Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.COMBOBOXDEF_VALUEST02View

#Region "Constructors"


    ''' <summary>
    ''' Builds a root view over the table; CreateView calls it when there is no parent row.
    ''' </summary>
    Public Sub New(mt As COMBOBOXDEF_VALUEST02Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' This constructor and the next one attach the view under a COMBOBOXDEF parent, given as a row
    ''' view or as a table row, through the supplied relation.
    ''' </summary>
    Public Sub New(parentRow As PO7DataClassLibrary.PO.TODO.COMBOBOXDEFView.COMBOBOXDEFRowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As PO7DataClassLibrary.PO.TODO.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' The parent has this view's own row type, so these two constructors let COMBOBOXDEF_VALUEST02
    ''' rows be children of one another.
    ''' </summary>
    Public Sub New(parentRow As COMBOBOXDEF_VALUEST02RowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, relation As ModelRelation)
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
    ''' innerRow is converted to COMBOBOXDEF_VALUEST02Row at run time when the constructor is
    ''' called, so a row of any other type raises InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

        Return New COMBOBOXDEF_VALUEST02RowView(Me, innerRow)
    End Function

    ''' <summary>
    ''' Has to match the type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(COMBOBOXDEF_VALUEST02RowView)
        End Get
    End Property

#End Region

#Region "COMBOBOXDEF_VALUEST02Table Definition"

    Public Class COMBOBOXDEF_VALUEST02Table
        Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table

#Region "Constructors"

        ''' <summary>
        ''' The parameterless constructor is protected so that Clone, rather than outside callers,
        ''' can make a bare table for InitClone.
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

            Return InitClone(New COMBOBOXDEF_VALUEST02Table)

        End Function

        ''' <summary>
        ''' Checks run top to bottom, and the first type match casts parentRow and picks the view
        ''' constructor. For example, a COMBOBOXDEF_VALUEST02RowView skips the Nothing test and both
        ''' COMBOBOXDEF tests, then matches the fourth and gives a nested view of the same type.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView

            ' A Nothing parent gives a root view over this table, and parentRelation is ignored.
            If parentRow Is Nothing Then

                Return New COMBOBOXDEF_VALUEST02View(Me)

            ElseIf TypeOf parentRow Is PO7DataClassLibrary.PO.TODO.COMBOBOXDEFView.COMBOBOXDEFRowView Then

                Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, PO7DataClassLibrary.PO.TODO.COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)

            ElseIf TypeOf parentRow Is PO7DataClassLibrary.PO.TODO.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then

                Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, PO7DataClassLibrary.PO.TODO.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)

            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02RowView Then

                Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02RowView), parentRelation)

            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then

                Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation)

            Else

                ' Parent types outside the four handled here fall back to the base CreateView.
                Return MyBase.CreateView(parentRelation, parentRow)

            End If

        End Function


        ''' <summary>
        ''' InitRow from the base receives the fresh row before the caller gets it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase

            Return InitRow(New COMBOBOXDEF_VALUEST02Row(Me))

        End Function

        ''' <summary>
        ''' Must match the class that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST02Row)
            End Get
        End Property

#End Region

#Region "COMBOBOXDEF_VALUEST02Row Definition"

        Public Class COMBOBOXDEF_VALUEST02Row
            Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row

#Region "Constructors"

            Public Sub New(table As COMBOBOXDEF_VALUEST02Table)
                MyBase.New(table)
            End Sub

#End Region

        End Class

#End Region

    End Class

#End Region

#Region "COMBOBOXDEF_VALUEST02Row Definition"

    Public Class COMBOBOXDEF_VALUEST02RowView
        Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView

#Region "Constructors"

        ''' <summary>
        ''' Pairs the container view with the table row it presents.
        ''' </summary>
        Public Sub New(container As COMBOBOXDEF_VALUEST02View, ByVal innerRow As PO7DataClassLibrary.PO.TODO.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row)
            MyBase.New(container, innerRow)
        End Sub

#End Region

    End Class

#End Region

End Class
#End Region

End Namespace
