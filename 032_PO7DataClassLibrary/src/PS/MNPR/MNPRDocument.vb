' Defines the MNPR document and its root view, and prepares an incoming DataSet so the tables the
' model reads exist before the base loader runs. Load first builds a one-row MNPR parent table and
' its relation to MNPRST01 if MNPR is absent. It then builds the CONTEXT, QERYPKEY, DASBPKEY and
' LISTPKEY tables from the MNPRST01 rows, and only then calls the base Load. The document's main
' container is an MNPRView over an MNPRTable, whose CreateChildTables constructs the MNPRST01 and
' two USERDAT tables with itself as parent. Rows create self-relation views whose type follows the
' relation's child table.
Imports System.Threading

Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Namespace PS.MNPR
  <ModelDocumentAttribute("PS.MNPR")> _
  Partial Public Class MNPRDocument
    Inherits BaseTypes.PS.MNPR.MNPRDocument
    Implements IGUIDataEnvironment

    Public Sub New()
      ' Runs the document in a single-threaded apartment, which WPF objects such as the exposed
      ' Dispatcher require.
      Me.ApartmentState = ApartmentState.STA
    End Sub

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
      ' Chains through MNPRView's document constructor, which builds a new MNPRTable for this
      ' document.
      Return New MNPRView(Me)
    End Function

    Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
      Return New GUIMetadataEnvironment(Me)
    End Function

    ''' <summary>
    ''' The field initializer runs before the constructor body, so the dispatcher is captured once
    ''' per document at construction.
    ''' </summary>
    Private _Dispatcher As System.Windows.Threading.Dispatcher = ModelDocument.GetDispatcher()
    Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher
      Get
        Return _Dispatcher
      End Get
    End Property

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Assumes ds is not Nothing and holds an MNPRST01 table. That table needs PKEY and REFPKEY
    ''' columns and one column for each context name whose table is missing; otherwise the lookups
    ''' below throw.
    ''' </summary>
    Public Overloads Overrides Sub Load(ByVal ds As System.Data.DataSet, ByVal ParamArray tableOrder() As String)
      Dim mnpr As DataTable
      If Not ds.Tables.Contains("MNPR") Then
        mnpr = New DataTable("MNPR")
        mnpr.Columns.Add(New DataColumn("PKEY", GetType(String)))

        ' Only the first MNPRST01 row's REFPKEY becomes the parent key. Example: if that row's
        ' REFPKEY is "A", MNPR gets one row with PKEY "A". If MNPRST01 is empty, no MNPR table and
        ' no relation are added.
        If ds.Tables("MNPRST01").Rows.Count > 0 Then
          'Add new Row with Ziffer from subset
          mnpr.Rows.Add(New Object() {ds.Tables("MNPRST01").Rows(0)("REFPKEY")})

          ' The table must be added before the relation, because DataRelationCollection.Add
          ' rejects columns whose tables are not in the same DataSet.
          ds.Tables.Add(mnpr)
          'take care of relation: "MNPR_MNPRST01"
          ds.Relations.Add(New DataRelation("MNPR_MNPRST01", mnpr.Columns("PKEY"), ds.Tables("MNPRST01").Columns("REFPKEY")))
        End If
      End If

      Dim context As DataTable
      ' Each name is used both as a new table name and as the MNPRST01 column whose values are
      ' copied into that table.
      Dim contextArray() As String = {"CONTEXT", "QERYPKEY", "DASBPKEY", "LISTPKEY"}
      Dim contextLen As Integer
      Dim ContextName As String
      Dim clnArray() As String = {"PKEY", "REFPKEY", "VALUEDB", "VALUE"}
      Dim clnLen As Integer
      Dim clnName As String
      ' Context tables already present in ds are left untouched; only missing ones are built.
      For contextLen = 0 To contextArray.Length - 1
        ContextName = contextArray(contextLen)
        If Not ds.Tables.Contains(ContextName) Then
          context = New DataTable(ContextName)
          For clnLen = 0 To clnArray.Length - 1
            clnName = clnArray(clnLen)
            context.Columns.Add(New DataColumn(clnName, GetType(String)))
          Next

          For Each mnpr_row As DataRow In ds.Tables("MNPRST01").Rows
            ' One row per MNPRST01 row: PKEY is a new GUID in "N" format (32 hex digits, no
            ' hyphens), REFPKEY is the source row's PKEY, and VALUEDB is the source column value.
            ' VALUE stays DBNull because only three values are supplied.
            context.Rows.Add(New Object() {System.Guid.NewGuid.ToString("N"), mnpr_row("PKEY"), mnpr_row(ContextName)})
          Next

          ds.Tables.Add(context)
        End If
      Next
      ' Runs last so the base loader sees the tables built above; tableOrder is passed through
      ' unchanged.
      MyBase.Load(ds, tableOrder)
    End Sub
  End Class


  Partial Public Class MNPRView
    Inherits BaseTypes.PS.MNPR.MNPRView

    Public Sub New(ByVal document As MNPRDocument)
      ' Creates a fresh MNPRTable for the document and builds the view over it.
      Me.New(New MNPRTable(document))
    End Sub

    Public Sub New(ByVal mt As MNPRTable)
      MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As MNPRView.MNPRRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As MNPRView.MNPRTable.MNPRRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New MNPRRowView(Me, DirectCast(innerRow, MNPRTable.MNPRRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(MNPRRowView)
      End Get
    End Property

    ''' <summary>
    ''' Returns Nothing when the MNPRST01 entry is missing or is not an MNPRST01Table; otherwise
    ''' returns that table's SelfRelationRoot.
    ''' </summary>
    Public ReadOnly Property SelfRelationRoot As MNPRST01View
      Get
        Dim t = TryCast(Me.Tables.Value("MNPRST01"), MNPRST01View.MNPRST01Table)
        If (t IsNot Nothing) Then Return t.SelfRelationRoot
        Return Nothing
      End Get
    End Property

    Public Class MNPRTable
      Inherits BaseTypes.PS.MNPR.MNPRView.MNPRTable

      Protected Sub New()
        ' Clone() and _mb_NewRow() operation
      End Sub

      Public Sub New(ByVal document As MNPRDocument)
        MyBase.New(document)
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New MNPRTable())
      End Function

      ''' <summary>
      ''' The locals are never read again, so all effects come from the constructors receiving Me as
      ''' parent table.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        'MNPRST01
        Dim st01 As New MNPRST01View.MNPRST01Table(Me)

        Dim userdatzuidberTable As New MNPRView.USERDATZUIDBERTable(Me)
        Dim userdataenidberTable As New MNPRView.USERDATAENIDBERTable(Me)
      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' Ignores both arguments and always returns a view over this table.
        Return New MNPRView(Me)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New MNPRRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(MNPRRow)
        End Get
      End Property

      Public Class MNPRRow
        Inherits BaseTypes.PS.MNPR.MNPRView.MNPRTable.MNPRRow

        Public Sub New(ByVal table As MNPRTable)
          MyBase.New(table)
        End Sub

        Protected Overrides Function CreateSelfRelationView(ByVal selfRelation As ModelRelation) As ObroFen.Data.ModelView
          ' Select Case True takes the first Case that evaluates true. The null test comes first
          ' so the TypeOf tests never read ChildTable from Nothing.
          Select Case True
            Case (selfRelation Is Nothing) : Return Nothing
            Case (TypeOf selfRelation.ChildTable Is MNPRView.MNPRTable) : Return New MNPRView(Me, selfRelation)
            Case (TypeOf selfRelation.ChildTable Is MNPRST01View.MNPRST01Table) : Return New MNPRST01View(Me, selfRelation)
            Case Else
              Return MyBase.CreateSelfRelationView(selfRelation)
          End Select
        End Function

        ''' <summary>
        ''' Built lazily on first read from this table's "MNPRST01_MNPRST01" relation, then cached
        ''' for the row's lifetime.
        ''' </summary>
        <Obsolete()> Private _mainMNPRST01View As MNPRST01View
        <Obsolete()> Public ReadOnly Property MainMNPRST01View As MNPRST01View
          Get
            If (_mainMNPRST01View Is Nothing) Then
              _mainMNPRST01View = New MNPRST01View(Me, Me.Table.Relations("MNPRST01_MNPRST01"))
            End If
            Return _mainMNPRST01View
          End Get
        End Property
      End Class
    End Class

    Public Class MNPRRowView
      Inherits BaseTypes.PS.MNPR.MNPRView.MNPRRowView

      Public Sub New(ByVal container As MNPRView, ByVal innerRow As MNPRTable.MNPRRow)
        MyBase.New(container, innerRow)
      End Sub

      <Obsolete()> Public ReadOnly Property MainMNPRST01View As MNPRST01View
        Get
          ' Returns Nothing if the inner row is not an MNPRRow. Otherwise it reuses the row's
          ' cached view, so every row view over the same row shares one instance.
          Dim mnprRow = TryCast(Me._innerRow, MNPRTable.MNPRRow)
          If (mnprRow Is Nothing) Then Return Nothing
          Return mnprRow.MainMNPRST01View
        End Get
      End Property
    End Class
  End Class
End Namespace
