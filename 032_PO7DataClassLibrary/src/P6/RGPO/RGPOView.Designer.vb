Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.P6.RGPO
Namespace P6.RGPO
Public Class MNGIDBERView
    Inherits Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.MNGIDBERView
    Sub New(ByVal mt As MNGIDBERTable)
        MyBase.New(mt)
    End Sub
    Sub New(ByVal parentRow As RGPOView.RGPORowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Sub New(ByVal parentRow As RGPOView.RGPOTable.RGPORow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Sub New(ByVal parentRow As MNGIDBERRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Sub New(ByVal parentRow As MNGIDBERTable.MNGIDBERRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New MNGIDBERRowView(Me, CType(innerRow, MNGIDBERTable.MNGIDBERRow))
    End Function
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(MNGIDBERRowView)
        End Get
    End Property
    Public Class MNGIDBERTable
        Inherits Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.MNGIDBERView.MNGIDBERTable
        Protected Sub New
        End Sub
        Sub New(ByVal parentTable As RGPOView.RGPOTable)
            MyBase.New(parentTable)
        End Sub
        Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
            Return Me.InitClone(New MNGIDBERTable())
        End Function
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As Global.ObroFen.Data.ModelView
            If (parentRow Is Nothing) Then
                Return New MNGIDBERView(Me)
            ElseIf (TypeOf parentRow Is RGPOView.RGPORowView) Then
                Return New MNGIDBERView(CType(parentRow,RGPOView.RGPORowView), parentRelation)
            ElseIf(TypeOf parentRow Is RGPOView.RGPOTable.RGPORow) Then
                Return New MNGIDBERView(CType(parentRow,RGPOView.RGPOTable.RGPORow), parentRelation)
            ElseIf (TypeOf parentRow Is MNGIDBERRowView) Then
                Return New MNGIDBERView(CType(parentRow,MNGIDBERRowView), parentRelation)
            ElseIf(TypeOf parentRow Is MNGIDBERTable.MNGIDBERRow) Then
                Return New MNGIDBERView(CType(parentRow,MNGIDBERTable.MNGIDBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New MNGIDBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(MNGIDBERRow)
            End Get
        End Property
        Public Class MNGIDBERRow
            Inherits Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.MNGIDBERView.MNGIDBERTable.MNGIDBERRow
            Public Sub New(ByVal table As MNGIDBERTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class
    Public Class MNGIDBERRowView
        Inherits Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.MNGIDBERView.MNGIDBERRowView
        Public Sub New (ByVal container As MNGIDBERView, ByVal innerRow As MNGIDBERTable.MNGIDBERRow)
            MyBase.new(container, innerRow)
        End Sub
    End Class
End Class

Public Class RGPOST01View
    Inherits Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOST01View
    Sub New(ByVal mt As RGPOST01Table)
        MyBase.New(mt)
    End Sub
    Sub New(ByVal parentRow As RGPOView.RGPORowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Sub New(ByVal parentRow As RGPOView.RGPOTable.RGPORow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Sub New(ByVal parentRow As RGPOST01RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Sub New(ByVal parentRow As RGPOST01Table.RGPOST01Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New RGPOST01RowView(Me, CType(innerRow, RGPOST01Table.RGPOST01Row))
    End Function
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(RGPOST01RowView)
        End Get
    End Property
    Public Class RGPOST01Table
        Inherits Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOST01View.RGPOST01Table
        Protected Sub New
        End Sub
        Sub New(ByVal parentTable As RGPOView.RGPOTable)
            MyBase.New(parentTable)
        End Sub
        Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
            Return Me.InitClone(New RGPOST01Table())
        End Function
        Protected Overrides Sub CreateChildTables()
            Dim idTable As New IDTable(Me)
        End Sub
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As Global.ObroFen.Data.ModelView
            If (parentRow Is Nothing) Then
                Return New RGPOST01View(Me)
            ElseIf (TypeOf parentRow Is RGPOView.RGPORowView) Then
                Return New RGPOST01View(CType(parentRow,RGPOView.RGPORowView), parentRelation)
            ElseIf(TypeOf parentRow Is RGPOView.RGPOTable.RGPORow) Then
                Return New RGPOST01View(CType(parentRow,RGPOView.RGPOTable.RGPORow), parentRelation)
            ElseIf (TypeOf parentRow Is RGPOST01RowView) Then
                Return New RGPOST01View(CType(parentRow,RGPOST01RowView), parentRelation)
            ElseIf(TypeOf parentRow Is RGPOST01Table.RGPOST01Row) Then
                Return New RGPOST01View(CType(parentRow,RGPOST01Table.RGPOST01Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New RGPOST01Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(RGPOST01Row)
            End Get
        End Property
        Public Class RGPOST01Row
            Inherits Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOST01View.RGPOST01Table.RGPOST01Row
            Public Sub New(ByVal table As RGPOST01Table)
                MyBase.New(table)
            End Sub
        End Class
    End Class
    Public Class RGPOST01RowView
        Inherits Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOST01View.RGPOST01RowView
        Public Sub New (ByVal container As RGPOST01View, ByVal innerRow As RGPOST01Table.RGPOST01Row)
            MyBase.new(container, innerRow)
        End Sub
    End Class
End Class

Public Class RGPOST02View
    Inherits Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOST02View
    Sub New(ByVal mt As RGPOST02Table)
        MyBase.New(mt)
    End Sub
    Sub New(ByVal parentRow As RGPOView.RGPORowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Sub New(ByVal parentRow As RGPOView.RGPOTable.RGPORow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Sub New(ByVal parentRow As RGPOST02RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Sub New(ByVal parentRow As RGPOST02Table.RGPOST02Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New RGPOST02RowView(Me, CType(innerRow, RGPOST02Table.RGPOST02Row))
    End Function
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(RGPOST02RowView)
        End Get
    End Property
    Public Class RGPOST02Table
        Inherits Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOST02View.RGPOST02Table
        Protected Sub New
        End Sub
        Sub New(ByVal parentTable As RGPOView.RGPOTable)
            MyBase.New(parentTable)
        End Sub
        Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
            Return Me.InitClone(New RGPOST02Table())
        End Function
        Protected Overrides Sub CreateChildTables()
            Dim abrcodeTable As New ABRCODETable(Me)
            Dim beagruTable As New BEAGRUTable(Me)
            Dim btrcodeTable As New BTRCODETable(Me)
            Dim fremdwslTable As New FREMDWSLTable(Me)
            Dim idcodeTable As New IDCODETable(Me)
            Dim kndaktivcdTable As New KNDAKTIVCDTable(Me)
            Dim kndcodeTable As New KNDCODETable(Me)
            Dim secidTable As New SECIDTable(Me)
            Dim uidbeaTable As New UIDBEATable(Me)
        End Sub
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As Global.ObroFen.Data.ModelView
            If (parentRow Is Nothing) Then
                Return New RGPOST02View(Me)
            ElseIf (TypeOf parentRow Is RGPOView.RGPORowView) Then
                Return New RGPOST02View(CType(parentRow,RGPOView.RGPORowView), parentRelation)
            ElseIf(TypeOf parentRow Is RGPOView.RGPOTable.RGPORow) Then
                Return New RGPOST02View(CType(parentRow,RGPOView.RGPOTable.RGPORow), parentRelation)
            ElseIf (TypeOf parentRow Is RGPOST02RowView) Then
                Return New RGPOST02View(CType(parentRow,RGPOST02RowView), parentRelation)
            ElseIf(TypeOf parentRow Is RGPOST02Table.RGPOST02Row) Then
                Return New RGPOST02View(CType(parentRow,RGPOST02Table.RGPOST02Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New RGPOST02Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(RGPOST02Row)
            End Get
        End Property
        Public Class RGPOST02Row
            Inherits Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOST02View.RGPOST02Table.RGPOST02Row
            Public Sub New(ByVal table As RGPOST02Table)
                MyBase.New(table)
            End Sub
        End Class
    End Class
    Public Class RGPOST02RowView
        Inherits Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOST02View.RGPOST02RowView
        Public Sub New (ByVal container As RGPOST02View, ByVal innerRow As RGPOST02Table.RGPOST02Row)
            MyBase.new(container, innerRow)
        End Sub
    End Class
End Class

End Namespace
