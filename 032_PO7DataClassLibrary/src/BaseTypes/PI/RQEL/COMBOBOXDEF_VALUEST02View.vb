' Defines the stored table and the view for rows that hold a Farbe string and an Eintrag string
' beneath a COMBOBOXDEF row. COMBOBOXDEF_VALUEST02Table owns the real columns plus hidden GUID
' key, parent-link and index columns. It creates typed rows and picks the view constructor that
' fits a given parent row. COMBOBOXDEF_VALUEST02View exposes the two data columns under
' table-prefixed names, each bound to the matching table column. It wraps each inner row in a
' COMBOBOXDEF_VALUEST02RowView whose properties read and write through those view columns.
' CreateColumns finds the table by the name COMBOBOXDEF_VALUEST02, so that name must match the one
' the table passes to its base constructor.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Collections.Specialized
Imports ObroFen.Collections.Generic
Imports ObroFen.Data.Generic
Imports ObroFen.ComponentModel
Imports PatConstants
Imports ObroFen.Interfaces
Imports ObroFen.Data.Validation
Imports PO7DataClassLibrary.BaseTypes.PI.RQEL.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table
Imports PO7DataClassLibrary.BaseTypes.PI.RQEL.COMBOBOXDEFView.COMBOBOXDEFTable
Imports System.ComponentModel
Imports PatConstants.PatFunctions.StringFunctions
Imports PO7DataClassLibrary.Emulation
Imports PO7DataClassLibrary.ServerLib
Imports PO7DataClassLibrary.Extensions
Imports PO7DataClassLibrary.BaseTypes.PI.RQEL.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row
Imports PatConstants.VisualDesigner
Imports PO7DataClassLibrary.PO7DataClasses
Imports PO7DataClassLibrary.BaseTypes.PI
Imports PO7DataClassLibrary.BaseTypes.PI.STWU
Imports PO7DataClassLibrary.BaseTypes.PI.RQEL
Imports PO7DataClassLibrary.BaseTypes.Complex
Imports PO7DataClassLibrary.BaseTypes.EC
Imports PO7DataClassLibrary.BaseTypes.OC
Imports PO7DataClassLibrary.CompositeBaseTypes
Imports PatConstants.PatFunctions.IO
Imports PO7DataClassLibrary.BaseTypes.EW
Imports System.Runtime.CompilerServices


Namespace BaseTypes.PI.RQEL

  ''' <summary>
  ''' Every constructor passes the same view name, whether the view stands alone over the table or
  ''' is scoped to one parent row through a relation.
  ''' </summary>
  Public Class COMBOBOXDEF_VALUEST02View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Unscoped view over the whole table; CreateView uses it when no parent row is given.
    ''' </summary>
    Sub New(ByVal mt As COMBOBOXDEF_VALUEST02Table)
      MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", mt)
    End Sub
    ''' <summary>
    ''' The four parent-row constructors differ only in the parent's type: a COMBOBOXDEF row view or
    ''' row, or a row view or row of this same type.
    ''' </summary>
    Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
    End Sub
    Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
    End Sub
    Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
    End Sub
    Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
      ' The cast needs the entry stored under COMBOBOXDEF_VALUEST02 to be this table type; any
      ' other type makes CType throw InvalidCastException.
      Dim mt As COMBOBOXDEF_VALUEST02Table = CType(_tables("COMBOBOXDEF_VALUEST02"), COMBOBOXDEF_VALUEST02Table)

      ' Each view column gets a name prefixed with the table name and is bound to the table column
      ' it reads and writes; the RowView properties go through these fields, so they must be set
      ' before rows are used.
      _COMBOBOXDEF_VALUEST02_FarbeColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_Farbe", mt.FarbeColumn)
      Columns.Add(_COMBOBOXDEF_VALUEST02_FarbeColumn)

      _COMBOBOXDEF_VALUEST02_EintragColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_Eintrag", mt.EintragColumn)
      Columns.Add(_COMBOBOXDEF_VALUEST02_EintragColumn)

    End Sub

    '### Column definitions
    Protected _COMBOBOXDEF_VALUEST02_FarbeColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEST02_EintragColumn As ModelColumn(Of String, String)

    Public ReadOnly Property COMBOBOXDEF_VALUEST02_FarbeColumn() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEST02_FarbeColumn
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEST02_EintragColumn() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEST02_EintragColumn
      End Get
    End Property

    ''' <summary>
    ''' The cast needs the inner row to be a COMBOBOXDEF_VALUEST02Row, which is the type the table's
    ''' NewRow creates.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New COMBOBOXDEF_VALUEST02RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST02Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(COMBOBOXDEF_VALUEST02RowView)
      End Get
    End Property

    ''' <summary>
    ''' Composite table that holds the stored values; it can be attached beneath a COMBOBOXDEF
    ''' table.
    ''' </summary>
    Public Class COMBOBOXDEF_VALUEST02Table
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns definition"
      '### Column definitions
      Public ReadOnly FarbeColumn As ModelColumn(Of String) = New ModelColumn(Of String)("Farbe", Nothing)
      Public ReadOnly EintragColumn As ModelColumn(Of String) = New ModelColumn(Of String)("Eintrag", Nothing)


      ''' <summary>
      ''' Adds the columns in a fixed order: first the two data columns, each tagged with a
      ''' ColFunction marker, then the ¤RowIdentifier key, the ¤ParentRowIdentifier link and the
      ''' ¤RowIndex position, which defaults to 0.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(FarbeColumn)
        FarbeColumn.ExtendedProperties("ColFunction") = "COMBOBOXITEMCOLOR"
        Columns.Add(EintragColumn)
        EintragColumn.ExtendedProperties("ColFunction") = "COMBOBOXITEM"
        Columns.Add(New GuidColumn("¤RowIdentifier") With {.IsPKey = True})
        ' The IsGuidColumn flag is set by looking the column up by table and column name, right
        ' after the Add call that registers it.
        Column("COMBOBOXDEF_VALUEST02", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
        Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
        Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
        Columns.Add(New ModelColumn(Of Integer)("¤RowIndex", 0))
      End Sub

#End Region '' Columns definition
#Region "View creation"


      ''' <summary>
      ''' Chooses the constructor that matches the runtime type of parentRow. For example, a
      ''' COMBOBOXDEFRowView parent yields a view scoped to that row through parentRelation, while
      ''' any row type not listed here falls through to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        ' With no parent row the result is the unscoped view over this table, and parentRelation
        ' is not used.
        If parentRow Is Nothing Then Return New COMBOBOXDEF_VALUEST02View(Me)
        If TypeOf (parentRow) Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
          Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
          Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
        ElseIf TypeOf (parentRow) Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView Then
          Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView), parentRelation)
        ElseIf TypeOf (parentRow) Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then
          Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

