' Defines the root of the IPFD model: a view, the root table and a row view, built when the
' document creates its main row container. Building an IPFDView from a document creates a new
' IPFDTable for that document. The table then constructs every first-level child table, and those
' construct their own children further down. The root table ignores parent arguments when a view
' is requested, while its own NewRow and the view's NewRow create and wrap rows as in the child
' views.
#Region "Imports directives"

Imports ObroFen.Data

#End Region

Namespace PI.IPFD

Public Class IPFDView
    Inherits BaseTypes.PI.IPFD.IPFDView

#Region "Custom code"

#End Region

#Region "Public statics, constants"

#End Region

#Region "Private statics, constants"

#End Region

    Public Sub New(ByVal document As IPFDDocument)
        ' Chains to the table constructor with a new IPFDTable bound to the document, so each view
        ' built this way gets its own root table.
        Me.New(New IPFDTable(document))
    End Sub

    Public Sub New(ByVal mt As IPFDTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' A view may also be parented by an IPFD row view or row of this same type.
    ''' </summary>
    Public Sub New(ByVal parentRow As IPFDRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As IPFDTable.IPFDRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            ' Returning True marks this view as fit for GUI-bound use.
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' CType throws InvalidCastException unless innerRow is an IPFDRow; Nothing passes through
        ' unchanged.
        Return New IPFDRowView(Me, CType(innerRow, IPFDTable.IPFDRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(IPFDRowView)
        End Get
    End Property

    Public Class IPFDTable
        Inherits BaseTypes.PI.IPFD.IPFDView.IPFDTable

#Region "Custom code"

#End Region

        ''' <summary>
        ''' Used by Clone to build a root table without a document.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal document As IPFDDocument)
            MyBase.New(document)
        End Sub

#Region "Public statics, constants"

#End Region

#Region "Private statics, constants"

#End Region

        ' Generic creator for IPFDTable
        Public Overrides Function Clone() As ModelTable
            ' The blank table is run through InitClone, and its result is returned.
            Return InitClone(New IPFDTable)
        End Function

        Protected Overrides Sub CreateChildTables()
            ' This is the root table, so we create all subsequent child tables
            Dim tmpchildtable As IPFDST01View.IPFDST01Table = New IPFDST01View.IPFDST01Table(Me)
            ' Seven tables in all get this table as parent. IPFDST01 and IPFDST02 come from their
            ' view classes, the two USERDAT tables are declared under IPFDView, and CUBEID, RECOID
            ' and CANA come directly from BaseTypes.
            Dim tmpchildtable1 As IPFDST02View.IPFDST02Table = New IPFDST02View.IPFDST02Table(Me)
            Dim tmpchildtable2 As IPFDView.USERDATZUIDBERTable = New IPFDView.USERDATZUIDBERTable(Me)
            Dim tmpchildtable3 As IPFDView.USERDATAENIDBERTable = New IPFDView.USERDATAENIDBERTable(Me)
            Dim tmpchildtable4 As BaseTypes.PI.IPFD.IPFDView.CUBEIDTable = New BaseTypes.PI.IPFD.IPFDView.CUBEIDTable(Me)
            Dim tmpchildtable5 As BaseTypes.PI.IPFD.IPFDView.RECOIDTable = New BaseTypes.PI.IPFD.IPFDView.RECOIDTable(Me)
            Dim tmpchildtable6 As BaseTypes.PI.IPFD.IPFDView.CANATable = New BaseTypes.PI.IPFD.IPFDView.CANATable(Me)
        End Sub

        ''' <summary>
        ''' Both arguments are ignored, so every request, with or without a parent row, gives a view
        ''' over the whole root table.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            Return New IPFDView(Me)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' Each new row is bound to this table and then passed through InitRow.
            Return InitRow(New IPFDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(IPFDRow)
            End Get
        End Property

        Public Class IPFDRow
            Inherits BaseTypes.PI.IPFD.IPFDView.IPFDTable.IPFDRow

#Region "Custom code"

#End Region

            Public Sub New(ByVal table As IPFDTable)
                MyBase.New(table)
            End Sub

#Region "Public statics, constants"

#End Region

#Region "Private statics, constants"

#End Region

        End Class

    End Class

    Public Class IPFDRowView
        Inherits BaseTypes.PI.IPFD.IPFDView.IPFDRowView

#Region "Custom code"

#End Region

#Region "Public statics, constants"

#End Region

#Region "Private statics, constants"

#End Region

        Public Sub New(ByVal container As IPFDView, ByVal innerRow As IPFDTable.IPFDRow)
            ' Called from the view's NewRow with that view as container and an already-cast
            ' IPFDRow.
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class

End Namespace
