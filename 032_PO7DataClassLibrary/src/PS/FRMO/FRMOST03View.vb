' Gives one level of the ObroFen.Data model its concrete view, table and row types on top of the
' generated bases in BaseTypes.PS.FRMO. FRMOST03Table sits under a FRMOView table and, when it
' builds its children, creates eight child tables. One of these is the FRMOST03ST01Table from this
' namespace; the other seven are base-type tables. CreateView maps the runtime type of a parent
' row to one of this view's constructors. NewRow on the view wraps the table's FRMOST03Row objects
' as FRMOST03RowView, so the paired RowType properties must keep naming those same classes.
Imports ObroFen.Data

Imports PO7DataClassLibrary.BaseTypes.PS.FRMO

Namespace PS.FRMO

  Public Class FRMOST03View
    Inherits BaseTypes.PS.FRMO.FRMOST03View

#Region "Constructors"

#Region "Default constructor"

    ''' <summary>
    ''' Table-only view; CreateView returns this when no parent row is supplied.
    ''' </summary>
    Public Sub New(ByVal mt As FRMOST03Table)
      MyBase.New(mt)
    End Sub

#End Region

#Region "Parent constructors"

    ''' <summary>
    ''' The parent can be a FRMO row or row view, or a row or row view of this same FRMOST03 table;
    ''' each constructor forwards the row and its relation unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As FRMOView.FRMORowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FRMOView.FRMOTable.FRMORow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FRMOST03RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FRMOST03Table.FRMOST03Row, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

#End Region

#End Region

#Region "Properties"

#Region "GUI compatibility"

    ''' <summary>
    ''' Overridden to return True, with no condition checked.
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
    ''' Wraps an inner row as a FRMOST03RowView owned by this view. Any row that is not a
    ''' FRMOST03Row makes the CType throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New FRMOST03RowView(Me, CType(innerRow, FRMOST03Table.FRMOST03Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(FRMOST03RowView)
      End Get
    End Property

#End Region

    Public Class FRMOST03Table
      Inherits BaseTypes.PS.FRMO.FRMOST03View.FRMOST03Table

      ''' <summary>
      ''' Protected so that only Clone, or a derived type, creates a table without a parent;
      ''' InitClone receives the new instance.
      ''' </summary>
      Protected Sub New()
        MyBase.New()
      End Sub

      ''' <summary>
      ''' Normal constructor, taking the FRMO table this table belongs under.
      ''' </summary>
      Public Sub New(ByVal parentTable As FRMOView.FRMOTable)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ModelTable
        Return Me.InitClone(New FRMOST03Table)
      End Function

      ''' <summary>
      ''' Each child table is constructed with Me as its parent, starting with the FRMOST03ST01Table
      ''' defined alongside this class. The variables are not used after construction, so each line
      ''' matters only for its constructor call.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim st01Table As New FRMOST03ST01View.FRMOST03ST01Table(Me)
        Dim checkIdAreaTable As New BaseTypes.PS.FRMO.FRMOST03View.CHECKIDAREATable(Me)
        Dim checkIdBusinessUnitTable As New BaseTypes.PS.FRMO.FRMOST03View.CHECKIDBUSINESSUNITTable(Me)
        Dim checkIdDepartmentTable As New BaseTypes.PS.FRMO.FRMOST03View.CHECKIDDEPARTMENTTable(Me)
        Dim checkIdFirmTable As New BaseTypes.PS.FRMO.FRMOST03View.CHECKIDFIRMTable(Me)
        Dim checkIdSpecialismTable As New BaseTypes.PS.FRMO.FRMOST03View.CHECKIDSPECIALISMTable(Me)
        Dim dcSignInFormTable As New BaseTypes.PS.FRMO.FRMOST03View.DCSIGNINFORMTable(Me)
        Dim dcSignKomuPatternTable As New BaseTypes.PS.FRMO.FRMOST03View.DCSIGNKOMUPATTERNTable(Me)
      End Sub

      ''' <summary>
      ''' Dispatches on parentRow: Nothing gives a view over the table alone, and each of the four
      ''' known row or row-view types is cast to its own constructor together with parentRelation. A
      ''' FRMOST03Row, for instance, fails the first three tests and reaches the last branch.
      ''' Anything else goes to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        If parentRow Is Nothing Then
          Return New FRMOST03View(Me)
        ElseIf TypeOf parentRow Is FRMOView.FRMORowView Then
          Return New FRMOST03View(CType(parentRow, FRMOView.FRMORowView), parentRelation)
        ElseIf TypeOf parentRow Is FRMOView.FRMOTable.FRMORow Then
          Return New FRMOST03View(CType(parentRow, FRMOView.FRMOTable.FRMORow), parentRelation)
        ElseIf TypeOf parentRow Is FRMOST03RowView Then
          Return New FRMOST03View(CType(parentRow, FRMOST03RowView), parentRelation)
        ElseIf TypeOf parentRow Is FRMOST03Table.FRMOST03Row Then
          Return New FRMOST03View(CType(parentRow, FRMOST03Table.FRMOST03Row), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Creates a typed row for this table and passes it through InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New FRMOST03Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(FRMOST03Row)
        End Get
      End Property

      Public Class FRMOST03Row
        Inherits BaseTypes.PS.FRMO.FRMOST03View.FRMOST03Table.FRMOST03Row

        Public Sub New(ByVal table As FRMOST03Table)
          MyBase.New(table)
        End Sub

      End Class ' FRMOST03Row
    End Class ' FRMOST03Table

    ''' <summary>
    ''' Typed row view whose container is a FRMOST03View and whose inner row is a FRMOST03Row; the
    ''' view's NewRow creates it.
    ''' </summary>
    Public Class FRMOST03RowView
      Inherits BaseTypes.PS.FRMO.FRMOST03View.FRMOST03RowView

      Public Sub New(ByVal container As FRMOST03View, ByVal innerRow As FRMOST03View.FRMOST03Table.FRMOST03Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class ' FRMOST03RowView

  End Class ' FRMOST03View

End Namespace
