' Wraps the BV_GERVBER data in GUI-capable typed classes over generated base types: a view, its
' table, the row class and a row-view wrapper. The table hangs below IDSFTable and builds six
' child tables from the base-type namespace. CreateView roots a view at the table or at an IDSF or
' BV_GERVBER parent row, chosen by runtime type. Option Strict On is set here, so added code needs
' explicit narrowing conversions.
Option Explicit On
Option Strict On

Imports PatConstants.Meldungen.P6
Imports ObroFen.Data

Namespace P6.IDSF
Public Class BV_GERVBERView
    Inherits BaseTypes.P6.IDSF.BV_GERVBERView

    ''' <summary>
    ''' Table-rooted form, used by CreateView when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As BV_GERVBERTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The parent-row overloads cover an IDSF record or a BV_GERVBER record, each as a row view or
    ''' as a raw row, so the view can sit below either through the relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As IDSFView.IDSFRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As IDSFView.IDSFTable.IDSFRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_GERVBERRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_GERVBERTable.BV_GERVBERRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' The explicit CType is required under Option Strict On. It throws InvalidCastException
        ' unless innerRow is a BV_GERVBERRow.
        Return New BV_GERVBERRowView(Me, CType(innerRow, BV_GERVBERTable.BV_GERVBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_GERVBERRowView)
        End Get
    End Property

    Public Class BV_GERVBERTable
        Inherits BaseTypes.P6.IDSF.BV_GERVBERView.BV_GERVBERTable

        ''' <summary>
        ''' Clone uses this constructor to make an unattached table before calling InitClone.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As IDSFView.IDSFTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ModelTable
            Return CType(InitClone(New BV_GERVBERTable), ModelTable)
        End Function

        Protected Overrides Sub CreateChildTables()

            ' Each of the six child tables is constructed with this table as its parent. They are
            ' base-type classes, so no derived overrides apply to them.
            Dim childTable As Object
            childTable = New BaseTypes.P6.IDSF.BV_GERVBERView.GERVBERTable(Me)
            childTable = New BaseTypes.P6.IDSF.BV_GERVBERView.GERVLDBERTable(Me)
            childTable = New BaseTypes.P6.IDSF.BV_GERVBERView.GERVINSTANZBERTable(Me)
            childTable = New BaseTypes.P6.IDSF.BV_GERVBERView.GERARTBERTable(Me)
            childTable = New BaseTypes.P6.IDSF.BV_GERVBERView.GERVGERICHTBERTable(Me)
            childTable = New BaseTypes.P6.IDSF.BV_GERVBERView.GERVKATEGORIEBERTable(Me)

        End Sub

        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            ' Nothing means a view rooted at this table with parentRelation unused. For example,
            ' an IDSFRowView parent becomes New BV_GERVBERView(rowView, parentRelation), and a
            ' BV_GERVBERRow parent selects its own overload. Any other row type is handled by the
            ' base class.
            If parentRow Is Nothing Then
                Return New BV_GERVBERView(Me)
            ElseIf TypeOf parentRow Is IDSFView.IDSFRowView Then
                Return New BV_GERVBERView(CType(parentRow, IDSFView.IDSFRowView), parentRelation)
            ElseIf TypeOf parentRow Is IDSFView.IDSFTable.IDSFRow Then
                Return New BV_GERVBERView(CType(parentRow, IDSFView.IDSFTable.IDSFRow), parentRelation)
            ElseIf TypeOf parentRow Is BV_GERVBERRowView Then
                Return New BV_GERVBERView(CType(parentRow, BV_GERVBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_GERVBERTable.BV_GERVBERRow Then
                Return New BV_GERVBERView(CType(parentRow, BV_GERVBERTable.BV_GERVBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' The new row is created with this table as its owner and passed through InitRow
            ' before it is returned.
            Return InitRow(New BV_GERVBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_GERVBERRow)
            End Get
        End Property

        Public Class BV_GERVBERRow
            Inherits BaseTypes.P6.IDSF.BV_GERVBERView.BV_GERVBERTable.BV_GERVBERRow

            Public Sub New(ByVal table As BV_GERVBERTable)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    Public Class BV_GERVBERRowView
        Inherits BaseTypes.P6.IDSF.BV_GERVBERView.BV_GERVBERRowView

        Public Sub New(ByVal container As BV_GERVBERView, ByVal innerRow As BV_GERVBERTable.BV_GERVBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class
End Namespace
