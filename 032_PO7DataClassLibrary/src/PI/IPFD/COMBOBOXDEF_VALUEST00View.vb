' Wraps the COMBOBOXDEF_VALUEST00 rows under COMBOBOXDEF in three types: a view, a nested table
' that creates rows, clones and views, and a row view that ties one table row to its view. The
' table's NewRow makes the raw row, and the view's NewRow wraps it, so each row view carries its
' owning view. CreateView matches the runtime type of the parent row against COMBOBOXDEF rows,
' COMBOBOXDEF row views and this type's own rows, then calls the constructor taking that exact
' type. Every class overrides the BaseTypes class of the same name, so the base types can create
' these derived types.
#Region "Imports directives"

Imports ObroFen.Data

#End Region

Namespace PI.IPFD

Public Class COMBOBOXDEF_VALUEST00View
    Inherits BaseTypes.PI.IPFD.COMBOBOXDEF_VALUEST00View

#Region "Custom code"

#End Region

#Region "Public statics, constants"

#End Region

#Region "Private statics, constants"

#End Region

    ''' <summary>
    ''' Gives a view over the entire table with no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST00Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The overloads differ only in parent type, so CreateView can pass a COMBOBOXDEF parent, or a
    ''' parent of this same type, already cast.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            ' Returning True marks this view as fit for GUI-bound use.
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' CType throws InvalidCastException for a row that is not a COMBOBOXDEF_VALUEST00Row;
        ' Nothing passes through as Nothing.
        Return New COMBOBOXDEF_VALUEST00RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            ' Kept equal to the type NewRow constructs.
            Return GetType(COMBOBOXDEF_VALUEST00RowView)
        End Get
    End Property

    Public Class COMBOBOXDEF_VALUEST00Table
        Inherits BaseTypes.PI.IPFD.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table

#Region "Custom code"

#End Region

        ''' <summary>
        ''' Needed by Clone, which must create an instance without a parent table.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
            MyBase.New(parentTable)
        End Sub

#Region "Public statics, constants"

#End Region

#Region "Private statics, constants"

#End Region

        ' Generic creator for COMBOBOXDEF_VALUEST00Table
        Public Overrides Function Clone() As ModelTable
            ' The blank instance is handed to InitClone, and its result is the clone returned.
            Return InitClone(New COMBOBOXDEF_VALUEST00Table)
        End Function

        ''' <summary>
        ''' Tests parentRow's runtime type in order. Nothing gives an unparented view of the whole
        ''' table. A COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow parent, for instance, takes the
        ''' third branch with parentRelation. Types not listed are left to the base CreateView.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return New COMBOBOXDEF_VALUEST00View(Me)
            ElseIf TypeOf (parentRow) Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
            ElseIf TypeOf (parentRow) Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
            ElseIf TypeOf (parentRow) Is COMBOBOXDEF_VALUEST00RowView Then
                Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00RowView), parentRelation)
            ElseIf TypeOf (parentRow) Is COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row Then
                Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' Each new row is built against this table and then run through InitRow.
            Return InitRow(New COMBOBOXDEF_VALUEST00Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST00Row)
            End Get
        End Property

        Public Class COMBOBOXDEF_VALUEST00Row
            Inherits BaseTypes.PI.IPFD.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row

#Region "Custom code"

#End Region

            Public Sub New(ByVal table As COMBOBOXDEF_VALUEST00Table)
                MyBase.New(table)
            End Sub

#Region "Public statics, constants"

#End Region

#Region "Private statics, constants"

#End Region

        End Class

    End Class

    Public Class COMBOBOXDEF_VALUEST00RowView
        Inherits BaseTypes.PI.IPFD.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView

#Region "Custom code"

#End Region

#Region "Public statics, constants"

#End Region

#Region "Private statics, constants"

#End Region

        Public Sub New(ByVal container As COMBOBOXDEF_VALUEST00View, ByVal innerRow As COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row)
            ' Only the view's NewRow calls this, with itself as container and an already-cast
            ' table row.
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class

End Namespace
