' Specializes a base-library view over a table that sits under USERPSWD rows, so the tables, rows
' and row views it creates are the concrete nested types declared here. A view wraps either a
' whole table or a parent row plus a ModelRelation, and the nested table's CreateView picks which
' one from the parent row's runtime type. The table's NewRow makes strong table rows, and the
' view's NewRow wraps each of them in a row view.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Imports PO7DataClassLibrary.BaseTypes
Imports PO7DataClassLibrary.BaseTypes.PS.USERPSWD
Namespace PS.USERPSWD
Public Class EXCLCNSTPROFILEBERView
    Inherits PO7DataClassLibrary.BaseTypes.PS.USERPSWD.EXCLCNSTPROFILEBERView

#Region "P-Constructors"
    ''' <summary>
    ''' Used by CreateView when no parent row is given, giving a view over the whole table.
    ''' </summary>
    Public Sub New(ByVal mt As EXCLCNSTPROFILEBERTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The parent-row constructors pass only the row and the relation to the base; no table
    ''' reference travels with them.
    ''' </summary>
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.PS.USERPSWD.USERPSWDView.USERPSWDRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As PO7DataClassLibrary.PS.USERPSWD.USERPSWDView.USERPSWDTable.USERPSWDRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As EXCLCNSTPROFILEBERRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As EXCLCNSTPROFILEBERTable.EXCLCNSTPROFILEBERRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region

#Region "P-View Overridables"
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' CType throws InvalidCastException when innerRow is not an EXCLCNSTPROFILEBERRow, so only
    ''' rows made by the nested table below may be wrapped here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New EXCLCNSTPROFILEBERRowView(Me, CType(innerRow, EXCLCNSTPROFILEBERTable.EXCLCNSTPROFILEBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(EXCLCNSTPROFILEBERRowView)
        End Get
    End Property
#End Region

#Region "P-InnerTable Strong"
    ''' <summary>
    ''' Shadows hides the base view's nested table of the same name, so EXCLCNSTPROFILEBERTable
    ''' inside this view means this derived class.
    ''' </summary>
    Public Shadows Class EXCLCNSTPROFILEBERTable
        Inherits PO7DataClassLibrary.BaseTypes.PS.USERPSWD.EXCLCNSTPROFILEBERView.EXCLCNSTPROFILEBERTable

#Region "P-DefaultConstructor"
        ''' <summary>
        ''' Protected and empty, so outside code cannot make a parentless table; Clone uses it.
        ''' </summary>
        Protected Sub New()

        End Sub
#End Region

#Region "P-ParentChildrenConstructor"

        Public Sub New(ByVal parentTable As PO7DataClassLibrary.PS.USERPSWD.USERPSWDView.USERPSWDTable)
            MyBase.New(parentTable)
        End Sub

#End Region

#Region "P-Public Overridables"
        ''' <summary>
        ''' Passing a fresh instance of this class to InitClone keeps the clone's type derived
        ''' rather than the base table type.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New EXCLCNSTPROFILEBERTable)
        End Function

        ''' <summary>
        ''' First matching branch wins: Nothing yields a view over this table, the four known row
        ''' types yield a view tied to that row through parentRelation, and any other row goes to
        ''' the base CreateView. A USERPSWDTable.USERPSWDRow, for example, reaches the third branch
        ''' and builds the view without Me.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If (parentRow Is Nothing) Then
                Return New EXCLCNSTPROFILEBERView(Me)
            ElseIf (TypeOf parentRow Is PO7DataClassLibrary.PS.USERPSWD.USERPSWDView.USERPSWDRowView) Then
                Return New EXCLCNSTPROFILEBERView(CType(parentRow, PO7DataClassLibrary.PS.USERPSWD.USERPSWDView.USERPSWDRowView), parentRelation)
            ElseIf (TypeOf parentRow Is PO7DataClassLibrary.PS.USERPSWD.USERPSWDView.USERPSWDTable.USERPSWDRow) Then
                Return New EXCLCNSTPROFILEBERView(CType(parentRow, PO7DataClassLibrary.PS.USERPSWD.USERPSWDView.USERPSWDTable.USERPSWDRow), parentRelation)
            ElseIf (TypeOf parentRow Is EXCLCNSTPROFILEBERView.EXCLCNSTPROFILEBERRowView) Then
                Return New EXCLCNSTPROFILEBERView(CType(parentRow, EXCLCNSTPROFILEBERView.EXCLCNSTPROFILEBERRowView), parentRelation)
            ElseIf (TypeOf parentRow Is EXCLCNSTPROFILEBERView.EXCLCNSTPROFILEBERTable.EXCLCNSTPROFILEBERRow) Then
                Return New EXCLCNSTPROFILEBERView(CType(parentRow, EXCLCNSTPROFILEBERView.EXCLCNSTPROFILEBERTable.EXCLCNSTPROFILEBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return MyBase.InitRow(New EXCLCNSTPROFILEBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(EXCLCNSTPROFILEBERRow)
            End Get
        End Property
#End Region

#Region "P-Row Strong"
        Public Class EXCLCNSTPROFILEBERRow
            Inherits PO7DataClassLibrary.BaseTypes.PS.USERPSWD.EXCLCNSTPROFILEBERView.EXCLCNSTPROFILEBERTable.EXCLCNSTPROFILEBERRow

#Region "P-ParentChildrenConstructor"
            Public Sub New(ByVal table As EXCLCNSTPROFILEBERTable)
                MyBase.New(table)
            End Sub

#End Region

        End Class

#End Region

    End Class
#End Region

#Region "P-Row View Strong"
    Public Class EXCLCNSTPROFILEBERRowView

        Inherits PO7DataClassLibrary.BaseTypes.PS.USERPSWD.EXCLCNSTPROFILEBERView.EXCLCNSTPROFILEBERRowView

#Region "P-MustOverride Overridables"
        ''' <summary>
        ''' Called from the view's NewRow with the view itself as container and the already cast
        ''' table row.
        ''' </summary>
        Public Sub New(ByVal container As EXCLCNSTPROFILEBERView, ByVal innerRow As EXCLCNSTPROFILEBERTable.EXCLCNSTPROFILEBERRow)
            MyBase.New(container, innerRow)
        End Sub

#End Region

    End Class
#End Region

End Class
End Namespace
