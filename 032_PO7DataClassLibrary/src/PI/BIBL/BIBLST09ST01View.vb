' Specialises the BIBLST09ST01 view, which is nested under the BIBLST09 level and has a FAMPUBLAND
' child table. View and table work as a pair: the table builds BIBLST09ST01Row objects, and the
' view wraps them in BIBLST09ST01RowView. CreateView selects a constructor from the type of the
' parent row. The row view adds a read-only combined column, BIBLST09ST01_FAMPUBLANDNUMBER, built
' from FAMPUBLAND_VALUEDB and BIBLST09ST01_FAMPUBNUMBER. It also overrides ColumnError and
' ColumnConstraints so that this combined column reports the errors and constraints of its two
' source columns.
Imports PatConstants

Namespace PI.BIBL
  Public Class BIBLST09ST01View
    Inherits BaseTypes.PI.BIBL.BIBLST09ST01View

    Public Sub New(ByVal mt As BIBLST09ST01Table)
      MyBase.new(mt)
    End Sub
    Public Sub New(ByVal parentRow As BIBLST09View.BIBLST09RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.new(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BIBLST09View.BIBLST09Table.BIBLST09Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.new(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BIBLST09ST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.new(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BIBLST09ST01Table.BIBLST09ST01Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.new(parentRow, relation)
    End Sub
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      ' The cast fails with InvalidCastException unless innerRow is the row type produced by the
      ' table's NewRow below.
      Return New BIBLST09ST01RowView(Me, DirectCast(innerRow, BIBLST09ST01Table.BIBLST09ST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BIBLST09ST01RowView)
      End Get
    End Property

    Public Class BIBLST09ST01Table
      Inherits BaseTypes.PI.BIBL.BIBLST09ST01View.BIBLST09ST01Table
      Protected Sub New()
      End Sub
      Public Sub New(ByVal parentTable As BIBLST09View.BIBLST09Table)
        MyBase.New(parentTable)
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BIBLST09ST01Table())
      End Function
      ''' <summary>
      ''' Constructs the FAMPUBLAND child table with this table as its parent.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        ' Here Place new Tables
        Dim FAMPUBLANDTable As New BaseTypes.PI.BIBL.BIBLST09ST01View.FAMPUBLANDTable(Me)
      End Sub
      ''' <summary>
      ''' The order matters only in that the first matching TypeOf wins. Nothing gives an unparented
      ''' view, and unknown parent types are left to the base class.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New BIBLST09ST01View(Me)
        ElseIf TypeOf parentRow Is BIBLST09View.BIBLST09RowView Then
          Return New BIBLST09ST01View(DirectCast(parentRow, BIBLST09View.BIBLST09RowView), parentRelation)
        ElseIf TypeOf parentRow Is BIBLST09View.BIBLST09Table.BIBLST09Row Then
          Return New BIBLST09ST01View(DirectCast(parentRow, BIBLST09View.BIBLST09Table.BIBLST09Row), parentRelation)
        ElseIf TypeOf parentRow Is BIBLST09ST01RowView Then
          Return New BIBLST09ST01View(DirectCast(parentRow, BIBLST09ST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is BIBLST09ST01Table.BIBLST09ST01Row Then
          Return New BIBLST09ST01View(DirectCast(parentRow, BIBLST09ST01Table.BIBLST09ST01Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New BIBLST09ST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BIBLST09ST01Row)
        End Get
      End Property


      Public Class BIBLST09ST01Row
        Inherits BaseTypes.PI.BIBL.BIBLST09ST01View.BIBLST09ST01Table.BIBLST09ST01Row
        Public Sub New(ByVal table As BIBLST09ST01Table)
          MyBase.new(table)
        End Sub
      End Class

    End Class

    Public Class BIBLST09ST01RowView
      Inherits BaseTypes.PI.BIBL.BIBLST09ST01View.BIBLST09ST01RowView
      Public Sub New(ByVal container As BIBLST09ST01View, ByVal innerRow As BIBLST09ST01Table.BIBLST09ST01Row)
        MyBase.new(container, innerRow)
      End Sub

      ''' <summary>
      ''' For the combined column name, the getter ignores the base error and builds the text from
      ''' the two source columns instead. Every other name gets the base error unchanged.
      ''' </summary>
      Default Public Overrides Property ColumnError(ByVal colName As String) As String
        'Darf nur spezieller zusätzlicher Fehler zurückgeben!!!!
        'Ansonsten wird immer Messagebox angezeigt zusätzlich zum EP
        Get
          Dim strText As String = MyBase.ColumnError(colName)
          If colName = "BIBLST09ST01_FAMPUBLANDNUMBER" Then 'muss den neuen Namen bekommen
            ' The two errors are joined with ", " and then commas and spaces are trimmed from both
            ' ends. So "" and "Missing" become ", Missing" and then "Missing", two empty errors
            ' give "", and "A" and "B" give "A, B".
            strText = String.Concat(MyBase.ColumnError("FAMPUBLAND_VALUEDB"), ", ", MyBase.ColumnError("BIBLST09ST01_FAMPUBNUMBER")).Trim(","c, " "c).Trim
          End If
          Return strText
        End Get
        Set(ByVal Value As String)
          ' No name mapping happens here, so a value set under the combined name is stored under
          ' that name and is not split onto the source columns.
          MyBase.ColumnError(colName) = Value
        End Set
      End Property
      Public Overrides ReadOnly Property ColumnConstraints(ByVal colName As String) As enumConstraints
        Get
          Dim e As enumConstraints = MyBase.ColumnConstraints(colName)
          If colName = "BIBLST09ST01_FAMPUBLANDNUMBER" Then 'muss den neuen Namen bekommen
            ' The combined column gets every constraint set on either source column, through a
            ' bitwise Or of the two values.
            e = MyBase.ColumnConstraints("FAMPUBLAND_VALUEDB") Or MyBase.ColumnConstraints("BIBLST09ST01_FAMPUBNUMBER")
          End If
          Return e
        End Get
      End Property
      ''' <summary>
      ''' The two values are concatenated with no separator, so "AB" and "123" give "AB123". This is
      ''' the column whose errors and constraints are merged above.
      ''' </summary>
      Public ReadOnly Property BIBLST09ST01_FAMPUBLANDNUMBER() As String
        Get
          Return FAMPUBLAND_VALUEDB & BIBLST09ST01_FAMPUBNUMBER
        End Get
      End Property
    End Class

  End Class

End Namespace
