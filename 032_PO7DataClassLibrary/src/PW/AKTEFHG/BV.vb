' Four view classes follow one pattern: each extends a matching base view and nests a table class,
' a row class and a row-view class. A table builds its child tables in CreateChildTables and
' creates rows through NewRow and InitRow. CreateView turns a parent row into a view by choosing
' the view constructor from the row's runtime type. A view then wraps each inner table row in its
' row-view class in NewRow(innerRow). RowType on the view and on the table names the class that
' the matching NewRow produces. Clone builds an empty table through the protected constructor and
' carries over only expressions and extended properties.
Option Explicit On
Option Infer Off
Imports ObroFen.Data
Imports PatConstants


' ReSharper disable once CheckNamespace
Namespace PW.AKTEFHG


''' <summary>
''' Leistungsbündel
''' </summary>
Public Class BV_BENLNDBERView
  Inherits BaseTypes.PW.AKTEFHG.BV_BENLNDBERView


#Region "Svc for BaseTables"

#Region "Constructors"

  ''' <summary/>
  Public Sub New(ByVal mt As BV_BENLNDBERTable)
    ' Unparented view over a whole table; CreateView uses this overload when its parentRow is
    ' Nothing.
    MyBase.New(mt)
  End Sub

  ''' <summary/>
  Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
    ' This and the next three overloads bind the view to one parent row through a relation; two
    ' take a P5AKTE row or row view, two take a row or row view of this same kind.
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary/>
  Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary/>
  Public Sub New(ByVal parentRow As BV_BENLNDBERRowView, ByVal relation As ModelRelation)
    ' The parent here is a row view of this very kind, so a view of this class can hang under
    ' another of its own type.
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary/>
  Public Sub New(ByVal parentRow As BV_BENLNDBERTable.BV_BENLNDBERRow, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

#End Region

#Region "Properties - Backwards for compatibility"

  ''' <summary>
  ''' Constant True, independent of any state of the view or its table.
  ''' </summary>
  Public Overrides ReadOnly Property IsGUICompatible As Boolean
    Get
      Return True
    End Get
  End Property

#End Region

#Region "NewRow"

  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    ' CType throws InvalidCastException if the base hands in a row of another table class, so this
    ' view works only over BV_BENLNDBERTable rows; a Nothing innerRow passes the cast and reaches
    ' the row-view constructor as Nothing.
    Return New BV_BENLNDBERRowView(Me, CType(innerRow, BV_BENLNDBERTable.BV_BENLNDBERRow))
  End Function

#End Region

#End Region


#Region "Support for GUI"

  ''' <summary/>
  Public Overrides ReadOnly Property RowType As Type
    Get
      ' Must name the same class that NewRow(innerRow) builds; change both together.
      Return GetType(BV_BENLNDBERRowView)
    End Get
  End Property

#End Region


#Region "Table"

  ''' <summary/>
  Public Class BV_BENLNDBERTable
    Inherits BaseTypes.PW.AKTEFHG.BV_BENLNDBERView.BV_BENLNDBERTable


