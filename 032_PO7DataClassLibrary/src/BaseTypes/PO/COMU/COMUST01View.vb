' Exposes records of a COMUST01 table, each paired with at most one row of a dependent ADDRESSEE
' table, as typed tables, typed rows and a flattened view. COMUST01Table builds its columns. When
' it is constructed under a COMU parent, it also creates the ADDRESSEE child table and links the
' child's REFPKEY to COMUST01's PKEY. COMUST01View copies selected columns from both tables into
' prefixed view columns, and COMUST01RowView reads and writes them per row. COMUST01Row reaches
' its ADDRESSEE partner through an index on REFPKEY, creates the partner on first access when none
' exists, and keeps VALUEDB and VALUE in step when the ADDRESSEE text is set.
#Region "Imports..."

Imports System.ComponentModel
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data

#End Region

#Region "Namespace PO7DataClassLibrary.BaseTypes.PO.COMU"

Namespace BaseTypes.PO.COMU

#Region "COMUST01View"

Partial Public Class COMUST01View
  Inherits Data.Specialized.ModelView 

#Region "Columns"

  ''' <summary>
  ''' These are view-side columns, one per exposed source column. The COMUST01_ fields map to
  ''' COMUST01Table columns. They stay Nothing until CreateColumns assigns them, so the matching
  ''' properties below return Nothing before that.
  ''' </summary>
  Protected _COMUST01_ACKNOWLEDGEMENTColumn As Data.Generic.ModelColumn(Of Short, Short)
  Protected _COMUST01_ACKNOWLEDGEDATEColumn As Data.Generic.ModelColumn(Of Date, Date)
  Protected _COMUST01_EMAILSTATEColumn As Data.Generic.ModelColumn(Of Short, Short)
  Protected _COMUST01_ADDRESSEETYPEColumn As Data.Generic.ModelColumn(Of Short, Short)
  Protected _COMUST01_EMAILSTATETXTColumn As Data.Generic.ModelColumn(Of String, String)
  Protected _COMUST01_UNTILTERMColumn As Data.Generic.ModelColumn(Of Date, Date)
  Protected _COMUST01_UNTILDATEColumn As Data.Generic.ModelColumn(Of Date, Date)
  ''' <summary>
  ''' The ADDRESSEE_ fields are fed from ADDRESSEETable columns (t2 in CreateColumns) rather than
  ''' from COMUST01Table.
  ''' </summary>
  Protected _ADDRESSEE_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
  Protected _ADDRESSEE_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
  Protected _ADDRESSEE_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
  Protected _ADDRESSEE_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
  Protected _ADDRESSEE_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)

#End Region

#Region "New"

  ''' <summary>Create instance of View with specified Table.</summary>
  Public Sub New(mt As COMUST01Table)
    ' This is the root view over the whole table. Every constructor passes the same view name
    ' COMU_COMUST01, so a view built from a table and one built from any parent row share one
    ' name.
    MyBase.New("COMU_COMUST01", mt)
  End Sub

  ''' <summary>Create instance of View with specified parent Row in specified relation.</summary>
  Public Sub New(parentRow As COMUView.COMURowView, relation As ModelRelation)
    ' The four parent-row overloads accept either the raw model row or its row-view wrapper, for a
    ' COMU parent or for a COMUST01 parent. COMUST01Table.CreateView picks among them by the
    ' parent's runtime type.
    MyBase.New("COMU_COMUST01", parentRow, relation)
  End Sub
  ''' <summary>Create instance of View with specified parent Row in specified relation.</summary>
  Public Sub New(parentRow As COMUView.COMUTable.COMURow, relation As ModelRelation)
    MyBase.New("COMU_COMUST01", parentRow, relation)
  End Sub
  ''' <summary>Create instance of View with specified parent Row in specified relation.</summary>
  Public Sub New(parentRow As COMUST01RowView, relation As ModelRelation)
    MyBase.New("COMU_COMUST01", parentRow, relation)
  End Sub
  ''' <summary>Create instance of View with specified parent Row in specified relation.</summary>
  Public Sub New(parentRow As COMUST01Table.COMUST01Row, relation As ModelRelation)
    MyBase.New("COMU_COMUST01", parentRow, relation)
  End Sub

#End Region

