' Supplies GUI-capable subclasses for two record types, VIELZWIDBER and VOLLMIDBER, that sit
' beneath a P5ADRS table. Each record type gets a view, a table and a row type, all built on the
' matching base-library classes. The table creates its rows through InitRow. In CreateView, the
' table picks a view constructor by the runtime type of the parent row it is given. The view wraps
' each raw table row it receives in its own row-view type, so code reading the view sees row views
' while the table holds raw rows. Both sets of types are built the same way, member for member.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Motor
Imports ObroFen.ComponentModel

Imports PO7DataClassLibrary.DataModel.Motor
Namespace PW.ADRS
  ''' <summary>
  ''' GUI view over VIELZWIDBER rows. IsGUICompatible returns True, and RowType reports the wrapper
  ''' type VIELZWIDBERRowView, not the table's raw row type.
  ''' </summary>
  Public Class VIELZWIDBERView
    Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.VIELZWIDBERView
    ''' <summary>
    ''' Builds a view from the table itself. CreateView uses this constructor when it is given no
    ''' parent row.
    ''' </summary>
    Public Sub New(mt As VIELZWIDBERTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The four parent constructors accept either a P5ADRS record or a VIELZWIDBER record, each as
    ''' a row view or as a raw table row. All four pass straight to the base class together with the
    ''' relation that links parent and child.
    ''' </summary>
    Public Sub New(parentRow As P5ADRSView.P5ADRSRowView, relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As VIELZWIDBERRowView, relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As VIELZWIDBERTable.VIELZWIDBERRow, relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Called for each table row the view exposes. CType raises InvalidCastException if innerRow is
    ''' not a VIELZWIDBERRow, so every inner row must be of that type.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New VIELZWIDBERRowView(Me, CType(innerRow, VIELZWIDBERTable.VIELZWIDBERRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(VIELZWIDBERRowView)
      End Get
    End Property

    '*******************************************************************************************************
    '*******************************************************************************************************
    Public Class VIELZWIDBERTable
      Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.VIELZWIDBERView.VIELZWIDBERTable
      ''' <summary>
      ''' Parameterless constructor that Clone uses to build its copy without a parent table.
      ''' </summary>
      Protected Sub New()

      End Sub

      ''' <summary>
      ''' Normal constructor, which places this table beneath the P5ADRSTable passed as parent.
      ''' </summary>
      Public Sub New(parentTable As P5ADRSView.P5ADRSTable)
        MyBase.New(parentTable)
      End Sub
      ''' <summary>
      ''' The copy comes from the parameterless constructor rather than from a parent table. This
      ''' method copies only this table's Expressions and ExtendedProperties into it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim newTable As New VIELZWIDBERTable()
        Expressions.CopyTo(newTable.Expressions)
        ExtendedProperties.CopyTo(newTable.ExtendedProperties)
        Return newTable
      End Function

      ''' <summary>
      ''' Chooses the view constructor by the runtime type of parentRow. Nothing gives a view built
      ''' from this table. Each of the four known parent kinds gets its matching constructor with
      ''' parentRelation. Any other type is left to the base implementation. For example, a raw
      ''' P5ADRSRow fails the P5ADRSRowView test, matches the next one, and produces New
      ''' VIELZWIDBERView(thatRow, parentRelation).
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Dim modelView As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          modelView = New VIELZWIDBERView(Me)
        ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSRowView Then
          modelView = New VIELZWIDBERView(CType(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
        ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
          modelView = New VIELZWIDBERView(CType(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
        ElseIf TypeOf parentRow Is VIELZWIDBERRowView Then
          modelView = New VIELZWIDBERView(CType(parentRow, VIELZWIDBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is VIELZWIDBERTable.VIELZWIDBERRow Then
          modelView = New VIELZWIDBERView(CType(parentRow, VIELZWIDBERTable.VIELZWIDBERRow), parentRelation)
        Else
          modelView = MyBase.CreateView(parentRelation, parentRow)
        End If
        Return modelView
      End Function

      ''' <summary>
      ''' The row is constructed with this table as its owner and passes through InitRow before it
      ''' is returned.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New VIELZWIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(VIELZWIDBERRow)
        End Get
      End Property


      Public Class VIELZWIDBERRow
        Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
        Public Sub New(table As VIELZWIDBERTable)
          MyBase.New(table)

        End Sub

      End Class
    End Class

    '*******************************************************************************************************
    '*******************************************************************************************************
    Public Class VIELZWIDBERRowView
      Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.VIELZWIDBERView.VIELZWIDBERRowView
      Public Sub New(container As VIELZWIDBERView, innerRow As VIELZWIDBERTable.VIELZWIDBERRow)
        MyBase.New(container, innerRow)

      End Sub

    End Class
  End Class

  ''' <summary>
  ''' Same structure as VIELZWIDBERView, for VOLLMIDBER rows beneath a P5ADRS record. Each member
  ''' mirrors its counterpart there, with the type names swapped.
  ''' </summary>
  Public Class VOLLMIDBERView
    Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.VOLLMIDBERView
    Public Sub New(mt As VOLLMIDBERTable)
      MyBase.New(mt)
    End Sub

    Public Sub New(parentRow As P5ADRSView.P5ADRSRowView, relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As VOLLMIDBERRowView, relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As VOLLMIDBERTable.VOLLMIDBERRow, relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' innerRow must be a VOLLMIDBERRow, or CType raises InvalidCastException. The result is the
    ''' row view that the view hands out in place of the raw row.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New VOLLMIDBERRowView(Me, CType(innerRow, VOLLMIDBERTable.VOLLMIDBERRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(VOLLMIDBERRowView)
      End Get
    End Property

    '*******************************************************************************************************
    '*******************************************************************************************************
    Public Class VOLLMIDBERTable
      Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.VOLLMIDBERView.VOLLMIDBERTable
      Protected Sub New()

      End Sub

      Public Sub New(parentTable As P5ADRSView.P5ADRSTable)
        MyBase.New(parentTable)
      End Sub
      ''' <summary>
      ''' As in the VIELZWIDBER clone, only Expressions and ExtendedProperties reach the new table,
      ''' which is built without a parent table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim newTable As New VOLLMIDBERTable()
        Expressions.CopyTo(newTable.Expressions)
        ExtendedProperties.CopyTo(newTable.ExtendedProperties)
        Return newTable
      End Function

      ''' <summary>
      ''' Uses the same runtime-type dispatch as VIELZWIDBERTable.CreateView, with VOLLMIDBER rows
      ''' and row views in place of VIELZWIDBER ones. Unknown parent types fall through to
      ''' MyBase.CreateView.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Dim modelView As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          modelView = New VOLLMIDBERView(Me)
        ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSRowView Then
          modelView = New VOLLMIDBERView(CType(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
        ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
          modelView = New VOLLMIDBERView(CType(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
        ElseIf TypeOf parentRow Is VOLLMIDBERRowView Then
          modelView = New VOLLMIDBERView(CType(parentRow, VOLLMIDBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is VOLLMIDBERTable.VOLLMIDBERRow Then
          modelView = New VOLLMIDBERView(CType(parentRow, VOLLMIDBERTable.VOLLMIDBERRow), parentRelation)
        Else
          modelView = MyBase.CreateView(parentRelation, parentRow)
        End If
        Return modelView
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New VOLLMIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(VOLLMIDBERRow)
        End Get
      End Property


      Public Class VOLLMIDBERRow
        Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.VOLLMIDBERView.VOLLMIDBERTable.VOLLMIDBERRow
        Public Sub New(table As VOLLMIDBERTable)
          MyBase.New(table)

        End Sub

      End Class
    End Class

    '*******************************************************************************************************
    '*******************************************************************************************************
    Public Class VOLLMIDBERRowView
      Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.VOLLMIDBERView.VOLLMIDBERRowView
      Public Sub New(container As VOLLMIDBERView, innerRow As VOLLMIDBERTable.VOLLMIDBERRow)
        MyBase.New(container, innerRow)

      End Sub

    End Class
  End Class

End Namespace
