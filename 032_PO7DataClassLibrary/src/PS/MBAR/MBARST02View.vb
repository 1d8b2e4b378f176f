' Holds the concrete classes for MBARST02: a view, its table, the table's row type and the row
' view, each derived from the BaseTypes layer. MBARST02Table is created under an
' MBARView.MBARTable. Its CreateView maps the runtime type of a parent row to one of four view
' constructors, and the view's NewRow wraps inner rows as MBARST02RowView. Parent rows may come
' from MBAR or from MBARST02 itself.
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized


Namespace PS.MBAR
  Partial Public Class MBARST02View
    Inherits BaseTypes.PS.MBAR.MBARST02View

#Region "Constructors"
    ''' <summary>
    ''' View over the table alone; CreateView returns this form when no parent row is given.
    ''' </summary>
    Public Sub New(ByVal mt As MBARST02Table)
      MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' Parent-row constructors for MBAR rows and row views, and for MBARST02's own rows and row
    ''' views. The relation is passed to the base unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As MBARView.MBARRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As MBARView.MBARTable.MBARRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As MBARST02View.MBARST02RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As MBARST02View.MBARST02Table.MBARST02Row, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
#End Region

#Region "Gui-Compatibility"
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property
#End Region

    ' declaration separator

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' DirectCast succeeds only for MBARST02Row, the type MBARST02Table.NewRow creates; other row
      ' types throw InvalidCastException.
      Return New MBARST02RowView(Me, DirectCast(innerRow, MBARST02Table.MBARST02Row))
    End Function
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(MBARST02RowView)
      End Get
    End Property

    Public Class MBARST02Table
      Inherits BaseTypes.PS.MBAR.MBARST02View.MBARST02Table

      ''' <summary>
      ''' Parentless constructor, used only by Clone to create an instance for InitClone.
      ''' </summary>
      Protected Sub New()
        ' Clone and _mb_NewRow operation.
      End Sub
      Public Sub New(ByVal parentTable As MBARView.MBARTable)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone starts as a fresh MBARST02Table with no parent and is returned by InitClone.
        Return InitClone(New MBARST02Table())
      End Function

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' Without a parent row, the view is built from this table directly.
        If parentRow Is Nothing Then Return New MBARST02View(Me)
        Dim t As Type = parentRow.GetType()
        ' The tests run top to bottom and return at the first match. IsAssignableFrom lets
        ' subclasses of each tested type match too. Example: an MBARRow parent fails the
        ' MBARRowView test and matches the second.
        If GetType(MBARView.MBARRowView).IsAssignableFrom(t) Then
          Return New MBARST02View(DirectCast(parentRow, MBARView.MBARRowView), parentRelation)
        End If
        If GetType(MBARView.MBARTable.MBARRow).IsAssignableFrom(t) Then
          Return New MBARST02View(DirectCast(parentRow, MBARView.MBARTable.MBARRow), parentRelation)
        End If
        If GetType(MBARST02View.MBARST02RowView).IsAssignableFrom(t) Then
          Return New MBARST02View(DirectCast(parentRow, MBARST02View.MBARST02RowView), parentRelation)
        End If
        If GetType(MBARST02View.MBARST02Table.MBARST02Row).IsAssignableFrom(t) Then
          Return New MBARST02View(DirectCast(parentRow, MBARST02View.MBARST02Table.MBARST02Row), parentRelation)
        End If
        ' Anything else goes to the base CreateView.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' Each new row is an MBARST02Row bound to this table and passed through InitRow.
        Return InitRow(New MBARST02Row(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(MBARST02Row)
        End Get
      End Property

      Public Class MBARST02Row
        Inherits BaseTypes.PS.MBAR.MBARST02View.MBARST02Table.MBARST02Row
        Public Sub New(ByVal table As MBARST02Table)
          MyBase.New(table)
        End Sub

      End Class
    End Class

    ''' <summary>
    ''' Row view that pairs an MBARST02Row with its MBARST02View.
    ''' </summary>
    Public Class MBARST02RowView
      Inherits BaseTypes.PS.MBAR.MBARST02View.MBARST02RowView
      Public Sub New(ByVal container As MBARST02View, ByVal innerRow As MBARST02Table.MBARST02Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class
  End Class
End Namespace
