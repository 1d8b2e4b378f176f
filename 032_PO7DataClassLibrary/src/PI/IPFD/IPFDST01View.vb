' Models the IPFDST01 rows that sit under the root IPFD table as a view, a table and a row view.
' Its table builds the COMBOBOXDEF and COMBOVARFIELD tables beneath it. The table creates raw
' rows, and the view's NewRow wraps each one in a row view owned by that view. CreateView checks
' the parent row's runtime type against IPFD rows, IPFD row views and IPFDST01's own row types,
' then calls the constructor for that exact type. Each class overrides a same-named BaseTypes
' class.
#Region "Imports directives"

Imports ObroFen.Data

#End Region

Namespace PI.IPFD

Public Class IPFDST01View
    Inherits BaseTypes.PI.IPFD.IPFDST01View

#Region "Custom code"

#End Region

#Region "Public statics, constants"

#End Region

#Region "Private statics, constants"

#End Region

    ''' <summary>
    ''' Gives a view over the whole given table, with no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As IPFDST01Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The parent can be an IPFD row view or row, or an IPFDST01 row view or row. Each overload
    ''' just forwards to the base with its relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As IPFDView.IPFDRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As IPFDView.IPFDTable.IPFDRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As IPFDST01RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As IPFDST01Table.IPFDST01Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            ' Returning True marks this view as fit for GUI-bound use.
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' CType throws InvalidCastException unless innerRow is an IPFDST01Row, so only rows of
        ' this table are wrapped.
        Return New IPFDST01RowView(Me, CType(innerRow, IPFDST01Table.IPFDST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            ' Must stay the type that NewRow constructs.
            Return GetType(IPFDST01RowView)
        End Get
    End Property

    Public Class IPFDST01Table
        Inherits BaseTypes.PI.IPFD.IPFDST01View.IPFDST01Table

#Region "Custom code"

#End Region

        ''' <summary>
        ''' Lets Clone create a parentless instance for InitClone to fill.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As IPFDView.IPFDTable)
            MyBase.New(parentTable)
        End Sub

#Region "Public statics, constants"

#End Region

#Region "Private statics, constants"

#End Region

        ' Generic creator for IPFDST01Table
        Public Overrides Function Clone() As ModelTable
            ' A blank table from the protected constructor goes through InitClone, and that result
            ' is returned.
            Return InitClone(New IPFDST01Table)
        End Function

        ''' <summary>
        ''' Builds two child tables with this table as parent. COMBOBOXDEFTable comes from its
        ''' derived view class, and COMBOVARFIELDTable is taken directly from BaseTypes. Each
        ''' child's constructor must accept an IPFDST01Table.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim tmpchildtable2 As COMBOBOXDEFView.COMBOBOXDEFTable = New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
            Dim tmpchildtable3 As BaseTypes.PI.IPFD.IPFDST01View.COMBOVARFIELDTable = New BaseTypes.PI.IPFD.IPFDST01View.COMBOVARFIELDTable(Me)
        End Sub

        ''' <summary>
        ''' Nothing yields an unparented view. For example, an IPFDView.IPFDRowView parent matches
        ''' the second branch and is paired with parentRelation. Any type not tested here is passed
        ''' to the base CreateView.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return New IPFDST01View(Me)
            ElseIf TypeOf (parentRow) Is IPFDView.IPFDRowView Then
                Return New IPFDST01View(DirectCast(parentRow, IPFDView.IPFDRowView), parentRelation)
            ElseIf TypeOf (parentRow) Is IPFDView.IPFDTable.IPFDRow Then
                Return New IPFDST01View(DirectCast(parentRow, IPFDView.IPFDTable.IPFDRow), parentRelation)
            ElseIf TypeOf (parentRow) Is IPFDST01RowView Then
                Return New IPFDST01View(DirectCast(parentRow, IPFDST01RowView), parentRelation)
            ElseIf TypeOf (parentRow) Is IPFDST01Table.IPFDST01Row Then
                Return New IPFDST01View(DirectCast(parentRow, IPFDST01Table.IPFDST01Row), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' The new row is bound to this table and passed through InitRow.
            Return InitRow(New IPFDST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(IPFDST01Row)
            End Get
        End Property

        Public Class IPFDST01Row
            Inherits BaseTypes.PI.IPFD.IPFDST01View.IPFDST01Table.IPFDST01Row

#Region "Custom code"

#End Region

            Public Sub New(ByVal table As IPFDST01Table)
                MyBase.New(table)
            End Sub

#Region "Public statics, constants"

#End Region

#Region "Private statics, constants"

#End Region

        End Class

    End Class

    Public Class IPFDST01RowView
        Inherits BaseTypes.PI.IPFD.IPFDST01View.IPFDST01RowView

#Region "Custom code"

#End Region

#Region "Public statics, constants"

#End Region

#Region "Private statics, constants"

#End Region

        Public Sub New(ByVal container As IPFDST01View, ByVal innerRow As IPFDST01Table.IPFDST01Row)
            ' Called from the view's NewRow with that view as container and a table row already
            ' cast to IPFDST01Row.
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class

End Namespace