#Region "CreateXXXXXXXXXXXXX"

  ''' <summary>
  ''' Builds the view's column set from the registered source tables. Both the COMUST01 and
  ''' ADDRESSEE entries of _tables must be of the expected table types, since each lookup is cast
  ''' with DirectCast and an entry of another type throws InvalidCastException. Each view column is
  ''' named with its table prefix and receives its source column plus a default equal to the table's
  ''' own default: 0S for Short, Date.MinValue for Date, Nothing for String.
  ''' </summary>
  Protected Overrides Sub CreateColumns()
    ' get Table
    Dim t1 As COMUST01Table = DirectCast(_tables.Value("COMUST01"), COMUST01Table)
    ' ADDRESSEE is the child table that COMUST01Table.CreateChildTables constructs; its columns
    ' supply the ADDRESSEE_ view columns below.
    Dim t2 As ADDRESSEETable = DirectCast(_tables.Value("ADDRESSEE"), ADDRESSEETable)

    ' create Columns from Table (get current values)
    _COMUST01_ACKNOWLEDGEMENTColumn = New Data.Generic.ModelColumn(Of Short, Short)("COMUST01_ACKNOWLEDGEMENT", t1.ACKNOWLEDGEMENTColumn, Nothing, 0S)
    ' The seven COMUST01 columns are added first, then the five ADDRESSEE columns. PKEY, REFPKEY,
    ' REFPKEYMAIN, IDX, USERDATZUIDBER and USERDATAENIDBER are left out of the view.
    Columns.Add(_COMUST01_ACKNOWLEDGEMENTColumn)

    ' Date.MinValue is what Nothing means for a VB Date, so this default equals an unassigned Date
    ' value.
    _COMUST01_ACKNOWLEDGEDATEColumn = New Data.Generic.ModelColumn(Of Date, Date)("COMUST01_ACKNOWLEDGEDATE", t1.ACKNOWLEDGEDATEColumn, Nothing, Date.MinValue)
    Columns.Add(_COMUST01_ACKNOWLEDGEDATEColumn)

    _COMUST01_EMAILSTATEColumn = New Data.Generic.ModelColumn(Of Short, Short)("COMUST01_EMAILSTATE", t1.EMAILSTATEColumn, Nothing, 0S)
    Columns.Add(_COMUST01_EMAILSTATEColumn)

    _COMUST01_ADDRESSEETYPEColumn = New Data.Generic.ModelColumn(Of Short, Short)("COMUST01_ADDRESSEETYPE", t1.ADDRESSEETYPEColumn, Nothing, 0S)
    Columns.Add(_COMUST01_ADDRESSEETYPEColumn)

    ' String columns take Nothing as default, unlike the Short columns (0S) and Date columns
    ' (Date.MinValue) around them.
    _COMUST01_EMAILSTATETXTColumn = New Data.Generic.ModelColumn(Of String, String)("COMUST01_EMAILSTATETXT", t1.EMAILSTATETXTColumn, Nothing, Nothing)
    Columns.Add(_COMUST01_EMAILSTATETXTColumn)

    _COMUST01_UNTILTERMColumn = New Data.Generic.ModelColumn(Of Date, Date)("COMUST01_UNTILTERM", t1.UNTILTERMColumn, Nothing, Date.MinValue)
    Columns.Add(_COMUST01_UNTILTERMColumn)

    _COMUST01_UNTILDATEColumn = New Data.Generic.ModelColumn(Of Date, Date)("COMUST01_UNTILDATE", t1.UNTILDATEColumn, Nothing, Date.MinValue)
    Columns.Add(_COMUST01_UNTILDATEColumn)

    ' From here the sources switch from t1 to t2. All five ADDRESSEE view columns are String with
    ' default Nothing.
    _ADDRESSEE_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("ADDRESSEE_VALUE", t2.VALUEColumn, Nothing, Nothing)
    Columns.Add(_ADDRESSEE_VALUEColumn)
    _ADDRESSEE_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("ADDRESSEE_VALUEFIC", t2.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_ADDRESSEE_VALUEFICColumn)
    _ADDRESSEE_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("ADDRESSEE_VALUEQMODE", t2.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_ADDRESSEE_VALUEQMODEColumn)
    _ADDRESSEE_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("ADDRESSEE_VALUEINFOCONDPARAM", t2.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_ADDRESSEE_VALUEINFOCONDPARAMColumn)
    ' ADDRESSEE_VALUEDB reads VALUEDB, the column that COMUST01Row.ADDRESSEE returns and compares
    ' on. ADDRESSEE_VALUE reads VALUE, the one behind ADDRESSEE_DESC.
    _ADDRESSEE_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("ADDRESSEE_VALUEDB", t2.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_ADDRESSEE_VALUEDBColumn)
  End Sub

#End Region

#Region "Column Properties"

  ''' <summary>References the 1:1-Column [COMUST01_ACKNOWLEDGEMENT].</summary>
  Public ReadOnly Property COMUST01_ACKNOWLEDGEMENTColumn As Data.Generic.ModelColumn(Of Short, Short)
    Get
      ' Each column accessor returns the field set in CreateColumns and returns Nothing if read
      ' before CreateColumns has run.
      Return _COMUST01_ACKNOWLEDGEMENTColumn
    End Get
  End Property

  ''' <summary>References the 1:1-Column [COMUST01_ACKNOWLEDGEDATE].</summary>
  Public ReadOnly Property COMUST01_ACKNOWLEDGEDATEColumn As Data.Generic.ModelColumn(Of Date, Date)
    Get
      Return _COMUST01_ACKNOWLEDGEDATEColumn
    End Get
  End Property

  ''' <summary>References the 1:1-Column [COMUST01_EMAILSTATE].</summary>
  Public ReadOnly Property COMUST01_EMAILSTATEColumn As Data.Generic.ModelColumn(Of Short, Short)
    Get
      Return _COMUST01_EMAILSTATEColumn
    End Get
  End Property

  ''' <summary>References the 1:1-Column [COMUST01_ADDRESSEETYPE].</summary>
  Public ReadOnly Property COMUST01_ADDRESSEETYPEColumn As Data.Generic.ModelColumn(Of Short, Short)
    Get
      Return _COMUST01_ADDRESSEETYPEColumn
    End Get
  End Property

  ''' <summary>References the 1:1-Column [COMUST01_EMAILSTATETXT].</summary>
  Public ReadOnly Property COMUST01_EMAILSTATETXTColumn As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _COMUST01_EMAILSTATETXTColumn
    End Get
  End Property

  ''' <summary>References the 1:1-Column [COMUST01_UNTILTERM].</summary>
  Public ReadOnly Property COMUST01_UNTILTERMColumn As Data.Generic.ModelColumn(Of Date, Date)
    Get
      Return _COMUST01_UNTILTERMColumn
    End Get
  End Property

  ''' <summary>References the 1:1-Column [COMUST01_UNTILDATE].</summary>
  Public ReadOnly Property COMUST01_UNTILDATEColumn As Data.Generic.ModelColumn(Of Date, Date)
    Get
      Return _COMUST01_UNTILDATEColumn
    End Get
  End Property

  ''' <summary>
  ''' The ADDRESSEE_ accessors carry no summary but work the same way, returning the columns
  ''' CreateColumns built from ADDRESSEETable.
  ''' </summary>
  Public ReadOnly Property ADDRESSEE_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _ADDRESSEE_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property ADDRESSEE_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _ADDRESSEE_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property ADDRESSEE_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _ADDRESSEE_VALUEQMODEColumn
    End Get
  End Property
  Public ReadOnly Property ADDRESSEE_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _ADDRESSEE_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property ADDRESSEE_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _ADDRESSEE_VALUEDBColumn
    End Get
  End Property

