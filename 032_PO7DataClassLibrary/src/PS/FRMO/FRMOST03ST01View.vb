' Binds one table of the ObroFen.Data model to typed view, table and row classes, each derived
' from its counterpart under BaseTypes.PS.FRMO and adding only construction and type mapping.
' FRMOST03ST01Table is built under a FRMOST03 table and creates three child tables of its own.
' When asked for a view, it chooses a FRMOST03ST01View constructor from the runtime type of the
' parent row. The view then wraps each inner FRMOST03ST01Row in a FRMOST03ST01RowView, so the
' table holds plain rows while callers of the view get row views.
Imports ObroFen.Data

Imports PO7DataClassLibrary.BaseTypes.PS.FRMO

Namespace PS.FRMO

  Public Class FRMOST03ST01View
    Inherits BaseTypes.PS.FRMO.FRMOST03ST01View

#Region "Constructors"

#Region "Default constructor"

    ''' <summary>
    ''' Builds a view from the table alone; CreateView takes this path when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As FRMOST03ST01Table)
      MyBase.New(mt)
    End Sub

#End Region

#Region "Parent constructors"

    ''' <summary>
    ''' The four parent constructors take a row of the FRMOST03 level or a row of this same table,
    ''' each either as a row view or as a plain row, together with the relation that links them; all
    ''' four pass straight to the base class.
    ''' </summary>
    Public Sub New(ByVal parentRow As FRMOST03View.FRMOST03RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FRMOST03View.FRMOST03Table.FRMOST03Row, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FRMOST03ST01RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FRMOST03ST01Table.FRMOST03ST01Row, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

#End Region

#End Region

#Region "Properties"

#Region "GUI compatibility"

    ''' <summary>
    ''' Overridden to report True whatever the view holds.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

#End Region

#End Region

#Region "Miscellaneous"

    ''' <summary>
    ''' Wraps a raw table row in this view's row type. innerRow must be a FRMOST03ST01Row or derived
    ''' from it, otherwise CType throws InvalidCastException; Nothing is passed on unchanged to the
    ''' constructor.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New FRMOST03ST01RowView(Me, CType(innerRow, FRMOST03ST01Table.FRMOST03ST01Row))
    End Function

    ''' <summary>
    ''' Must name the class that NewRow above creates, so the two stay in step.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(FRMOST03ST01RowView)
      End Get
    End Property

#End Region

    Public Class FRMOST03ST01Table
      Inherits BaseTypes.PS.FRMO.FRMOST03ST01View.FRMOST03ST01Table

      ''' <summary>
      ''' Parameterless and protected, so outside code cannot create a table without a parent; Clone
      ''' uses it and hands the empty instance to InitClone.
      ''' </summary>
      Protected Sub New()
        MyBase.New()
      End Sub

      ''' <summary>
      ''' The usual constructor; FRMOST03View's CreateChildTables calls it with its own table.
      ''' </summary>
      Public Sub New(ByVal parentTable As FRMOST03View.FRMOST03Table)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ModelTable
        Return Me.InitClone(New FRMOST03ST01Table)
      End Function

      ''' <summary>
      ''' Creates the three child tables with this table as their parent. The locals are not read
      ''' afterwards, so all the work happens when each constructor receives Me.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim addAdrsFunctionTable As New BaseTypes.PS.FRMO.FRMOST03ST01View.ADDADRSFUNCTIONTable(Me)
        Dim addAdrsRelationTable As New BaseTypes.PS.FRMO.FRMOST03ST01View.ADDADRSRELATIONTable(Me)
        Dim baseAdrsFunctionTable As New BaseTypes.PS.FRMO.FRMOST03ST01View.BASEADRSFUNCTIONTable(Me)
      End Sub

      ''' <summary>
      ''' Picks the view constructor from parentRow's runtime type and casts parentRow to match. For
      ''' example, a FRMOST03View.FRMOST03RowView fails the Nothing test, matches the second test,
      ''' and yields New FRMOST03ST01View(rowView, parentRelation). A type not listed here is left
      ''' to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        If parentRow Is Nothing Then
          Return New FRMOST03ST01View(Me)
        ElseIf TypeOf parentRow Is FRMOST03View.FRMOST03RowView Then
          Return New FRMOST03ST01View(CType(parentRow, FRMOST03View.FRMOST03RowView), parentRelation)
        ElseIf TypeOf parentRow Is FRMOST03View.FRMOST03Table.FRMOST03Row Then
          Return New FRMOST03ST01View(CType(parentRow, FRMOST03View.FRMOST03Table.FRMOST03Row), parentRelation)
        ElseIf TypeOf parentRow Is FRMOST03ST01RowView Then
          Return New FRMOST03ST01View(CType(parentRow, FRMOST03ST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is FRMOST03ST01Table.FRMOST03ST01Row Then
          Return New FRMOST03ST01View(CType(parentRow, FRMOST03ST01Table.FRMOST03ST01Row), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Creates a row bound to this table and runs it through InitRow before returning it.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New FRMOST03ST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(FRMOST03ST01Row)
        End Get
      End Property

      Public Class FRMOST03ST01Row
        Inherits BaseTypes.PS.FRMO.FRMOST03ST01View.FRMOST03ST01Table.FRMOST03ST01Row

        Public Sub New(ByVal table As FRMOST03ST01Table)
          MyBase.New(table)
        End Sub

      End Class ' FRMOST03ST01Row
    End Class ' FRMOST03ST01Table

    ''' <summary>
    ''' Pairs a containing FRMOST03ST01View with one FRMOST03ST01Row; the view's NewRow creates it.
    ''' </summary>
    Public Class FRMOST03ST01RowView
      Inherits BaseTypes.PS.FRMO.FRMOST03ST01View.FRMOST03ST01RowView

      Public Sub New(ByVal container As FRMOST03ST01View, ByVal innerRow As FRMOST03ST01View.FRMOST03ST01Table.FRMOST03ST01Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class ' FRMOST03ST01RowView

  End Class ' FRMOST03ST01View

End Namespace
