' Provides the concrete view, table, row and row-view classes for records whose table takes a
' DIALOGView table as parent, each forwarding to its BaseTypes counterpart. Its table's
' CreateChildTables override creates the DIALOGST01ST01 table beneath it, which is how the nested
' level comes into being. NewRow, Clone and CreateView act as factories returning the types
' declared here, with CreateView choosing a constructor from the parent row's runtime type.
Imports PO7DataClassLibrary.PS.DIALOG.DIALOGST01View
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace PS.DIALOG

  Public Class DIALOGST01View
    Inherits BaseTypes.PS.DIALOG.DIALOGST01View


#Region "CONSTRUCTORS"

    Public Sub New(ByVal mt As DIALOGST01Table)

      MyBase.New(mt)

    End Sub

    ''' <summary>
    ''' These four constructors accept a DIALOG row view or raw row one level up, or a DIALOGST01
    ''' row view or raw row on this level; CreateView chooses among them.
    ''' </summary>
    Public Sub New(ByVal parentRow As PS.DIALOG.DIALOGView.DIALOGRowView, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As PS.DIALOG.DIALOGView.DIALOGTable.DIALOGRow, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As DIALOGST01RowView, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As DIALOGST01Table.DIALOGST01Row, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub

#End Region

#Region "PROPERTIES"

    Public Overrides ReadOnly Property IsGUICompatible As Boolean

      Get

        Return True

      End Get

    End Property

#End Region

#Region "FUNCTIONS"

    ''' <summary>
    ''' CType to DIALOGST01Row raises InvalidCastException for an inner row of another type, while
    ''' Nothing is passed on unchanged.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

      Return New DIALOGST01RowView(Me, CType(innerRow, DIALOGST01Table.DIALOGST01Row))

    End Function

    Public Overrides ReadOnly Property RowType As Type

      Get

        Return GetType(DIALOGST01RowView)

      End Get

    End Property

#End Region

#Region "DIALOGST01Table"

    Public Class DIALOGST01Table
      Inherits BaseTypes.PS.DIALOG.DIALOGST01View.DIALOGST01Table


#Region "CONSTRUCTORS"

      ''' <summary>
      ''' Used by Clone to create the empty target without a parent table.
      ''' </summary>
      Protected Sub New()

        MyBase.New()

      End Sub

      Public Sub New(ByVal parentTable As PS.DIALOG.DIALOGView.DIALOGTable)

        MyBase.New(parentTable)

      End Sub

#End Region

#Region "FUNCTIONS"

      Public Overrides Function Clone() As ObroFen.Data.ModelTable

        Return Me.InitClone(New DIALOGST01Table())

      End Function

      Protected Overrides Sub CreateChildTables()

        ' Passes Me as the parent; the local is never read again, so any link between this table
        ' and the child can only be made inside the child's constructor.
        Dim child As DIALOGST01ST01View.DIALOGST01ST01Table = New DIALOGST01ST01View.DIALOGST01ST01Table(Me)

      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

        ' First matching branch wins: a DIALOGRowView or DIALOGRow parent gives a first-level
        ' view, a row view or row of this type a second-level one, and anything else is left to
        ' the base CreateView. Without a parent, parentRelation is ignored.
        If parentRow Is Nothing Then
          'top-level
          Return New DIALOGST01View(Me)
        ElseIf TypeOf parentRow Is DIALOGView.DIALOGRowView Then
          '1st level
          Return New DIALOGST01View(CType(parentRow, DIALOGView.DIALOGRowView), parentRelation)
        ElseIf TypeOf parentRow Is DIALOGView.DIALOGTable.DIALOGRow Then
          '1st level
          Return New DIALOGST01View(CType(parentRow, DIALOGView.DIALOGTable.DIALOGRow), parentRelation)
        ElseIf TypeOf parentRow Is DIALOGST01RowView Then
          '2nd level
          Return New DIALOGST01View(CType(parentRow, DIALOGST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is DIALOGST01Table.DIALOGST01Row Then
          '2nd level
          Return New DIALOGST01View(CType(parentRow, DIALOGST01Table.DIALOGST01Row), parentRelation)
        Else
          'last fallback
          Return MyBase.CreateView(parentRelation, parentRow)
        End If

      End Function

      Public Overrides Function NewRow() As ModelRowBase

        ' The concrete DIALOGST01Row built here is the type the view's NewRow casts inner rows to.
        Return Me.InitRow(New DIALOGST01Row(Me))

      End Function

      Public Overrides ReadOnly Property RowType As Type

        Get

          Return GetType(DIALOGST01Row)

        End Get

      End Property

#End Region

#Region "Role:DIALOGST01"

      Public Class DIALOGST01Row
        Inherits BaseTypes.PS.DIALOG.DIALOGST01View.DIALOGST01Table.DIALOGST01Row


#Region "CONSTRUCTORS"

        Public Sub New(ByVal table As DIALOGST01Table)
          MyBase.New(table)
        End Sub

#End Region

      End Class

#End Region

    End Class

#End Region

#Region "DIALOGST01RowView"

    Public Class DIALOGST01RowView
      Inherits BaseTypes.PS.DIALOG.DIALOGST01View.DIALOGST01RowView


#Region "CONSTRUCTORS"

      Public Sub New(ByVal container As DIALOGST01View, ByVal innerRow As DIALOGST01Table.DIALOGST01Row)
        MyBase.New(container, innerRow)
      End Sub

#End Region

    End Class

#End Region

  End Class

End Namespace
