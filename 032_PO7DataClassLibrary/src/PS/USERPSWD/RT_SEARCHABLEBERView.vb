' Binds the RT_SEARCHABLEBER table, row and row view of the base library to concrete derived
' classes, so code holding this view works with the types declared here. The nested table is
' created under a USERPSWD table, hands out strong rows through NewRow and builds views through
' CreateView; the view in turn wraps each table row in a row view through its own NewRow. Cloning
' depends on the protected parameterless table constructor.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Imports PO7DataClassLibrary.BaseTypes
Imports PO7DataClassLibrary.BaseTypes.PS.USERPSWD
Namespace PS.USERPSWD
Public Class RT_SEARCHABLEBERView
    Inherits PO7DataClassLibrary.BaseTypes.PS.USERPSWD.RT_SEARCHABLEBERView

#Region "P-Constructors"
    Public Sub New(ByVal mt As RT_SEARCHABLEBERTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As PO7DataClassLibrary.PS.USERPSWD.USERPSWDView.USERPSWDRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Accepts a bare USERPSWD table row rather than its row view; CreateView sends that case here.
    ''' </summary>
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.PS.USERPSWD.USERPSWDView.USERPSWDTable.USERPSWDRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As RT_SEARCHABLEBERRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As RT_SEARCHABLEBERTable.RT_SEARCHABLEBERRow, ByVal relation As ModelRelation)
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
    ''' Casts innerRow to the nested row type and pairs it with this view; a row of any other type
    ''' makes the cast throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New RT_SEARCHABLEBERRowView(Me, CType(innerRow, RT_SEARCHABLEBERTable.RT_SEARCHABLEBERRow))
    End Function

    ''' <summary>
    ''' Reports the row view class that NewRow above builds, so the two must be changed together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(RT_SEARCHABLEBERRowView)
        End Get
    End Property
#End Region

#Region "P-InnerTable Strong"
    ''' <summary>
    ''' Declared Shadows, so within this view the name RT_SEARCHABLEBERTable refers to this derived
    ''' class instead of the base nested one.
    ''' </summary>
    Public Shadows Class RT_SEARCHABLEBERTable
        Inherits PO7DataClassLibrary.BaseTypes.PS.USERPSWD.RT_SEARCHABLEBERView.RT_SEARCHABLEBERTable

#Region "P-DefaultConstructor"
        Protected Sub New()

        End Sub
#End Region

#Region "P-ParentChildrenConstructor"

        ''' <summary>
        ''' Public tables start from a USERPSWD parent table, passed to the base unchanged.
        ''' </summary>
        Public Sub New(ByVal parentTable As PO7DataClassLibrary.PS.USERPSWD.USERPSWDView.USERPSWDTable)
            MyBase.New(parentTable)
        End Sub

#End Region

#Region "P-Public Overridables"
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New RT_SEARCHABLEBERTable)
        End Function

        ''' <summary>
        ''' Dispatch is by runtime type, first match wins. Nothing gives a view over Me; the two
        ''' USERPSWD row types and the two row types of this table each give a view built from the
        ''' row and parentRelation, without Me; anything else is passed to MyBase.CreateView.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If (parentRow Is Nothing) Then
                Return New RT_SEARCHABLEBERView(Me)
            ElseIf (TypeOf parentRow Is PO7DataClassLibrary.PS.USERPSWD.USERPSWDView.USERPSWDRowView) Then
                Return New RT_SEARCHABLEBERView(CType(parentRow, PO7DataClassLibrary.PS.USERPSWD.USERPSWDView.USERPSWDRowView), parentRelation)
            ElseIf (TypeOf parentRow Is PO7DataClassLibrary.PS.USERPSWD.USERPSWDView.USERPSWDTable.USERPSWDRow) Then
                Return New RT_SEARCHABLEBERView(CType(parentRow, PO7DataClassLibrary.PS.USERPSWD.USERPSWDView.USERPSWDTable.USERPSWDRow), parentRelation)
            ElseIf (TypeOf parentRow Is RT_SEARCHABLEBERView.RT_SEARCHABLEBERRowView) Then
                Return New RT_SEARCHABLEBERView(CType(parentRow, RT_SEARCHABLEBERView.RT_SEARCHABLEBERRowView), parentRelation)
            ElseIf (TypeOf parentRow Is RT_SEARCHABLEBERView.RT_SEARCHABLEBERTable.RT_SEARCHABLEBERRow) Then
                Return New RT_SEARCHABLEBERView(CType(parentRow, RT_SEARCHABLEBERView.RT_SEARCHABLEBERTable.RT_SEARCHABLEBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' The new row is created against this table, then given to the base InitRow, whose result
        ''' is returned.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return MyBase.InitRow(New RT_SEARCHABLEBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(RT_SEARCHABLEBERRow)
            End Get
        End Property
#End Region

#Region "P-Row Strong"
        Public Class RT_SEARCHABLEBERRow
            Inherits PO7DataClassLibrary.BaseTypes.PS.USERPSWD.RT_SEARCHABLEBERView.RT_SEARCHABLEBERTable.RT_SEARCHABLEBERRow

#Region "P-ParentChildrenConstructor"
            Public Sub New(ByVal table As RT_SEARCHABLEBERTable)
                MyBase.New(table)
            End Sub

#End Region

        End Class

#End Region

    End Class
#End Region

#Region "P-Row View Strong"
    Public Class RT_SEARCHABLEBERRowView

        Inherits PO7DataClassLibrary.BaseTypes.PS.USERPSWD.RT_SEARCHABLEBERView.RT_SEARCHABLEBERRowView

#Region "P-MustOverride Overridables"
        Public Sub New(ByVal container As RT_SEARCHABLEBERView, ByVal innerRow As RT_SEARCHABLEBERTable.RT_SEARCHABLEBERRow)
            MyBase.New(container, innerRow)
        End Sub

#End Region

    End Class
#End Region

End Class
End Namespace