#End Region

#Region "New(ByVal innerRow As ModelRow)"

  ''' <summary>Create instance of RowView.</summary>
  Protected Overrides Function [NewRow](ByVal innerRow As ModelRowBase) As ModelRowBase
    ' Wraps each inner table row in a COMUST01RowView tied to this view. The DirectCast throws
    ' InvalidCastException for an inner row that is not a COMUST01Row, so the view accepts only
    ' rows of COMUST01Table.
    Return New COMUST01RowView(Me, DirectCast(innerRow, COMUST01Table.COMUST01Row))
  End Function

  ''' <summary>
  ''' Reports COMUST01RowView as the row type, matching what NewRow returns.
  ''' </summary>
  Public Overrides ReadOnly Property RowType As Type
    Get
      Return GetType(COMUST01RowView)
    End Get
  End Property

#End Region

#Region "ModelTable COMUST01Table"

  Partial Public Class COMUST01Table
    Inherits Data.Specialized.ModelTable 

    ''' <summary>
    ''' These are typed handles to the table's thirteen columns. As ReadOnly fields they are
    ''' assigned only in the constructors, and COMUST01Row reads them through its container to get
    ''' and set values.
    ''' </summary>
    Public ReadOnly PKEYColumn As Data.Generic.ModelColumn (Of String)
    Public ReadOnly USERDATZUIDBERColumn As Data.Generic.ModelColumn (Of String)
    Public ReadOnly USERDATAENIDBERColumn As Data.Generic.ModelColumn (Of String)
    Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn (Of String)
    Public ReadOnly REFPKEYMAINColumn As Data.Generic.ModelColumn (Of String)
    Public ReadOnly IDXColumn As Data.Generic.ModelColumn (Of Integer)
    Public ReadOnly ACKNOWLEDGEMENTColumn As Data.Generic.ModelColumn (Of Short)
    Public ReadOnly ACKNOWLEDGEDATEColumn As Data.Generic.ModelColumn (Of Date)
    Public ReadOnly EMAILSTATEColumn As Data.Generic.ModelColumn (Of Short)
    Public ReadOnly ADDRESSEETYPEColumn As Data.Generic.ModelColumn (Of Short)
    Public ReadOnly EMAILSTATETXTColumn As Data.Generic.ModelColumn (Of String)
    Public ReadOnly UNTILTERMColumn As Data.Generic.ModelColumn (Of Date)
    Public ReadOnly UNTILDATEColumn As Data.Generic.ModelColumn (Of Date)

    ''' <summary>
    ''' This parameterless constructor is used by Clone. It builds the same columns as the parent
    ''' constructor but has no parent table and creates no ADDRESSEE child table and no
    ''' COMUST01_ADDRESSEE relation.
    ''' </summary>
    Protected Sub New()
      MyBase.New("COMUST01")
      
      ' IsPKey marks PKEY as the table's key; NewRow later seeds the primary key column through
      ' InitRow.
      PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      USERDATZUIDBERColumn = New Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
      USERDATAENIDBERColumn = New Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
      REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      REFPKEYMAINColumn = New Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      ACKNOWLEDGEMENTColumn = New Data.Generic.ModelColumn(Of Short)("ACKNOWLEDGEMENT", 0S)
      ACKNOWLEDGEDATEColumn = New Data.Generic.ModelColumn(Of Date)("ACKNOWLEDGEDATE", Date.MinValue)
      EMAILSTATEColumn = New Data.Generic.ModelColumn(Of Short)("EMAILSTATE", 0S)
      ADDRESSEETYPEColumn = New Data.Generic.ModelColumn(Of Short)("ADDRESSEETYPE", 0S)
      EMAILSTATETXTColumn = New Data.Generic.ModelColumn(Of String)("EMAILSTATETXT", Nothing)
      UNTILTERMColumn = New Data.Generic.ModelColumn(Of Date)("UNTILTERM", Date.MinValue)
      UNTILDATEColumn = New Data.Generic.ModelColumn(Of Date)("UNTILDATE", Date.MinValue)
      
      ' Every column field is constructed before AddColumns registers them, and InitClass runs
      ' last, after all columns exist.
      AddColumns()
      
      InitClass()
    End Sub

    ''' <summary>
    ''' This constructor is used when the table sits under a COMU table. Besides the columns, it
    ''' creates the ADDRESSEE child table and then the relation to it, in that order.
    ''' </summary>
    Public Sub New(parentTable As COMUView.COMUTable)
      MyBase.New("COMUST01", parentTable)

      PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      USERDATZUIDBERColumn = New Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
      USERDATAENIDBERColumn = New Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
      REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      REFPKEYMAINColumn = New Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      ACKNOWLEDGEMENTColumn = New Data.Generic.ModelColumn(Of Short)("ACKNOWLEDGEMENT", 0S)
      ACKNOWLEDGEDATEColumn = New Data.Generic.ModelColumn(Of Date)("ACKNOWLEDGEDATE", Date.MinValue)
      EMAILSTATEColumn = New Data.Generic.ModelColumn(Of Short)("EMAILSTATE", 0S)
      ADDRESSEETYPEColumn = New Data.Generic.ModelColumn(Of Short)("ADDRESSEETYPE", 0S)
      EMAILSTATETXTColumn = New Data.Generic.ModelColumn(Of String)("EMAILSTATETXT", Nothing)
      UNTILTERMColumn = New Data.Generic.ModelColumn(Of Date)("UNTILTERM", Date.MinValue)
      UNTILDATEColumn = New Data.Generic.ModelColumn(Of Date)("UNTILDATE", Date.MinValue)
      
      AddColumns()
      ' CreateChildTables must run before CreateRelation, which looks up the ADDRESSEE table's
      ' REFPKEY column by table name through Me.Column.
      CreateChildTables()
      
      ' Links a COMUST01 row's PKEY to ADDRESSEE rows whose REFPKEY holds the same text. For
      ' example, a COMUST01 row with PKEY ab12 relates to the ADDRESSEE row with REFPKEY ab12.
      ' ADDRESSEE_Row relies on the same key pairing when it searches for and creates rows.
      CreateRelation("COMUST01_ADDRESSEE", Columns.Column("PKEY"), Me.Column("ADDRESSEE", "REFPKEY"), True)
      
      InitClass()
    End Sub

    ''' <summary>
    ''' Clone starts from the parentless constructor, so the new instance has its columns but no
    ''' child table or relation of its own; InitClone completes the copy.
    ''' </summary>
    Public Overrides Function Clone() As Data.ModelTable
      Return InitClone(New COMUST01Table)
    End Function

    ''' <summary>
    ''' Registers the thirteen column fields with the table in a fixed order. Each constructor calls
    ''' it once, after every field has been assigned.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(USERDATZUIDBERColumn)
      Columns.Add(USERDATAENIDBERColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(REFPKEYMAINColumn)
      Columns.Add(IDXColumn)
      Columns.Add(ACKNOWLEDGEMENTColumn)
      Columns.Add(ACKNOWLEDGEDATEColumn)
      Columns.Add(EMAILSTATEColumn)
      Columns.Add(ADDRESSEETYPEColumn)
      Columns.Add(EMAILSTATETXTColumn)
      Columns.Add(UNTILTERMColumn)
      Columns.Add(UNTILDATEColumn)
    End Sub

    ''' <summary>
    ''' This method is Overridable, so a derived table can supply other child tables. This version
    ''' constructs one ADDRESSEETable with this table as its parent and holds it only in a local.
    ''' Later code reaches the child by its name ADDRESSEE, through Me.Column and
    ''' GetSafeChildTableProperties.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      Dim t As New ADDRESSEETable(Me)
    End Sub

    ''' <summary>
    ''' Chooses the view constructor from the parent row's runtime type. No parent gives a root view
    ''' over this table. A COMU row or row view, or a COMUST01 row or row view, gives a child view
    ''' bound to that row through parentRelation. Any other parent type falls through to the base
    ''' implementation.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
      If parentRow Is Nothing Then
        Return New COMUST01View(Me)
      ElseIf TypeOf parentRow Is COMUView.COMURowView Then
        Return New COMUST01View(DirectCast(parentRow, COMUView.COMURowView), parentRelation)
      ElseIf TypeOf parentRow Is COMUView.COMUTable.COMURow Then
        Return New COMUST01View(DirectCast(parentRow, COMUView.COMUTable.COMURow), parentRelation)
      ElseIf TypeOf parentRow Is COMUST01RowView Then
        Return New COMUST01View(DirectCast(parentRow, COMUST01RowView), parentRelation)
      ElseIf TypeOf parentRow Is COMUST01Table.COMUST01Row Then
        Return New COMUST01View(DirectCast(parentRow, COMUST01Table.COMUST01Row), parentRelation)
      End If
      
      Return MyBase.CreateView(parentRelation, parentRow)
    End Function

    ''' <summary>
    ''' Seeds the primary key with the row's RowIdentifier, so each new row has a key before any
    ''' caller assigns one.
    ''' </summary>
    Protected Overrides Function [InitRow](result As Data.ModelRow) As Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Every row created through NewRow passes through InitRow, so the returned row already carries
    ''' its key.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New COMUST01Row(Me))
    End Function

    Public overrides ReadOnly Property RowType As Type
      Get
        Return GetType(COMUST01Row)
      End Get
    End Property

    ''' <summary>
    ''' The two tables report different kinds: ltObject here and ltDependent for ADDRESSEETable.
    ''' </summary>
    Public overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return enumTableKind.ltObject
      End Get
    End Property

    ''' <remarks>Represents strongly named DataRow class.</remarks>
    Public Class COMUST01Row
      Inherits Data.ModelRow

      ''' <summary>
      ''' This is the typed row. Every property casts _container to COMUST01Table to reach its
      ''' column fields, so a COMUST01Row only works inside a COMUST01Table.
      ''' </summary>
      Public Sub New(table As COMUST01Table)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return [Get](DirectCast(_container, COMUST01Table).PKEYColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, COMUST01Table).PKEYColumn, value)
        End Set
      End Property

      Public Property USERDATZUIDBER As String
        Get
          Return [Get](DirectCast(_container, COMUST01Table).USERDATZUIDBERColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, COMUST01Table).USERDATZUIDBERColumn, value)
        End Set
      End Property

      Public Property USERDATAENIDBER As String
        Get
          Return [Get](DirectCast(_container, COMUST01Table).USERDATAENIDBERColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, COMUST01Table).USERDATAENIDBERColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return [Get](DirectCast(_container, COMUST01Table).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, COMUST01Table).REFPKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEYMAIN As String
        Get
          Return [Get](DirectCast(_container, COMUST01Table).REFPKEYMAINColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, COMUST01Table).REFPKEYMAINColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return [Get](DirectCast(_container, COMUST01Table).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](DirectCast(_container, COMUST01Table).IDXColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' ACKNOWLEDGEMENT, EMAILSTATE and ADDRESSEETYPE are stored as Short codes with default 0S.
      ''' This class does no range checks, so any Short value is written as given.
      ''' </summary>
      Public Property ACKNOWLEDGEMENT As Short
        Get
          Return [Get](DirectCast(_container, COMUST01Table).ACKNOWLEDGEMENTColumn)
        End Get
        Set(value As Short)
          [Set](DirectCast(_container, COMUST01Table).ACKNOWLEDGEMENTColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The date properties return Date.MinValue when the column holds its default.
      ''' </summary>
      Public Property ACKNOWLEDGEDATE As Date
        Get
          Return [Get](DirectCast(_container, COMUST01Table).ACKNOWLEDGEDATEColumn)
        End Get
        Set(value As Date)
          [Set](DirectCast(_container, COMUST01Table).ACKNOWLEDGEDATEColumn, value)
        End Set
      End Property

      Public Property EMAILSTATE As Short
        Get
          Return [Get](DirectCast(_container, COMUST01Table).EMAILSTATEColumn)
        End Get
        Set(value As Short)
          [Set](DirectCast(_container, COMUST01Table).EMAILSTATEColumn, value)
        End Set
      End Property

      Public Property ADDRESSEETYPE As Short
        Get
          Return [Get](DirectCast(_container, COMUST01Table).ADDRESSEETYPEColumn)
        End Get
        Set(value As Short)
          [Set](DirectCast(_container, COMUST01Table).ADDRESSEETYPEColumn, value)
        End Set
      End Property

      Public Property EMAILSTATETXT As String
        Get
          Return [Get](DirectCast(_container, COMUST01Table).EMAILSTATETXTColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, COMUST01Table).EMAILSTATETXTColumn, value)
        End Set
      End Property

      Public Property UNTILTERM As Date
        Get
          Return [Get](DirectCast(_container, COMUST01Table).UNTILTERMColumn)
        End Get
        Set(value As Date)
          [Set](DirectCast(_container, COMUST01Table).UNTILTERMColumn, value)
        End Set
      End Property

      Public Property UNTILDATE As Date
        Get
          Return [Get](DirectCast(_container, COMUST01Table).UNTILDATEColumn)
        End Get
        Set(value As Date)
          [Set](DirectCast(_container, COMUST01Table).UNTILDATEColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Returns the ADDRESSEE row belonging to this record and creates it on demand, so even a
      ''' read can add a row to the child table. It looks up ADDRESSEE rows whose REFPKEY equals
      ''' this row's PKEY; if several match, only the first is returned.
      ''' </summary>
      Public ReadOnly Property ADDRESSEE_Row As COMUST01View.ADDRESSEETable.ADDRESSEERow
        Get
          Dim t As COMUST01View.ADDRESSEETable = CType(GetSafeChildTableProperties("ADDRESSEE"), COMUST01View.ADDRESSEETable)
          ' The lookup goes through the child table's index on REFPKEYColumn. Rows(PKEY) then
          ' yields the ADDRESSEE rows whose REFPKEY equals this row's PKEY, and the Count test
          ' below treats an empty result as no partner.
          Dim index = t.IndexContainer.GetIndex(t.REFPKEYColumn)
          Dim foundRows As Data.Collections.ModelRowCollection = index.Rows(PKEY)
          If foundRows.Count <> 0 Then
            Return DirectCast(foundRows.Item(0), COMUST01View.ADDRESSEETable.ADDRESSEERow)
          Else
            ' When there is no partner yet, NewRow gives a row whose PKEY was seeded by InitRow.
            ' That key is replaced by a fresh GUID in N format, 32 hex digits without hyphens.
            ' REFPKEY is set to this row's PKEY, so the next call finds the row through the same
            ' index.
            Dim result As COMUST01View.ADDRESSEETable.ADDRESSEERow = CType(t.NewRow, COMUST01View.ADDRESSEETable.ADDRESSEERow)
            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = PKEY
            ' Adding the row to the table is what lets later reads find it. Without AddRow, the
            ' next lookup would come back empty and create yet another row.
            t.AddRow(result)
            Return DirectCast(result, COMUST01View.ADDRESSEETable.ADDRESSEERow)
          End If
        End Get
      End Property

      ''' <summary>
      ''' This property holds the addressee text as stored in VALUEDB. Getting or setting it goes
      ''' through ADDRESSEE_Row, so either can create the ADDRESSEE row.
      ''' </summary>
      Public Property ADDRESSEE As String
        Get
          'adjust access for (related) view ModelColumns (1:n-Column)
          Return ADDRESSEE_Row.VALUEDB
        End Get
        Set(value As String)
          'adjust access for (related) view ModelColumns (1:n-Column)
          Dim r As ADDRESSEETable.ADDRESSEERow = ADDRESSEE_Row
          ' The setter writes only when the new text differs from VALUEDB by Compare.String, so
          ' setting the same value leaves the row untouched. A change sets VALUEDB and VALUE to
          ' the same text. For example, setting ADDRESSEE to X gives VALUEDB = X, and
          ' ADDRESSEE_DESC then returns X.
          If Not Common.CommonFunctions.Compare.String(r.VALUEDB, value) Then
            r.VALUEDB = value
            r.VALUE = value
          End If
        End Set
      End Property


      ''' <summary>
      ''' This property reads VALUE rather than VALUEDB. The two match after the ADDRESSEE setter,
      ''' but they differ if VALUE is written separately, for instance through ADDRESSEERow.VALUE or
      ''' the view's ADDRESSEE_VALUE column.
      ''' </summary>
      Public ReadOnly Property ADDRESSEE_DESC As String
        Get
          'adjust access for (related) view ModelColumns (1:n-Column)
          Return ADDRESSEE_Row.VALUE
        End Get
      End Property
    End Class
  End Class

#End Region

#Region "ModelTable ADDRESSEETable"

  Partial Public Class ADDRESSEETable
    Inherits Data.Specialized.ModelTable 

    ''' <summary>
    ''' ADDRESSEE holds the dependent rows. REFPKEY stores the PKEY of the owning COMUST01 row, and
    ''' VALUEDB and VALUE hold the text read by COMUST01Row.ADDRESSEE and ADDRESSEE_DESC.
    ''' </summary>
    Public ReadOnly PKEYColumn As Data.Generic.ModelColumn (Of String)
    Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn (Of String)
    Public ReadOnly IDXColumn As Data.Generic.ModelColumn (Of Integer)
    Public ReadOnly VALUEColumn As Data.Generic.ModelColumn (Of String)
    Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn (Of String)
    Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn (Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn (Of String)
    Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn (Of String)

    ''' <summary>
    ''' This parameterless constructor is used by Clone. It builds the same columns as the parent
    ''' constructor but is not attached to a COMUST01 table.
    ''' </summary>
    Protected Sub New()
      MyBase.New("ADDRESSEE")
      
      PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      
      AddColumns()
      
      InitClass()
    End Sub

    ''' <summary>
    ''' COMUST01Table.CreateChildTables calls this constructor. Unlike the COMUST01 parent
    ''' constructor, it creates no further child tables or relations.
    ''' </summary>
    Public Sub New(parentTable As COMUST01View.COMUST01Table)
      MyBase.New("ADDRESSEE", parentTable)

      PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      
      AddColumns()
      
      InitClass()
    End Sub

    ''' <summary>
    ''' Clone builds on the parentless constructor and lets InitClone complete the copy.
    ''' </summary>
    Public Overrides Function Clone() As Data.ModelTable
      Return InitClone(New ADDRESSEETable)
    End Function

    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
      Columns.Add(VALUEColumn)
      Columns.Add(VALUEFICColumn)
      Columns.Add(VALUEQMODEColumn)
      Columns.Add(VALUEINFOCONDPARAMColumn)
      Columns.Add(VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' This is the same seeding as COMUST01Table.InitRow. For rows created by ADDRESSEE_Row, the
    ''' key set here is overwritten with a GUID immediately afterwards.
    ''' </summary>
    Protected Overrides Function [InitRow](result As Data.ModelRow) As Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New ADDRESSEERow(Me))
    End Function

    Public overrides ReadOnly Property RowType As Type
      Get
        Return GetType(ADDRESSEERow)
      End Get
    End Property

    Public overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return enumTableKind.ltDependent
      End Get
    End Property

    ''' <remarks>Represents strongly named DataRow class.</remarks>
    Public Class ADDRESSEERow
      Inherits Data.ModelRow

      ''' <summary>
      ''' This is the typed child row. Its properties cast _container to ADDRESSEETable, so it must
      ''' live in an ADDRESSEETable.
      ''' </summary>
      Public Sub New(table As ADDRESSEETable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return [Get](DirectCast(_container, ADDRESSEETable).PKEYColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ADDRESSEETable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return [Get](DirectCast(_container, ADDRESSEETable).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ADDRESSEETable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return [Get](DirectCast(_container, ADDRESSEETable).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](DirectCast(_container, ADDRESSEETable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE As String
        Get
          Return [Get](DirectCast(_container, ADDRESSEETable).VALUEColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ADDRESSEETable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, ADDRESSEETable).VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ADDRESSEETable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, ADDRESSEETable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ADDRESSEETable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, ADDRESSEETable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ADDRESSEETable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB is the column COMUST01Row.ADDRESSEE reads and compares on. Setting it here alone
      ''' does not update VALUE.
      ''' </summary>
      Public Property VALUEDB As String
        Get
          Return [Get](DirectCast(_container, ADDRESSEETable).VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ADDRESSEETable).VALUEDBColumn, value)
        End Set
      End Property

    End Class
  End Class

#End Region

#Region "COMUST01RowView"

  Partial Public Class COMUST01RowView
    Inherits Data.ModelRowView 

    ''' <summary>
    ''' Row-view properties read and write through the view's columns, so the view must have run
    ''' CreateColumns first. DisplayName gives the shown caption, which drops the COMUST01_ prefix.
    ''' </summary>
    <DisplayName("ACKNOWLEDGEMENT")>
    Public Property COMUST01_ACKNOWLEDGEMENT As Short
      Get
        Return [Get](DirectCast(_container, COMUST01View).COMUST01_ACKNOWLEDGEMENTColumn)
      End Get
      Set(value As Short)
        [Set](DirectCast(_container, COMUST01View).COMUST01_ACKNOWLEDGEMENTColumn, value)
      End Set
    End Property

    <DisplayName("ACKNOWLEDGEDATE")>
    Public Property COMUST01_ACKNOWLEDGEDATE As Date
      Get
        Return [Get](DirectCast(_container, COMUST01View).COMUST01_ACKNOWLEDGEDATEColumn)
      End Get
      Set(value As Date)
        [Set](DirectCast(_container, COMUST01View).COMUST01_ACKNOWLEDGEDATEColumn, value)
      End Set
    End Property

    <DisplayName("EMAILSTATE")>
    Public Property COMUST01_EMAILSTATE As Short
      Get
        Return [Get](DirectCast(_container, COMUST01View).COMUST01_EMAILSTATEColumn)
      End Get
      Set(value As Short)
        [Set](DirectCast(_container, COMUST01View).COMUST01_EMAILSTATEColumn, value)
      End Set
    End Property

    <DisplayName("ADDRESSEETYPE")>
    Public Property COMUST01_ADDRESSEETYPE As Short
      Get
        Return [Get](DirectCast(_container, COMUST01View).COMUST01_ADDRESSEETYPEColumn)
      End Get
      Set(value As Short)
        [Set](DirectCast(_container, COMUST01View).COMUST01_ADDRESSEETYPEColumn, value)
      End Set
    End Property

    <DisplayName("EMAILSTATETXT")>
    Public Property COMUST01_EMAILSTATETXT As String
      Get
        Return [Get](DirectCast(_container, COMUST01View).COMUST01_EMAILSTATETXTColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, COMUST01View).COMUST01_EMAILSTATETXTColumn, value)
      End Set
    End Property

    <DisplayName("UNTILTERM")>
    Public Property COMUST01_UNTILTERM As Date
      Get
        Return [Get](DirectCast(_container, COMUST01View).COMUST01_UNTILTERMColumn)
      End Get
      Set(value As Date)
        [Set](DirectCast(_container, COMUST01View).COMUST01_UNTILTERMColumn, value)
      End Set
    End Property

    <DisplayName("UNTILDATE")>
    Public Property COMUST01_UNTILDATE As Date
      Get
        Return [Get](DirectCast(_container, COMUST01View).COMUST01_UNTILDATEColumn)
      End Get
      Set(value As Date)
        [Set](DirectCast(_container, COMUST01View).COMUST01_UNTILDATEColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' This property is captioned ADDRESSEE_DESC, matching COMUST01Row.ADDRESSEE_DESC, which also
    ''' reads VALUE.
    ''' </summary>
    <DisplayName("ADDRESSEE_DESC")>
    Public Property ADDRESSEE_VALUE As String
      Get
        Return [Get](DirectCast(_container, COMUST01View).ADDRESSEE_VALUEColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, COMUST01View).ADDRESSEE_VALUEColumn, value)
      End Set
    End Property
    <DisplayName("ADDRESSEE_VALUEFIC")>
    Public Property ADDRESSEE_VALUEFIC As String
      Get
        Return [Get](DirectCast(_container, COMUST01View).ADDRESSEE_VALUEFICColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, COMUST01View).ADDRESSEE_VALUEFICColumn, value)
      End Set
    End Property
    <DisplayName("ADDRESSEE_VALUEQMODE")>
    Public Property ADDRESSEE_VALUEQMODE As String
      Get
        Return [Get](DirectCast(_container, COMUST01View).ADDRESSEE_VALUEQMODEColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, COMUST01View).ADDRESSEE_VALUEQMODEColumn, value)
      End Set
    End Property
    <DisplayName("ADDRESSEE_VALUEINFOCONDPARAM")>
    Public Property ADDRESSEE_VALUEINFOCONDPARAM As String
      Get
        Return [Get](DirectCast(_container, COMUST01View).ADDRESSEE_VALUEINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, COMUST01View).ADDRESSEE_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property
    ''' <summary>
    ''' This property is captioned ADDRESSEE, matching COMUST01Row.ADDRESSEE, which reads VALUEDB.
    ''' Unlike that row property, this setter writes only VALUEDB through the view column and does
    ''' not copy the text into VALUE.
    ''' </summary>
    <DisplayName("ADDRESSEE")>
    Public Property ADDRESSEE_VALUEDB As String
      Get
        Return [Get](DirectCast(_container, COMUST01View).ADDRESSEE_VALUEDBColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, COMUST01View).ADDRESSEE_VALUEDBColumn, value)
      End Set
    End Property
  End Class

#End Region

End Class

#End Region

End Namespace

#End Region
