' Builds the BV_AUFT view, table and row classes under RENNETO on top of the BaseTypes classes.
' This layer only routes construction and picks concrete types. RENNETOTable creates the BV_AUFT
' table as one of its children, and the BV_AUFT table in turn builds four child tables of its own.
' Views over it are parented by a RENNETO row or a BV_AUFT row, and the table's CreateView
' resolves which of these it was given. Inner table rows become BV_AUFTRowView objects in the
' view, so the view's and the table's RowType must match what their NewRow methods create.
Imports System
Imports PO7DataClassLibrary.P6.RENNETO

Namespace P6.RENNETO
  Partial Public Class BV_AUFTView
    Inherits BaseTypes.P6.RENNETO.BV_AUFTView
    
    ''' <summary>
    ''' Gives a view with no parent row over the given table. CreateView returns this form for a
    ''' null parent.
    ''' </summary>
    Public Sub New(ByVal mt As BV_AUFTTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' This and the next three constructors cover the parent shapes that CreateView tests for, in
    ''' the same order.
    ''' </summary>
    Public Sub New(ByVal parentRow As RENNETOView.RENNETORowView, _
        ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As RENNETOView.RENNETOTable.RENNETORow, _
        ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_AUFTRowView, _
        ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_AUFTTable.BV_AUFTRow, _
        ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    #Region "ModelView Interface"

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' The cast requires a BV_AUFTRow. Any other inner row makes CType throw an
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New BV_AUFTRowView(Me, CType(innerRow, BV_AUFTView.BV_AUFTTable.BV_AUFTRow))
    End Function

    ''' <summary>
    ''' Names the row-view type made by NewRow above, not BV_AUFTRow.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(BV_AUFTRowView)
      End Get
    End Property

    #End Region

    Partial Public Class BV_AUFTTable
      Inherits BaseTypes.P6.RENNETO.BV_AUFTView.BV_AUFTTable
      
      ''' <summary>
      ''' Only Clone and subclasses can build a BV_AUFT table without a RENNETO parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New()
      End Sub

      ''' <summary>
      ''' The parent must be an RENNETOTable. RENNETOTable.CreateChildTables builds this table this way.
      ''' </summary>
      Public Sub New(ByVal parentTable As PO7DataClassLibrary.P6.RENNETO.RENNETOView.RENNETOTable)
        MyBase.New(parentTable)
      End Sub

      #Region "ModelTable Interface"

      ''' <summary>
      ''' The clone is created parentless and then completed by InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BV_AUFTTable())
      End Function

      ''' <summary>
      ''' Creates four child tables, each with this table as its parent. The local variables are not
      ''' read again.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim vAUFTBETRAGBER As BaseTypes.P6.RENNETO.BV_AUFTView.AUFTBETRAGBERTable: vAUFTBETRAGBER = New BaseTypes.P6.RENNETO.BV_AUFTView.AUFTBETRAGBERTable(Me)
        Dim vAUFTKENNZBER As BaseTypes.P6.RENNETO.BV_AUFTView.AUFTKENNZBERTable: vAUFTKENNZBER = New BaseTypes.P6.RENNETO.BV_AUFTView.AUFTKENNZBERTable(Me)
        Dim vAUFTPERSONBER As BaseTypes.P6.RENNETO.BV_AUFTView.AUFTPERSONBERTable: vAUFTPERSONBER = New BaseTypes.P6.RENNETO.BV_AUFTView.AUFTPERSONBERTable(Me)
        Dim vAUFTUSTBER As BaseTypes.P6.RENNETO.BV_AUFTView.AUFTUSTBERTable: vAUFTUSTBER = New BaseTypes.P6.RENNETO.BV_AUFTView.AUFTUSTBERTable(Me)
      End Sub

      ''' <summary>
      ''' Picks the constructor that matches the runtime type of the parent row. A null row gives an
      ''' unparented view. Both RENNETO rows and BV_AUFT rows are accepted as parents. Any other type
      ''' is passed to the base class.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If (parentRow Is Nothing) Then
          Return New BV_AUFTView(Me)
        End If
        If (TypeOf (parentRow) Is RENNETOView.RENNETORowView) Then
          Return New BV_AUFTView(CType(parentRow, RENNETOView.RENNETORowView), parentRelation)
        End If
        If (TypeOf (parentRow) Is RENNETOView.RENNETOTable.RENNETORow) Then
          Return New BV_AUFTView(CType(parentRow, RENNETOView.RENNETOTable.RENNETORow), parentRelation)
        End If
        If (TypeOf (parentRow) Is BV_AUFTView.BV_AUFTRowView) Then
          Return New BV_AUFTView(CType(parentRow, BV_AUFTView.BV_AUFTRowView), parentRelation)
        End If
        If (TypeOf (parentRow) Is BV_AUFTView.BV_AUFTTable.BV_AUFTRow) Then
          Return New BV_AUFTView(CType(parentRow, BV_AUFTView.BV_AUFTTable.BV_AUFTRow), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Each new row is owned by this table and passes through InitRow. Its type is the one
      ''' RowType below reports.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New BV_AUFTRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BV_AUFTRow)
        End Get
      End Property

      #End Region

      Partial Public Class BV_AUFTRow
        Inherits BaseTypes.P6.RENNETO.BV_AUFTView.BV_AUFTTable.BV_AUFTRow
        
        Public Sub New(ByVal table As BV_AUFTTable)
          MyBase.New(table)
        End Sub

      End Class

    End Class

    Partial Public Class BV_AUFTRowView
      Inherits BaseTypes.P6.RENNETO.BV_AUFTView.BV_AUFTRowView
      
      ''' <summary>
      ''' Pairs the owning view with the table row it wraps. The view's NewRow supplies both.
      ''' </summary>
      Public Sub New(ByVal container As BV_AUFTView, _
          ByVal innerRow As BV_AUFTTable.BV_AUFTRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class

  End Class

End Namespace