#Region "Constructors / Clone / CreateChildTables / CreateView"

    ''' <summary>
    ''' Protected and parameterless, so Clone and subclasses can build a table without giving it a
    ''' parent table.
    ''' </summary>
    Protected Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Public entry point that attaches the new table under a P5AKTE table.
    ''' </summary>
    Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
      MyBase.New(parentTable)
    End Sub

    ''' <summary/>
    Public Overrides Function Clone() As ModelTable
      ' The copy starts through the protected constructor, so this call gives it no parent table,
      ' and this method copies no rows into it.
      Dim result As ModelTable = New BV_BENLNDBERTable()

      ' Only expressions and then extended properties go from this table into the copy; anything
      ' else on the result comes from its constructor.
      Me.Expressions.CopyTo(result.Expressions)
      Me.ExtendedProperties.CopyTo(result.ExtendedProperties)

      Return result
    End Function

    ''' <summary/>
    Protected Overrides Sub CreateChildTables()
      ' Ensure that child tables are there
      Dim benlndberTable As BaseTypes.PW.AKTEFHG.BV_BENLNDBERView.BENLNDBERTable                 ' -=1=-
      ' The variables are never read. What counts is that each child table constructor
      ' runs with Me as its parent. Dropping a line because its variable looks unused also drops
      ' the construction of that child table, so this kind would have three instead of four.
      benlndberTable = New BaseTypes.PW.AKTEFHG.BV_BENLNDBERView.BENLNDBERTable(Me)         ' -=1=-
      ' Each -=n=- marker pairs one declaration with its constructor call; the numbers run 1 to 4
      ' in this table.
      Dim benabkommberTable As BaseTypes.PW.AKTEFHG.BV_BENLNDBERView.BENABKOMMBERTable         ' -=2=-
      benabkommberTable = New BaseTypes.PW.AKTEFHG.BV_BENLNDBERView.BENABKOMMBERTable(Me)        ' -=2=-
      Dim benstatberTable As BaseTypes.PW.AKTEFHG.BV_BENLNDBERView.BENSTATBERTable         ' -=3=-
      benstatberTable = New BaseTypes.PW.AKTEFHG.BV_BENLNDBERView.BENSTATBERTable(Me)        ' -=3=-
      Dim bemberTable As BaseTypes.PW.AKTEFHG.BV_BENLNDBERView.BEMBERTable         ' -=4=-
      bemberTable = New BaseTypes.PW.AKTEFHG.BV_BENLNDBERView.BEMBERTable(Me)        ' -=4=-

    End Sub

    ''' <summary/>
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
      ' Nothing is tested first and gives the unparented view; the later tests go by runtime type,
      ' and the first match wins. Example: a P5AKTERowView passed with relation r takes the second
      ' branch and yields a view bound to that row view through r.
      If parentRow Is Nothing Then
        Return New BV_BENLNDBERView(Me)
      ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTERowView Then
        Return New BV_BENLNDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
      ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTETable.P5AKTERow Then
        Return New BV_BENLNDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
      ElseIf TypeOf (parentRow) Is BV_BENLNDBERView.BV_BENLNDBERRowView Then
        ' A parent row of this same kind gives a nested view of this kind.
        Return New BV_BENLNDBERView(CType(parentRow, BV_BENLNDBERView.BV_BENLNDBERRowView), parentRelation)
      ElseIf TypeOf (parentRow) Is BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow Then
        Return New BV_BENLNDBERView(CType(parentRow, BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow), parentRelation)
      Else
        ' Any other parent row type goes to the base implementation, and its result is returned
        ' unchanged.
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function

#End Region


#Region "Support for GUI"

    Public Overrides Function NewRow() As ModelRowBase
      ' The row is created bound to this table and then passed through InitRow; whatever InitRow
      ' returns is the result, so RowType below must name the same row class.
      Return InitRow(New BV_BENLNDBERRow(Me))
    End Function

    ''' <summary/>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(BV_BENLNDBERRow)
      End Get
    End Property

#End Region


#Region "Row"

    ''' <summary/>
    Public Class BV_BENLNDBERRow
      Inherits BaseTypes.PW.AKTEFHG.BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow


#Region "Constructors / ItemArray"

      ''' <summary>
      ''' With no access modifier this constructor is Public by VB rules; the table goes straight to
      ''' the base row constructor.
      ''' </summary>
      Sub New(ByVal table As BV_BENLNDBERTable)
        MyBase.New(table)
      End Sub

#End Region


    End Class

#End Region

  End Class

#End Region


#Region "RowView"

  ''' <summary/>
  Public Class BV_BENLNDBERRowView
    Inherits BaseTypes.PW.AKTEFHG.BV_BENLNDBERView.BV_BENLNDBERRowView


#Region "Constructors"

    ''' <summary>
    ''' Public by VB default; the container view and the inner table row go unchanged to the base
    ''' row view, which is the pair that NewRow(innerRow) supplies.
    ''' </summary>
    Sub New(ByVal container As BV_BENLNDBERView, ByVal innerRow As BV_BENLNDBERTable.BV_BENLNDBERRow)
      MyBase.New(container, innerRow)
    End Sub

#End Region

  End Class

#End Region

End Class



''' <summary>
''' Betrag
''' </summary>
Public Class BV_BETRAGIDBERView
  Inherits BaseTypes.PW.AKTEFHG.BV_BETRAGIDBERView


