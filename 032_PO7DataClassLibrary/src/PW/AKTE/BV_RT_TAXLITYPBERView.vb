' Builds a typed view over the BV_RT_TAXLITYPBER table, together with the nested table, row and
' row view classes that each extend a base type of the same name. A view is produced by the
' table's CreateView, which chooses a constructor from the kind of parent row it is given: none, a
' P5AKTE row or row view, or a row or row view of this same type. The view wraps each inner table
' row in a BV_RT_TAXLITYPBERRowView through NewRow. When it is set up, the table creates seven
' child tables, each bound to it through its constructor.
Imports ObroFen.Data
Imports PO7ETWLogging
Imports PO7DataClassLibrary.PW.AKTE

Namespace PW.AKTE

  Partial Public Class BV_RT_TAXLITYPBERView
    Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_RT_TAXLITYPBERView

#Region "Constructors ..."
    ''' <summary>
    ''' Used for a view over the whole table; CreateView picks it when the parent row is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As BV_RT_TAXLITYPBERTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The remaining overloads pair a parent row with the relation that leads from it, and each has
    ''' a matching CreateView branch.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

#End Region

#Region "GUI compatibility"

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' The inner row must be a BV_RT_TAXLITYPBERRow; any other row type makes DirectCast throw
      ' InvalidCastException.
      Return New BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERRowView(Me, DirectCast(innerRow, BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        ' Must stay in step with the row view type that NewRow creates.
        Return GetType(BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERRowView)
      End Get
    End Property

#End Region


#Region "Table"
    Public Class BV_RT_TAXLITYPBERTable
      Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable

#Region "Constructor"

      ''' <summary>
      ''' Parameterless and protected; Clone relies on it to build a copy that has no parent
      ''' P5AKTETable.
      ''' </summary>
      Protected Sub New()
        MyBase.New()
      End Sub

      Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
        MyBase.New(parentTable)
      End Sub

#End Region

      Public Overrides Function Clone() As ModelTable
        ' Only Expressions and ExtendedProperties are carried over; the new table receives no
        ' parent through the constructor call shown here.
        Dim table As ModelTable = New BV_RT_TAXLITYPBERTable()
        Expressions.CopyTo(table.Expressions)
        ExtendedProperties.CopyTo(table.ExtendedProperties)
        Return table
      End Function

#Region "Create ChildTables"
      Protected Overrides Sub CreateChildTables()
        Dim v As RT_TAXLITYPBERTable
        Dim an As RT_TAXLISTABERTable
        Dim lanl As RT_TAXLIANLBERTable
        Dim td As RT_TAXLIFÄLLBERTable
        Dim surs As RT_TAXLISTUBERTable
        Dim sur As RT_TAXLISUDBERTable
        Dim bz As RT_TAXLIBEASTBERTable

        ' Every child table is given this table as its argument, so the seven constructors do
        ' whatever registration is needed; the local variables are not read afterwards.
        v = New RT_TAXLITYPBERTable(Me)
        an = New RT_TAXLISTABERTable(Me)
        lanl = New RT_TAXLIANLBERTable(Me)
        td = New RT_TAXLIFÄLLBERTable(Me)
        surs = New RT_TAXLISTUBERTable(Me)
        sur = New RT_TAXLISUDBERTable(Me)
        bz = New RT_TAXLIBEASTBERTable(Me)

      End Sub

#End Region

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        ' Dispatch goes by runtime type. For instance, a BV_RT_TAXLITYPBERRow parent passes the
        ' first four tests and is handled by the last branch with its relation. Types not listed
        ' here are handed to MyBase.CreateView unchanged.
        If parentRow Is Nothing Then
          Return New BV_RT_TAXLITYPBERView(Me)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
          Return New BV_RT_TAXLITYPBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
          Return New BV_RT_TAXLITYPBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERRowView Then
          Return New BV_RT_TAXLITYPBERView(DirectCast(parentRow, BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow Then
          Return New BV_RT_TAXLITYPBERView(DirectCast(parentRow, BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' The row is created with this table as its owner and then passed through InitRow before
        ' it reaches the caller.
        Return InitRow(New BV_RT_TAXLITYPBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          ' Matches the row class that NewRow instantiates.
          Return GetType(BV_RT_TAXLITYPBERRow)
        End Get
      End Property

#Region "Rows"
      Public Class BV_RT_TAXLITYPBERRow
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow
        Public Sub New(ByVal table As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable)
          MyBase.New(table)
        End Sub

      End Class

#End Region

    End Class
#End Region

#Region "RowView"
    Public Class BV_RT_TAXLITYPBERRowView
      Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERRowView

      Public Sub New(ByVal container As BV_RT_TAXLITYPBERView, ByVal innerRow As BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class
#End Region

  End Class

End Namespace
