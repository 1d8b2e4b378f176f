' Specializes generated base view, table and row classes for five sub-tables that hang off the
' AKTE table (ST08, ST09, ST10, ST11) and for two that hang off ST09 (ST09ST01, ST09ST02). Each
' view class nests a table class and a row view class. The table class builds child tables, new
' rows and views. Its CreateView picks a view constructor from the runtime type of the parent row
' it is given. The view then wraps each table row it exposes in its own row view type through
' NewRow(innerRow). The table and view RowType properties must name the same classes that the
' matching NewRow methods build.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data

Imports PO7DataClassLibrary.BaseTypes.PO
Imports PO7DataClassLibrary.BaseTypes.PO.AKTE

Namespace PO.AKTE

  ''' <summary>
  ''' View over ST08 rows. It can be built on its table alone or under a parent row, which may be an
  ''' AKTE row view, an AKTE row, or a row or row view of this same ST08 type. Which constructor
  ''' runs is chosen by AKTEST08Table.CreateView.
  ''' </summary>
  Public Class AKTEST08View
    Inherits BaseTypes.PO.AKTE.AKTEST08View

    ''' <summary>
    ''' Builds the view directly on a table, with no parent row or relation. CreateView uses it when
    ''' parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST08Table)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Builds the view under an AKTE row view, following the given relation from that parent to
    ''' this table.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the row view overload, but it takes the plain AKTE table row instead of its row view
    ''' wrapper.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Lets a row view of this same ST08 type act as the parent. CreateView reaches it only after
    ''' both AKTE parent checks fail.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST08RowView, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Plain-row counterpart of the previous constructor, for an ST08 table row used as the parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST08Table.AKTEST08Row, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Every view class here returns a constant True for this flag. No state changes it.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Wraps a raw table row in the view's row view type. CType throws InvalidCastException if
    ''' innerRow is some other row type, and passes Nothing through unchanged.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return (New AKTEST08RowView(Me, CType(innerRow, AKTEST08Table.AKTEST08Row)))
    End Function

    ''' <summary>
    ''' Must name the class that NewRow(innerRow) builds. If one is changed without the other, the
    ''' two disagree about what this view's rows are.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(AKTEST08RowView)
      End Get
    End Property

    ''' <summary>
    ''' Table for ST08 rows. It acts as the factory for child tables, rows and views of this level.
    ''' </summary>
    Public Class AKTEST08Table
      Inherits BaseTypes.PO.AKTE.AKTEST08View.AKTEST08Table

      ''' <summary>
      ''' The parameterless form exists so Clone can make a fresh instance without a parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New()
      End Sub

      ''' <summary>
      ''' Normal construction path, attaching the new table under an AKTE table.
      ''' </summary>
      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.New(parentTable)
      End Sub

      ''' <summary>
      ''' Creates an empty instance through the protected constructor and lets the base InitClone
      ''' fill and return it. The result is therefore of this derived type, not the base type.
      ''' </summary>
      Public Overrides Function Clone() As Data.ModelTable
        Return InitClone(New AKTEST08Table)
      End Function

      ''' <summary>
      ''' The local variable is not read afterward. Only the constructor call, which receives Me as
      ''' the parent table, has any effect here. The child is built straight from the base type, so
      ''' no specialized class exists for it in this file.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        'AKTEST08RowView
        Dim LANDSLTable As New BaseTypes.PO.AKTE.AKTEST08View.LANDSLTable(Me)
      End Sub

      ''' <summary>
      ''' The first matching branch wins, checked in the order of Nothing, AKTE row view, AKTE row,
      ''' own row view, own row. For example, for an AKTEST08Table.AKTEST08Row r and relation rel,
      ''' the first four tests fail and the last returns New AKTEST08View(r, rel).
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New AKTEST08View(Me)
        ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
          Return New AKTEST08View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
          Return New AKTEST08View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST08RowView Then
          Return New AKTEST08View(CType(parentRow, AKTEST08RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST08Table.AKTEST08Row Then
          Return New AKTEST08View(CType(parentRow, AKTEST08Table.AKTEST08Row), parentRelation)
        Else
          ' Parent rows of any type not listed above are handled by the base class, so the base
          ' still decides which views it supports.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Builds the specialized row for this table and passes it through the base InitRow, whose
      ''' result is what callers receive.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return (MyBase.InitRow(New AKTEST08Table.AKTEST08Row(Me)))
      End Function

      ''' <summary>
      ''' Must stay equal to the type built in NewRow() just above.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(AKTEST08Table.AKTEST08Row)
        End Get
      End Property

      ''' <summary>
      ''' Row class for this table. It adds nothing yet but gives NewRow, RowType and the view casts
      ''' a concrete type to refer to.
      ''' </summary>
      Public Class AKTEST08Row
        Inherits BaseTypes.PO.AKTE.AKTEST08View.AKTEST08Table.AKTEST08Row

        Public Sub New(ByVal table As AKTEST08Table)
          MyBase.New(table)
        End Sub

      End Class

    End Class

    ''' <summary>
    ''' Row view pairing an ST08 view with one of its table rows. The view creates it in
    ''' NewRow(innerRow).
    ''' </summary>
    Public Class AKTEST08RowView
      Inherits BaseTypes.PO.AKTE.AKTEST08View.AKTEST08RowView

      Public Sub New(ByVal container As AKTEST08View, ByVal innerRow As AKTEST08View.AKTEST08Table.AKTEST08Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class

  End Class

  ''' <summary>
  ''' View over ST09 rows. It mirrors the ST08 view in its constructors and CreateView dispatch.
  ''' Unlike the other AKTE sub-tables, its table has child tables built from the specialized
  ''' classes in this file.
  ''' </summary>
  Public Class AKTEST09View
    Inherits BaseTypes.PO.AKTE.AKTEST09View

    Public Sub New(ByVal mt As AKTEST09Table)
      MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Allows an ST09 row view as the parent, just as the ST08 view allows its own row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST09RowView, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST09Table.AKTEST09Row, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' The cast fails with InvalidCastException if a row from another table is passed in.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return (New AKTEST09RowView(Me, CType(innerRow, AKTEST09Table.AKTEST09Row)))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(AKTEST09RowView)
      End Get
    End Property

    ''' <summary>
    ''' Table for ST09 rows. It is also the parent table type expected by the ST09ST01 and ST09ST02
    ''' tables.
    ''' </summary>
    Public Class AKTEST09Table
      Inherits BaseTypes.PO.AKTE.AKTEST09View.AKTEST09Table

      ''' <summary>
      ''' The protected constructor is used only by Clone in this class.
      ''' </summary>
      Protected Sub New()
        MyBase.New()
      End Sub

      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.New(parentTable)
      End Sub

      ''' <summary>
      ''' InitClone receives an empty AKTEST09Table, so the clone keeps this specialized type.
      ''' </summary>
      Public Overrides Function Clone() As Data.ModelTable
        Return InitClone(New AKTEST09Table)
      End Function

      ''' <summary>
      ''' Both children are built from the derived classes in this file, not from their base types.
      ''' As a result, their Clone, NewRow and CreateView overrides below are the ones that apply.
      ''' ST02 is constructed before ST01.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        'AKTEST09RowView
        Dim AKTEST09ST02Table As New AKTEST09ST02View.AKTEST09ST02Table(Me)
        Dim AKTEST09ST01Table As New AKTEST09ST01View.AKTEST09ST01Table(Me)
      End Sub

      ''' <summary>
      ''' Same dispatch order as the ST08 table: Nothing, then AKTE row view, AKTE row, ST09 row
      ''' view and ST09 row.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New AKTEST09View(Me)
        ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
          Return New AKTEST09View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
          Return New AKTEST09View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST09RowView Then
          Return New AKTEST09View(CType(parentRow, AKTEST09RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST09Table.AKTEST09Row Then
          Return New AKTEST09View(CType(parentRow, AKTEST09Table.AKTEST09Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' The row is created with Me as its table before InitRow runs on it.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return (MyBase.InitRow(New AKTEST09Table.AKTEST09Row(Me)))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(AKTEST09Table.AKTEST09Row)
        End Get
      End Property

      ''' <summary>
      ''' Concrete row type that the ST09 view and CreateView cast to.
      ''' </summary>
      Public Class AKTEST09Row
        Inherits BaseTypes.PO.AKTE.AKTEST09View.AKTEST09Table.AKTEST09Row

        Public Sub New(ByVal table As AKTEST09Table)
          MyBase.New(table)
        End Sub

      End Class

    End Class

    ''' <summary>
    ''' Row view created by AKTEST09View.NewRow(innerRow) for each ST09 row.
    ''' </summary>
    Public Class AKTEST09RowView
      Inherits BaseTypes.PO.AKTE.AKTEST09View.AKTEST09RowView

      Public Sub New(ByVal container As AKTEST09View, ByVal innerRow As AKTEST09View.AKTEST09Table.AKTEST09Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class

  End Class

  ''' <summary>
  ''' View over ST09ST01 rows. Its parents are one level down from the others here: an ST09 row or
  ''' row view, or a row or row view of its own type.
  ''' </summary>
  Public Class AKTEST09ST01View
    Inherits BaseTypes.PO.AKTE.AKTEST09ST01View

    Public Sub New(ByVal mt As AKTEST09ST01Table)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Used when CreateView receives an ST09 row view as the parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST09View.AKTEST09RowView, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Plain ST09 row counterpart of the previous constructor.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST09View.AKTEST09Table.AKTEST09Row, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST09ST01RowView, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST09ST01Table.AKTEST09ST01Row, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Wraps only AKTEST09ST01Row instances. Any other non-null row type makes the cast throw.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return (New AKTEST09ST01RowView(Me, CType(innerRow, AKTEST09ST01Table.AKTEST09ST01Row)))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(AKTEST09ST01RowView)
      End Get
    End Property

    ''' <summary>
    ''' Table for ST09ST01 rows, built by AKTEST09Table.CreateChildTables with that table as its
    ''' parent.
    ''' </summary>
    Public Class AKTEST09ST01Table
      Inherits BaseTypes.PO.AKTE.AKTEST09ST01View.AKTEST09ST01Table

      Protected Sub New()
        MyBase.New()
      End Sub

      ''' <summary>
      ''' The parent must be an ST09 table, not the AKTE table.
      ''' </summary>
      Public Sub New(ByVal parentTable As AKTEST09View.AKTEST09Table)
        MyBase.New(parentTable)
      End Sub

      ''' <summary>
      ''' Clones keep the AKTEST09ST01Table type because the empty instance is made here.
      ''' </summary>
      Public Overrides Function Clone() As Data.ModelTable
        Return InitClone(New AKTEST09ST01Table)
      End Function

      ''' <summary>
      ''' Dispatch order: Nothing, ST09 row view, ST09 row, ST09ST01 row view, ST09ST01 row. No AKTE
      ''' parent is tested, so an AKTE row falls through to the base class.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New AKTEST09ST01View(Me)
        ElseIf TypeOf parentRow Is AKTEST09View.AKTEST09RowView Then
          Return New AKTEST09ST01View(CType(parentRow, AKTEST09View.AKTEST09RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST09View.AKTEST09Table.AKTEST09Row Then
          Return New AKTEST09ST01View(CType(parentRow, AKTEST09View.AKTEST09Table.AKTEST09Row), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST09ST01RowView Then
          Return New AKTEST09ST01View(CType(parentRow, AKTEST09ST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST09ST01Table.AKTEST09ST01Row Then
          Return New AKTEST09ST01View(CType(parentRow, AKTEST09ST01Table.AKTEST09ST01Row), parentRelation)
        Else
          ' Any other parent type goes to the base implementation.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' No CreateChildTables override exists in this class, so child table creation is left to the
      ''' base class.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return (MyBase.InitRow(New AKTEST09ST01Table.AKTEST09ST01Row(Me)))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(AKTEST09ST01Table.AKTEST09ST01Row)
        End Get
      End Property

      ''' <summary>
      ''' Row type referred to by this table's NewRow and RowType and by the view's cast.
      ''' </summary>
      Public Class AKTEST09ST01Row
        Inherits BaseTypes.PO.AKTE.AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row

        Public Sub New(ByVal table As AKTEST09ST01Table)
          MyBase.New(table)
        End Sub

      End Class

    End Class

    ''' <summary>
    ''' Row view built by AKTEST09ST01View for each ST09ST01 row.
    ''' </summary>
    Public Class AKTEST09ST01RowView
      Inherits BaseTypes.PO.AKTE.AKTEST09ST01View.AKTEST09ST01RowView

      Public Sub New(ByVal container As AKTEST09ST01View, ByVal innerRow As AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class

  End Class

  ''' <summary>
  ''' View over ST09ST02 rows. It has the same parent types and dispatch as the ST09ST01 view, but
  ''' its table also builds a child table.
  ''' </summary>
  Public Class AKTEST09ST02View
    Inherits BaseTypes.PO.AKTE.AKTEST09ST02View

    Public Sub New(ByVal mt As AKTEST09ST02Table)
      MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST09View.AKTEST09RowView, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST09View.AKTEST09Table.AKTEST09Row, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Lets an ST09ST02 row view act as the parent of another ST09ST02 view.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST09ST02RowView, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST09ST02Table.AKTEST09ST02Row, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Throws on a row that is not an AKTEST09ST02Row. A Nothing row passes through as Nothing.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return (New AKTEST09ST02RowView(Me, CType(innerRow, AKTEST09ST02Table.AKTEST09ST02Row)))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(AKTEST09ST02RowView)
      End Get
    End Property

    ''' <summary>
    ''' Table for ST09ST02 rows, built under an ST09 table by AKTEST09Table.CreateChildTables.
    ''' </summary>
    Public Class AKTEST09ST02Table
      Inherits BaseTypes.PO.AKTE.AKTEST09ST02View.AKTEST09ST02Table

      Protected Sub New()
        MyBase.New()
      End Sub

      ''' <summary>
      ''' Only an AKTEST09Table can be the parent here.
      ''' </summary>
      Public Sub New(ByVal parentTable As AKTEST09View.AKTEST09Table)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As Data.ModelTable
        Return InitClone(New AKTEST09ST02Table)
      End Function

      ''' <summary>
      ''' Only the constructor call with Me as the parent matters. The local variable is never read.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        'AKTEST09ST02RowView
        Dim LANDIDTable As New BaseTypes.PO.AKTE.AKTEST09ST02View.LANDIDTable(Me)
      End Sub

      ''' <summary>
      ''' An AKTE row is not matched here and goes to the base class, because this table sits under
      ''' ST09 rather than directly under AKTE.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New AKTEST09ST02View(Me)
        ElseIf TypeOf parentRow Is AKTEST09View.AKTEST09RowView Then
          Return New AKTEST09ST02View(CType(parentRow, AKTEST09View.AKTEST09RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST09View.AKTEST09Table.AKTEST09Row Then
          Return New AKTEST09ST02View(CType(parentRow, AKTEST09View.AKTEST09Table.AKTEST09Row), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST09ST02RowView Then
          Return New AKTEST09ST02View(CType(parentRow, AKTEST09ST02RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST09ST02Table.AKTEST09ST02Row Then
          Return New AKTEST09ST02View(CType(parentRow, AKTEST09ST02Table.AKTEST09ST02Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Creates the ST09ST02 row with Me as its table, then hands it to InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return (MyBase.InitRow(New AKTEST09ST02Table.AKTEST09ST02Row(Me)))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(AKTEST09ST02Table.AKTEST09ST02Row)
        End Get
      End Property

      ''' <summary>
      ''' Concrete row for this table. It adds no members of its own.
      ''' </summary>
      Public Class AKTEST09ST02Row
        Inherits BaseTypes.PO.AKTE.AKTEST09ST02View.AKTEST09ST02Table.AKTEST09ST02Row

        Public Sub New(ByVal table As AKTEST09ST02Table)
          MyBase.New(table)
        End Sub

      End Class

    End Class

    ''' <summary>
    ''' Row view paired with AKTEST09ST02View.
    ''' </summary>
    Public Class AKTEST09ST02RowView
      Inherits BaseTypes.PO.AKTE.AKTEST09ST02View.AKTEST09ST02RowView

      Public Sub New(ByVal container As AKTEST09ST02View, ByVal innerRow As AKTEST09ST02View.AKTEST09ST02Table.AKTEST09ST02Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class

  End Class

  ''' <summary>
  ''' View over ST10 rows. Its parents and dispatch match the ST08 view, and its table builds two
  ''' child tables from base types.
  ''' </summary>
  Public Class AKTEST10View
    Inherits BaseTypes.PO.AKTE.AKTEST10View

    Public Sub New(ByVal mt As AKTEST10Table)
      MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST10RowView, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST10Table.AKTEST10Row, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Same cast rule as the other views: the input must be an AKTEST10Row or Nothing.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return (New AKTEST10RowView(Me, CType(innerRow, AKTEST10Table.AKTEST10Row)))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(AKTEST10RowView)
      End Get
    End Property

    ''' <summary>
    ''' Table for ST10 rows, attached under an AKTE table.
    ''' </summary>
    Public Class AKTEST10Table
      Inherits BaseTypes.PO.AKTE.AKTEST10View.AKTEST10Table

      Protected Sub New()
        MyBase.New()
      End Sub

      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.New(parentTable)
      End Sub

      ''' <summary>
      ''' The empty AKTEST10Table passed to InitClone fixes the clone's type.
      ''' </summary>
      Public Overrides Function Clone() As Data.ModelTable
        Return InitClone(New AKTEST10Table)
      End Function

      ''' <summary>
      ''' Both child tables are constructed with Me as the parent, status before land. Neither local
      ''' is read afterward.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        'AKTEST10RowView
        Dim NATAZSTATUSTable As New BaseTypes.PO.AKTE.AKTEST10View.NATAZSTATUSTable(Me)
        Dim NATAZLANDTable As New BaseTypes.PO.AKTE.AKTEST10View.NATAZLANDTable(Me)
      End Sub

      ''' <summary>
      ''' The checks run Nothing, AKTE row view, AKTE row, ST10 row view, ST10 row. The first match
      ''' decides the constructor.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New AKTEST10View(Me)
        ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
          Return New AKTEST10View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
          Return New AKTEST10View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST10RowView Then
          Return New AKTEST10View(CType(parentRow, AKTEST10RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST10Table.AKTEST10Row Then
          Return New AKTEST10View(CType(parentRow, AKTEST10Table.AKTEST10Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Returns whatever InitRow gives back for the freshly made ST10 row.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return (MyBase.InitRow(New AKTEST10Table.AKTEST10Row(Me)))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(AKTEST10Table.AKTEST10Row)
        End Get
      End Property

      ''' <summary>
      ''' Row type named by this table's RowType.
      ''' </summary>
      Public Class AKTEST10Row
        Inherits BaseTypes.PO.AKTE.AKTEST10View.AKTEST10Table.AKTEST10Row

        Public Sub New(ByVal table As AKTEST10Table)
          MyBase.New(table)
        End Sub

      End Class

    End Class

    ''' <summary>
    ''' Row view made by AKTEST10View.NewRow(innerRow).
    ''' </summary>
    Public Class AKTEST10RowView
      Inherits BaseTypes.PO.AKTE.AKTEST10View.AKTEST10RowView

      Public Sub New(ByVal container As AKTEST10View, ByVal innerRow As AKTEST10View.AKTEST10Table.AKTEST10Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class

  End Class

  ''' <summary>
  ''' View over ST11 rows. It has the same structure as the ST08 view, with one base-type child
  ''' table.
  ''' </summary>
  Public Class AKTEST11View
    Inherits BaseTypes.PO.AKTE.AKTEST11View

    Public Sub New(ByVal mt As AKTEST11Table)
      MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST11RowView, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST11Table.AKTEST11Row, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' The cast throws if a row from another table reaches this view.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return (New AKTEST11RowView(Me, CType(innerRow, AKTEST11Table.AKTEST11Row)))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(AKTEST11RowView)
      End Get
    End Property

    ''' <summary>
    ''' Table for ST11 rows, attached under an AKTE table.
    ''' </summary>
    Public Class AKTEST11Table
      Inherits BaseTypes.PO.AKTE.AKTEST11View.AKTEST11Table

      Protected Sub New()
        MyBase.New()
      End Sub

      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.New(parentTable)
      End Sub

      ''' <summary>
      ''' The protected constructor lets Clone produce an AKTEST11Table rather than a base table.
      ''' </summary>
      Public Overrides Function Clone() As Data.ModelTable
        Return InitClone(New AKTEST11Table)
      End Function

      ''' <summary>
      ''' Only the constructor call with Me as the parent has effect. The variable is unused.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        'AKTEST11RowView
        Dim SENLANDTable As New BaseTypes.PO.AKTE.AKTEST11View.SENLANDTable(Me)
      End Sub

      ''' <summary>
      ''' For parentRow Nothing this returns New AKTEST11View(Me). An AKTE row view or row goes to
      ''' the relation constructors, and anything unmatched goes to the base class.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New AKTEST11View(Me)
        ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
          Return New AKTEST11View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
          Return New AKTEST11View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST11RowView Then
          Return New AKTEST11View(CType(parentRow, AKTEST11RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST11Table.AKTEST11Row Then
          Return New AKTEST11View(CType(parentRow, AKTEST11Table.AKTEST11Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Creates the ST11 row with Me as its table before InitRow runs.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return (MyBase.InitRow(New AKTEST11Table.AKTEST11Row(Me)))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(AKTEST11Table.AKTEST11Row)
        End Get
      End Property

      ''' <summary>
      ''' Row type referred to by RowType and by the view's cast.
      ''' </summary>
      Public Class AKTEST11Row
        Inherits BaseTypes.PO.AKTE.AKTEST11View.AKTEST11Table.AKTEST11Row

        Public Sub New(ByVal table As AKTEST11Table)
          MyBase.New(table)
        End Sub

      End Class

    End Class

    ''' <summary>
    ''' Row view that AKTEST11View builds around each ST11 row.
    ''' </summary>
    Public Class AKTEST11RowView
      Inherits BaseTypes.PO.AKTE.AKTEST11View.AKTEST11RowView

      Public Sub New(ByVal container As AKTEST11View, ByVal innerRow As AKTEST11View.AKTEST11Table.AKTEST11Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class

  End Class

End Namespace