#Region "Svc for BaseTables"

#Region "Constructors"

  ''' <summary/>
  Public Sub New(ByVal mt As BV_BETRAGIDBERTable)
    ' Same five-constructor set as the first view class, typed for this kind; this one is the
    ' unparented form.
    MyBase.New(mt)
  End Sub

  ''' <summary/>
  Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary/>
  Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary/>
  Public Sub New(ByVal parentRow As BV_BETRAGIDBERRowView, ByVal relation As ModelRelation)
    ' A parent of this same kind again allows views of this class to nest.
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary/>
  Public Sub New(ByVal parentRow As BV_BETRAGIDBERTable.BV_BETRAGIDBERRow, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

#End Region

#Region "Properties - Backwards for compatibility"

  ''' <summary>
  ''' Fixed True, as in the other view classes.
  ''' </summary>
  Public Overrides ReadOnly Property IsGUICompatible As Boolean
    Get
      Return True
    End Get
  End Property

#End Region

#Region "NewRow"

  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    ' The cast requires a BV_BETRAGIDBERRow and throws InvalidCastException for a row of any other
    ' class.
    Return New BV_BETRAGIDBERRowView(Me, CType(innerRow, BV_BETRAGIDBERTable.BV_BETRAGIDBERRow))
  End Function

#End Region

#End Region


#Region "Support for GUI"

  ''' <summary/>
  Public Overrides ReadOnly Property RowType As Type
    Get
      ' Paired with NewRow(innerRow) above; both name BV_BETRAGIDBERRowView.
      Return GetType(BV_BETRAGIDBERRowView)
    End Get
  End Property

#End Region


#Region "Table"

  ''' <summary/>
  Public Class BV_BETRAGIDBERTable
    Inherits BaseTypes.PW.AKTEFHG.BV_BETRAGIDBERView.BV_BETRAGIDBERTable


#Region "Constructors / Clone / CreateChildTables / CreateView"

    ''' <summary>
    ''' Used by Clone to start an unparented, empty table.
    ''' </summary>
    Protected Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
      MyBase.New(parentTable)
    End Sub

    ''' <summary/>
    Public Overrides Function Clone() As ModelTable
      ' Same cloning scheme: a fresh table plus expressions and extended properties, with no rows
      ' and no parent passed in.
      Dim result As ModelTable = New BV_BETRAGIDBERTable()

      Me.Expressions.CopyTo(result.Expressions)
      Me.ExtendedProperties.CopyTo(result.ExtendedProperties)

      Return result
    End Function

    ''' <summary/>
    Protected Overrides Sub CreateChildTables()
      ' Ensure that child tables are there
      Dim betragidberTable As BaseTypes.PW.AKTEFHG.BV_BETRAGIDBERView.BETRAGIDBERTable                 ' -=1=-
      ' This table has three children, markers 1 to 3, and each is registered only by its
      ' constructor call with Me as the parent.
      betragidberTable = New BaseTypes.PW.AKTEFHG.BV_BETRAGIDBERView.BETRAGIDBERTable(Me)         ' -=1=-
      Dim betragwslidberTable As BaseTypes.PW.AKTEFHG.BV_BETRAGIDBERView.BETRAGWSLIDBERTable         ' -=2=-
      betragwslidberTable = New BaseTypes.PW.AKTEFHG.BV_BETRAGIDBERView.BETRAGWSLIDBERTable(Me)        ' -=2=-
      Dim betragdatidberTable As BaseTypes.PW.AKTEFHG.BV_BETRAGIDBERView.BETRAGDATIDBERTable         ' -=3=-
      ' The last child built here is the third; adding a child means adding another declaration
      ' and construction pair with the next marker.
      betragdatidberTable = New BaseTypes.PW.AKTEFHG.BV_BETRAGIDBERView.BETRAGDATIDBERTable(Me)        ' -=3=-

    End Sub

    ''' <summary/>
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
      ' Dispatch order matches the first class: Nothing, then P5AKTE row view, P5AKTE row, own row
      ' view, own row. Example: a BV_BETRAGIDBERRow lands in the fifth branch.
      If parentRow Is Nothing Then
        Return New BV_BETRAGIDBERView(Me)
      ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTERowView Then
        Return New BV_BETRAGIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
      ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTETable.P5AKTERow Then
        Return New BV_BETRAGIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
      ElseIf TypeOf (parentRow) Is BV_BETRAGIDBERView.BV_BETRAGIDBERRowView Then
        Return New BV_BETRAGIDBERView(CType(parentRow, BV_BETRAGIDBERView.BV_BETRAGIDBERRowView), parentRelation)
      ElseIf TypeOf (parentRow) Is BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow Then
        Return New BV_BETRAGIDBERView(CType(parentRow, BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow), parentRelation)
      Else
        ' Parent types outside these four fall back to the base CreateView.
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function

#End Region


#Region "Support for GUI"

    Public Overrides Function NewRow() As ModelRowBase
      ' The row comes from InitRow, so any setup InitRow performs applies before the caller sees
      ' it.
      Return InitRow(New BV_BETRAGIDBERRow(Me))
    End Function

    ''' <summary/>
    Public Overrides ReadOnly Property RowType As Type
      Get
        ' Must match the class constructed in NewRow above.
        Return GetType(BV_BETRAGIDBERRow)
      End Get
    End Property

#End Region


#Region "Row"

    ''' <summary/>
    Public Class BV_BETRAGIDBERRow
      Inherits BaseTypes.PW.AKTEFHG.BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow


#Region "Constructors / ItemArray"

      ''' <summary>
      ''' Public by default; passes the owning table to the base row.
      ''' </summary>
      Sub New(ByVal table As BV_BETRAGIDBERTable)
        MyBase.New(table)
      End Sub

#End Region


    End Class

#End Region

  End Class

#End Region


#Region "RowView"

  ''' <summary/>
  Public Class BV_BETRAGIDBERRowView
    Inherits BaseTypes.PW.AKTEFHG.BV_BETRAGIDBERView.BV_BETRAGIDBERRowView


#Region "Constructors"

    ''' <summary>
    ''' The view and the inner row are forwarded unchanged, so the row view always sits in the view
    ''' that created it through NewRow(innerRow).
    ''' </summary>
    Sub New(ByVal container As BV_BETRAGIDBERView, ByVal innerRow As BV_BETRAGIDBERTable.BV_BETRAGIDBERRow)
      MyBase.New(container, innerRow)
    End Sub

#End Region

  End Class

#End Region

End Class



''' <summary>
''' Berechnungsmerkmal
''' </summary>
Public Class BV_CMERKIDBERView
  Inherits BaseTypes.PW.AKTEFHG.BV_CMERKIDBERView


#Region "Svc for BaseTables"

#Region "Constructors"

  ''' <summary/>
  Public Sub New(ByVal mt As BV_CMERKIDBERTable)
    ' Unparented form; CreateView picks it when no parent row is given.
    MyBase.New(mt)
  End Sub

  ''' <summary/>
  Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary/>
  Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary/>
  Public Sub New(ByVal parentRow As BV_CMERKIDBERRowView, ByVal relation As ModelRelation)
    ' Self-nesting overload for a parent row view of this kind.
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary/>
  Public Sub New(ByVal parentRow As BV_CMERKIDBERTable.BV_CMERKIDBERRow, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

#End Region

#Region "Properties - Backwards for compatibility"

  ''' <summary>
  ''' Returns True for every instance.
  ''' </summary>
  Public Overrides ReadOnly Property IsGUICompatible As Boolean
    Get
      Return True
    End Get
  End Property

#End Region

#Region "NewRow"

  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    ' Throws InvalidCastException when innerRow is not a BV_CMERKIDBERRow.
    Return New BV_CMERKIDBERRowView(Me, CType(innerRow, BV_CMERKIDBERTable.BV_CMERKIDBERRow))
  End Function

#End Region

#End Region


#Region "Support for GUI"

  ''' <summary/>
  Public Overrides ReadOnly Property RowType As Type
    Get
      ' Reports the row-view class that NewRow(innerRow) builds.
      Return GetType(BV_CMERKIDBERRowView)
    End Get
  End Property

#End Region


#Region "Table"

  ''' <summary/>
  Public Class BV_CMERKIDBERTable
    Inherits BaseTypes.PW.AKTEFHG.BV_CMERKIDBERView.BV_CMERKIDBERTable


#Region "Constructors / Clone / CreateChildTables / CreateView"

    ''' <summary>
    ''' Reached from Clone; gives a table with no parent.
    ''' </summary>
    Protected Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
      MyBase.New(parentTable)
    End Sub

    ''' <summary/>
    Public Overrides Function Clone() As ModelTable
      ' The copy is empty apart from the two copied collections.
      Dim result As ModelTable = New BV_CMERKIDBERTable()

      ' Expressions first, then extended properties, both copied into the new table's own
      ' collections.
      Me.Expressions.CopyTo(result.Expressions)
      Me.ExtendedProperties.CopyTo(result.ExtendedProperties)

      Return result
    End Function

    ''' <summary/>
    Protected Overrides Sub CreateChildTables()
      ' Ensure that child tables are there
      Dim cmerkidberTable As BaseTypes.PW.AKTEFHG.BV_CMERKIDBERView.CMERKIDBERTable                 ' -=1=-
      ' Only two child tables exist for this kind, markers 1 and 2; the first is constructed here
      ' with Me as parent.
      cmerkidberTable = New BaseTypes.PW.AKTEFHG.BV_CMERKIDBERView.CMERKIDBERTable(Me)         ' -=1=-
      Dim cmerkdtidberTable As BaseTypes.PW.AKTEFHG.BV_CMERKIDBERView.CMERKDTIDBERTable         ' -=2=-
      ' Second and last child; as above, the constructor call itself is what registers it.
      cmerkdtidberTable = New BaseTypes.PW.AKTEFHG.BV_CMERKIDBERView.CMERKDTIDBERTable(Me)        ' -=2=-

    End Sub

    ''' <summary/>
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
      ' A null parent returns the unparented view before any type test runs.
      If parentRow Is Nothing Then
        Return New BV_CMERKIDBERView(Me)
      ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTERowView Then
        Return New BV_CMERKIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
      ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTETable.P5AKTERow Then
        Return New BV_CMERKIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
      ElseIf TypeOf (parentRow) Is BV_CMERKIDBERView.BV_CMERKIDBERRowView Then
        Return New BV_CMERKIDBERView(CType(parentRow, BV_CMERKIDBERView.BV_CMERKIDBERRowView), parentRelation)
      ElseIf TypeOf (parentRow) Is BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow Then
        ' A row of this same kind as parent gives a nested view of this class.
        Return New BV_CMERKIDBERView(CType(parentRow, BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow), parentRelation)
      Else
        ' Unmatched parent types go to the base class, whose result is returned as is.
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function

#End Region


#Region "Support for GUI"

    Public Overrides Function NewRow() As ModelRowBase
      ' New row bound to this table, returned through InitRow.
      Return InitRow(New BV_CMERKIDBERRow(Me))
    End Function

    ''' <summary/>
    Public Overrides ReadOnly Property RowType As Type
      Get
        ' Matches the row class created in NewRow.
        Return GetType(BV_CMERKIDBERRow)
      End Get
    End Property

#End Region


#Region "Row"

    ''' <summary/>
    Public Class BV_CMERKIDBERRow
      Inherits BaseTypes.PW.AKTEFHG.BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow


#Region "Constructors / ItemArray"

      ''' <summary>
      ''' Public under VB defaults; hands the table to the base row.
      ''' </summary>
      Sub New(ByVal table As BV_CMERKIDBERTable)
        MyBase.New(table)
      End Sub

#End Region


    End Class

#End Region

  End Class

#End Region


#Region "RowView"

  ''' <summary/>
  Public Class BV_CMERKIDBERRowView
    Inherits BaseTypes.PW.AKTEFHG.BV_CMERKIDBERView.BV_CMERKIDBERRowView


#Region "Constructors"

    ''' <summary>
    ''' Forwards the container and the inner row unchanged to the base row view.
    ''' </summary>
    Sub New(ByVal container As BV_CMERKIDBERView, ByVal innerRow As BV_CMERKIDBERTable.BV_CMERKIDBERRow)
      MyBase.New(container, innerRow)
    End Sub

#End Region

  End Class

#End Region

End Class



''' <summary>
''' Erfüllungsbeteiligung
''' </summary>
Public Class BV_ERFBERView
  Inherits BaseTypes.PW.AKTEFHG.BV_ERFBERView


#Region "Svc for BaseTables"

#Region "Constructors"

  ''' <summary/>
  Public Sub New(ByVal mt As BV_ERFBERTable)
    ' Unparented form; the other four overloads bind to a parent row through a relation.
    MyBase.New(mt)
  End Sub

  ''' <summary/>
  Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary/>
  Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary/>
  Public Sub New(ByVal parentRow As BV_ERFBERRowView, ByVal relation As ModelRelation)
    ' Parent may be a row view of this kind, so views of this class can nest.
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary/>
  Public Sub New(ByVal parentRow As BV_ERFBERTable.BV_ERFBERRow, ByVal relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

#End Region

#Region "Properties - Backwards for compatibility"

  ''' <summary>
  ''' Always True here.
  ''' </summary>
  Public Overrides ReadOnly Property IsGUICompatible As Boolean
    Get
      Return True
    End Get
  End Property

#End Region

#Region "NewRow"

  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    ' The cast demands a BV_ERFBERRow; any other row class throws InvalidCastException.
    Return New BV_ERFBERRowView(Me, CType(innerRow, BV_ERFBERTable.BV_ERFBERRow))
  End Function

#End Region

#End Region


#Region "Support for GUI"

  ''' <summary/>
  Public Overrides ReadOnly Property RowType As Type
    Get
      ' Names the row-view class built by NewRow(innerRow).
      Return GetType(BV_ERFBERRowView)
    End Get
  End Property

#End Region


#Region "Table"

  ''' <summary/>
  Public Class BV_ERFBERTable
    Inherits BaseTypes.PW.AKTEFHG.BV_ERFBERView.BV_ERFBERTable


#Region "Constructors / Clone / CreateChildTables / CreateView"

    ''' <summary>
    ''' Protected, so outside code must use the constructor that takes a P5AKTE parent table.
    ''' </summary>
    Protected Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
      MyBase.New(parentTable)
    End Sub

    ''' <summary/>
    Public Overrides Function Clone() As ModelTable
      ' Fresh empty table with no parent, then the two copied collections.
      Dim result As ModelTable = New BV_ERFBERTable()

      Me.Expressions.CopyTo(result.Expressions)
      Me.ExtendedProperties.CopyTo(result.ExtendedProperties)

      Return result
    End Function

    ''' <summary/>
    Protected Overrides Sub CreateChildTables()
      ' Ensure that child tables are there
      Dim erfberTable As BaseTypes.PW.AKTEFHG.BV_ERFBERView.ERFBERTable                 ' -=1=-
      ' Same pattern with seven child tables. The locals are never read; only the
      ' constructor calls with Me matter.
      erfberTable = New BaseTypes.PW.AKTEFHG.BV_ERFBERView.ERFBERTable(Me)         ' -=1=-
      ' Markers 2 to 7 follow; with seven children this is the largest set in these four tables.
      Dim erfvielzw1berTable As BaseTypes.PW.AKTEFHG.BV_ERFBERView.ERFVIELZW1BERTable         ' -=2=-
      erfvielzw1berTable = New BaseTypes.PW.AKTEFHG.BV_ERFBERView.ERFVIELZW1BERTable(Me)        ' -=2=-
      Dim erfvielzw2berTable As BaseTypes.PW.AKTEFHG.BV_ERFBERView.ERFVIELZW2BERTable         ' -=3=-
      erfvielzw2berTable = New BaseTypes.PW.AKTEFHG.BV_ERFBERView.ERFVIELZW2BERTable(Me)        ' -=3=-
      Dim antfak1berTable As BaseTypes.PW.AKTEFHG.BV_ERFBERView.ANTFAK1BERTable         ' -=4=-
      antfak1berTable = New BaseTypes.PW.AKTEFHG.BV_ERFBERView.ANTFAK1BERTable(Me)        ' -=4=-
      Dim antfak2berTable As BaseTypes.PW.AKTEFHG.BV_ERFBERView.ANTFAK2BERTable         ' -=5=-
      antfak2berTable = New BaseTypes.PW.AKTEFHG.BV_ERFBERView.ANTFAK2BERTable(Me)        ' -=5=-
      Dim antfak3berTable As BaseTypes.PW.AKTEFHG.BV_ERFBERView.ANTFAK3BERTable         ' -=6=-
      antfak3berTable = New BaseTypes.PW.AKTEFHG.BV_ERFBERView.ANTFAK3BERTable(Me)        ' -=6=-
      Dim erfbeteilberTable As BaseTypes.PW.AKTEFHG.BV_ERFBERView.ERFBETEILBERTable         ' -=7=-
      ' Seventh and last child, built with Me as parent like the rest.
      erfbeteilberTable = New BaseTypes.PW.AKTEFHG.BV_ERFBERView.ERFBETEILBERTable(Me)        ' -=7=-

    End Sub

    ''' <summary/>
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
      ' Same five-way dispatch as the other tables. Example: a P5AKTERow parent with relation r
      ' takes the third branch and gives a view over that row through r.
      If parentRow Is Nothing Then
        Return New BV_ERFBERView(Me)
      ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTERowView Then
        Return New BV_ERFBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
      ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTETable.P5AKTERow Then
        Return New BV_ERFBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
      ElseIf TypeOf (parentRow) Is BV_ERFBERView.BV_ERFBERRowView Then
        Return New BV_ERFBERView(CType(parentRow, BV_ERFBERView.BV_ERFBERRowView), parentRelation)
      ElseIf TypeOf (parentRow) Is BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow Then
        ' Own row type as parent gives a nested BV_ERFBERView.
        Return New BV_ERFBERView(CType(parentRow, BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow), parentRelation)
      Else
        ' Any other parent row type is left to the base CreateView.
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function

#End Region


#Region "Support for GUI"

    Public Overrides Function NewRow() As ModelRowBase
      ' Created for this table and returned after InitRow.
      Return InitRow(New BV_ERFBERRow(Me))
    End Function

    ''' <summary/>
    Public Overrides ReadOnly Property RowType As Type
      Get
        ' Keep in step with NewRow above.
        Return GetType(BV_ERFBERRow)
      End Get
    End Property

#End Region


#Region "Row"

    ''' <summary/>
    Public Class BV_ERFBERRow
      Inherits BaseTypes.PW.AKTEFHG.BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow


#Region "Constructors / ItemArray"

      ''' <summary>
      ''' Public by VB default; forwards the table to the base row.
      ''' </summary>
      Sub New(ByVal table As BV_ERFBERTable)
        MyBase.New(table)
      End Sub

#End Region


    End Class

#End Region

  End Class

#End Region


#Region "RowView"

  ''' <summary/>
  Public Class BV_ERFBERRowView
    Inherits BaseTypes.PW.AKTEFHG.BV_ERFBERView.BV_ERFBERRowView


#Region "Constructors"

    ''' <summary>
    ''' The container view and inner row pass unchanged to the base row view.
    ''' </summary>
    Sub New(ByVal container As BV_ERFBERView, ByVal innerRow As BV_ERFBERTable.BV_ERFBERRow)
      MyBase.New(container, innerRow)
    End Sub

#End Region

  End Class

#End Region

End Class

End Namespace