#End Region '' View creation
#Region "Row creation"

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Copies the row's RowIdentifier into the primary key column, so each row from NewRow is
        ' keyed as soon as it is created.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New COMBOBOXDEF_VALUEST02Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(COMBOBOXDEF_VALUEST02Row)
        End Get
      End Property


      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Composite
        End Get
      End Property

      ''' <summary>
      ''' Both constructors add the columns before InitClass runs; this parameterless one is
      ''' protected and gives Clone a table with no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("COMBOBOXDEF_VALUEST02")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds the table beneath the given COMBOBOXDEF table.
      ''' </summary>
      Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
        MyBase.New("COMBOBOXDEF_VALUEST02", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone starts from a fresh table built by the protected constructor, which is then
        ' passed to InitClone.
        Return InitClone(New COMBOBOXDEF_VALUEST02Table())
      End Function

#End Region '' Row creation
      ''' <summary>
      ''' Each typed row casts its container to COMBOBOXDEF_VALUEST02Table to reach the column
      ''' fields, so the row must belong to such a table.
      ''' </summary>
      Public Class COMBOBOXDEF_VALUEST02Row
        Inherits ObroFen.Data.ModelRow

        '### Properties to access the columns in a typesafe way
        Public Property Farbe As String
          Get
            Return [Get](CType(_container, COMBOBOXDEF_VALUEST02Table).FarbeColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, COMBOBOXDEF_VALUEST02Table).FarbeColumn, value)
          End Set
        End Property
        Public Property Eintrag As String
          Get
            Return [Get](CType(_container, COMBOBOXDEF_VALUEST02Table).EintragColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, COMBOBOXDEF_VALUEST02Table).EintragColumn, value)
          End Set
        End Property

        Sub New(ByVal table As COMBOBOXDEF_VALUEST02Table)
          MyBase.New(table)
        End Sub

      End Class

    End Class

    Partial Public Class COMBOBOXDEF_VALUEST02RowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' The row view properties go through the view's prefixed columns rather than the table's;
      ''' DisplayName gives the short label for each property.
      ''' </summary>
      <DisplayName("Farbe")>
      Public Property COMBOBOXDEF_VALUEST02_Farbe() As String
        Get
          Return [Get](CType(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_FarbeColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_FarbeColumn, value)
        End Set
      End Property

      <DisplayName("Eintrag")>
      Public Property COMBOBOXDEF_VALUEST02_Eintrag() As String
        Get
          Return [Get](CType(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_EintragColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_EintragColumn, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
