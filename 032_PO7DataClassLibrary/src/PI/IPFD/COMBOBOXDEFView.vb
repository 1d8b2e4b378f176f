' Models the COMBOBOXDEF rows that sit under IPFDST01 as a view, a table and a row view, and
' builds the three COMBOBOXDEF_VALUEST child tables beneath them. A row is created by the table's
' NewRow and then wrapped by the view's NewRow, so each row view belongs to the view that made it.
' When a view is requested, the table compares the parent row's runtime type with IPFDST01 rows,
' IPFDST01 row views and its own row types. It then calls the matching constructor. Each class
' overrides a BaseTypes class of the same name.
#Region "Imports directives"

Imports ObroFen.Data

#End Region

Namespace PI.IPFD

Public Class COMBOBOXDEFView
    Inherits BaseTypes.PI.IPFD.COMBOBOXDEFView

#Region "Custom code"

#End Region

#Region "Public statics, constants"

#End Region

#Region "Private statics, constants"

#End Region

    ''' <summary>
    ''' Builds a view over the whole given table, with no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEFTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The parent can be an IPFDST01 row view or row, or a COMBOBOXDEF row view or row. Each
    ''' overload only forwards to the base with the relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As IPFDST01View.IPFDST01RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As IPFDST01View.IPFDST01Table.IPFDST01Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEFRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            ' Returning True marks this view as fit for GUI-bound use.
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' CType throws InvalidCastException unless innerRow is a COMBOBOXDEFRow, so only rows of
        ' this table can be wrapped.
        Return New COMBOBOXDEFRowView(Me, CType(innerRow, COMBOBOXDEFTable.COMBOBOXDEFRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            ' Must stay the same type that NewRow constructs.
            Return GetType(COMBOBOXDEFRowView)
        End Get
    End Property

    Public Class COMBOBOXDEFTable
        Inherits BaseTypes.PI.IPFD.COMBOBOXDEFView.COMBOBOXDEFTable

#Region "Custom code"

#End Region

        ''' <summary>
        ''' Parameterless so Clone can create a parentless instance for InitClone to fill.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As IPFDST01View.IPFDST01Table)
            MyBase.New(parentTable)
        End Sub

#Region "Public statics, constants"

#End Region

#Region "Private statics, constants"

#End Region

        ' Generic creator for COMBOBOXDEFTable
        Public Overrides Function Clone() As ModelTable
            ' Clone builds a blank table from the protected constructor and returns whatever
            ' InitClone yields.
            Return InitClone(New COMBOBOXDEFTable)
        End Function

        ''' <summary>
        ''' Builds the 00, 01 and 02 COMBOBOXDEF_VALUEST child tables, each with this table as its
        ''' parent. A new child table needs one more construction line here, and its constructor
        ''' must accept a COMBOBOXDEFTable.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim tmpchildtable3 As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table = New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
            Dim tmpchildtable4 As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table = New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
            Dim tmpchildtable5 As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table = New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
        End Sub

        ''' <summary>
        ''' Row views are tested before plain rows for each parent type. For example, an
        ''' IPFDST01RowView parent gets the second branch, and Nothing gives an unparented view. Any
        ''' unlisted type goes to the base CreateView.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return New COMBOBOXDEFView(Me)
            ElseIf TypeOf (parentRow) Is IPFDST01View.IPFDST01RowView Then
                Return New COMBOBOXDEFView(DirectCast(parentRow, IPFDST01View.IPFDST01RowView), parentRelation)
            ElseIf TypeOf (parentRow) Is IPFDST01View.IPFDST01Table.IPFDST01Row Then
                Return New COMBOBOXDEFView(DirectCast(parentRow, IPFDST01View.IPFDST01Table.IPFDST01Row), parentRelation)
            ElseIf TypeOf (parentRow) Is COMBOBOXDEFRowView Then
                Return New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFRowView), parentRelation)
            ElseIf TypeOf (parentRow) Is COMBOBOXDEFTable.COMBOBOXDEFRow Then
                Return New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' The new row is bound to this table and passed through InitRow before it is returned.
            Return InitRow(New COMBOBOXDEFRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(COMBOBOXDEFRow)
            End Get
        End Property

        Public Class COMBOBOXDEFRow
            Inherits BaseTypes.PI.IPFD.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow

#Region "Custom code"

#End Region

            Public Sub New(ByVal table As COMBOBOXDEFTable)
                MyBase.New(table)
            End Sub

#Region "Public statics, constants"

#End Region

#Region "Private statics, constants"

#End Region

        End Class

    End Class

    Public Class COMBOBOXDEFRowView
        Inherits BaseTypes.PI.IPFD.COMBOBOXDEFView.COMBOBOXDEFRowView

#Region "Custom code"

#End Region

#Region "Public statics, constants"

#End Region

#Region "Private statics, constants"

#End Region

        Public Sub New(ByVal container As COMBOBOXDEFView, ByVal innerRow As COMBOBOXDEFTable.COMBOBOXDEFRow)
            ' Called from the view's NewRow with that view as container and an already-cast table
            ' row.
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class

End Namespace
