' Defines a typed view over a table of string entries, with an ID group and a VALUE group that
' each come in FIC, QMODE, INFOCONDPARAM and DB variants, plus key, parent-key and index columns.
' The nested CONTENTIDBERTable holds the stored columns and creates CONTENTIDBERRow objects,
' giving each new row a primary key taken from its row identifier. CONTENTIDBERView wraps that
' table, either standalone or under a parent row and relation, and CreateColumns maps ten of the
' table's columns to view columns with a CONTENTIDBER_ prefix. The view wraps each table row in a
' CONTENTIDBERRowView, whose typed properties read and write through those view columns, so PKEY,
' REFPKEY and IDX have no accessor on the row view.
Imports ObroFen
Imports ObroFen.Data


Namespace BaseTypes.GS.NERO


Partial Public Class CONTENTIDBERView
  Inherits ObroFen.Data.Specialized.ModelView

#Region " Constructors"

  ''' <summary>
  ''' Builds the view directly over a table with no parent, which is the case CreateView uses when
  ''' it gets no parent row. Every constructor passes the same view name, so all instances carry one
  ''' name whatever their parent.
  ''' </summary>
  Public Sub New(ByVal mt As CONTENTIDBERTable)
    MyBase.New("NEROST01ST01_CONTENTIDBER", mt)
  End Sub

  ''' <summary>
  ''' Builds the view as a child of a NEROST01ST01 row view, linked by the given relation, which is
  ''' passed on unchanged.
  ''' </summary>
  Public Sub New(ByVal parentRow As NEROST01ST01View.NEROST01ST01RowView, ByVal relation As ModelRelation)
    MyBase.New("NEROST01ST01_CONTENTIDBER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Same as the row-view parent case, but takes a raw NEROST01ST01 table row instead of its row
  ''' view.
  ''' </summary>
  Public Sub New(ByVal parentRow As NEROST01ST01View.NEROST01ST01Table.NEROST01ST01Row, ByVal relation As ModelRelation)
    MyBase.New("NEROST01ST01_CONTENTIDBER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Accepts a row view of this same kind as parent, so these views can be nested under one another
  ''' through a relation.
  ''' </summary>
  Public Sub New(ByVal parentRow As CONTENTIDBERRowView, ByVal relation As ModelRelation)
    MyBase.New("NEROST01ST01_CONTENTIDBER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Raw-row counterpart of the previous constructor, taking a CONTENTIDBERRow as the parent.
  ''' </summary>
  Public Sub New(ByVal parentRow As CONTENTIDBERTable.CONTENTIDBERRow, ByVal relation As ModelRelation)
    MyBase.New("NEROST01ST01_CONTENTIDBER", parentRow, relation)
  End Sub

#End Region

#Region " Columns"

  ''' <summary>
  ''' Maps each exposed table column to a view column named with the CONTENTIDBER_ prefix and adds
  ''' it to the view's Columns in the order below. Only ten of the table's thirteen columns are
  ''' mapped, and PKEY, REFPKEY and IDX are left out.
  ''' </summary>
  Protected Overrides Sub CreateColumns()
    Dim mt As CONTENTIDBERTable

    ' The key matches the name the nested table passes to its base constructor, so keep the two
    ' strings in step. The CType raises InvalidCastException if the entry found is not a
    ' CONTENTIDBERTable.
    mt = CType(_tables("CONTENTIDBER"), CONTENTIDBERTable)
      ' Columns
    _CONTENTIDBER_IDColumn = New Generic.ModelColumn(Of String, String)("CONTENTIDBER_ID", mt.IDColumn, Nothing, Nothing)
    Columns.Add(_CONTENTIDBER_IDColumn)
    _CONTENTIDBER_IDDBColumn = New Generic.ModelColumn(Of String, String)("CONTENTIDBER_IDDB", mt.IDDBColumn, Nothing, Nothing)
    Columns.Add(_CONTENTIDBER_IDDBColumn)
    _CONTENTIDBER_IDFICColumn = New Generic.ModelColumn(Of String, String)("CONTENTIDBER_IDFIC", mt.IDFICColumn, Nothing, Nothing)
    Columns.Add(_CONTENTIDBER_IDFICColumn)
    _CONTENTIDBER_IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("CONTENTIDBER_IDINFOCONDPARAM", mt.IDINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_CONTENTIDBER_IDINFOCONDPARAMColumn)
    _CONTENTIDBER_IDQMODEColumn = New Generic.ModelColumn(Of String, String)("CONTENTIDBER_IDQMODE", mt.IDQMODEColumn, Nothing, Nothing)
    Columns.Add(_CONTENTIDBER_IDQMODEColumn)
    ' The VALUE group repeats the ID pattern. Each view column points at the table column with the
    ' same suffix, so CONTENTIDBER_VALUEDB reads mt.VALUEDBColumn.
    _CONTENTIDBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("CONTENTIDBER_VALUE", mt.VALUEColumn, Nothing, Nothing)
    Columns.Add(_CONTENTIDBER_VALUEColumn)
    _CONTENTIDBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("CONTENTIDBER_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_CONTENTIDBER_VALUEDBColumn)
    _CONTENTIDBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("CONTENTIDBER_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_CONTENTIDBER_VALUEFICColumn)
    _CONTENTIDBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("CONTENTIDBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_CONTENTIDBER_VALUEINFOCONDPARAMColumn)
    _CONTENTIDBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("CONTENTIDBER_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_CONTENTIDBER_VALUEQMODEColumn)
  End Sub

  ''' <summary>
  ''' These fields are set only in CreateColumns. Until it runs they hold Nothing, which the
  ''' properties below return and the row view accessors pass on unchanged.
  ''' </summary>
  Protected _CONTENTIDBER_IDColumn As Generic.ModelColumn(Of String, String)
  Protected _CONTENTIDBER_IDDBColumn As Generic.ModelColumn(Of String, String)
  Protected _CONTENTIDBER_IDFICColumn As Generic.ModelColumn(Of String, String)
  Protected _CONTENTIDBER_IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
  Protected _CONTENTIDBER_IDQMODEColumn As Generic.ModelColumn(Of String, String)
  Protected _CONTENTIDBER_VALUEColumn As Generic.ModelColumn(Of String, String)
  Protected _CONTENTIDBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
  Protected _CONTENTIDBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
  Protected _CONTENTIDBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
  Protected _CONTENTIDBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)

  ''' <summary>
  ''' The row view's properties fetch their columns through these accessors, so renaming one here
  ''' means changing the matching row view property too.
  ''' </summary>
  Public ReadOnly Property CONTENTIDBER_IDColumn() As Generic.ModelColumn(Of String, String)
    Get
      Return _CONTENTIDBER_IDColumn
    End Get
  End Property

  Public ReadOnly Property CONTENTIDBER_IDDBColumn() As Generic.ModelColumn(Of String, String)
    Get
      Return _CONTENTIDBER_IDDBColumn
    End Get
  End Property

  Public ReadOnly Property CONTENTIDBER_IDFICColumn() As Generic.ModelColumn(Of String, String)
    Get
      Return _CONTENTIDBER_IDFICColumn
    End Get
  End Property

  Public ReadOnly Property CONTENTIDBER_IDINFOCONDPARAMColumn() As Generic.ModelColumn(Of String, String)
    Get
      Return _CONTENTIDBER_IDINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property CONTENTIDBER_IDQMODEColumn() As Generic.ModelColumn(Of String, String)
    Get
      Return _CONTENTIDBER_IDQMODEColumn
    End Get
  End Property

  Public ReadOnly Property CONTENTIDBER_VALUEColumn() As Generic.ModelColumn(Of String, String)
    Get
      Return _CONTENTIDBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property CONTENTIDBER_VALUEDBColumn() As Generic.ModelColumn(Of String, String)
    Get
      Return _CONTENTIDBER_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property CONTENTIDBER_VALUEFICColumn() As Generic.ModelColumn(Of String, String)
    Get
      Return _CONTENTIDBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property CONTENTIDBER_VALUEINFOCONDPARAMColumn() As Generic.ModelColumn(Of String, String)
    Get
      Return _CONTENTIDBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property CONTENTIDBER_VALUEQMODEColumn() As Generic.ModelColumn(Of String, String)
    Get
      Return _CONTENTIDBER_VALUEQMODEColumn
    End Get
  End Property

#End Region

#Region " Views"

  ''' <summary>
  ''' Wraps a table row in a row view bound to this view. The CType raises InvalidCastException when
  ''' the inner row is not a CONTENTIDBERRow, so only rows of that type can be wrapped.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    Return New CONTENTIDBERRowView(Me, CType(innerRow, CONTENTIDBERTable.CONTENTIDBERRow))
  End Function

  ''' <summary>
  ''' Reports the row view type, which matches the objects NewRow returns.
  ''' </summary>
  Public Overrides ReadOnly Property RowType() As System.Type
    Get
      Return GetType(CONTENTIDBERRowView)
    End Get
  End Property

#End Region

#Region " TableClass"

  ''' <summary>
  ''' Holds the stored columns behind the view. Both constructors add the columns first and then
  ''' call InitClass, so InitClass runs after the column set is complete.
  ''' </summary>
  Public Class CONTENTIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' This constructor is parameterless and protected. It creates a table with no parent table,
    ''' and Clone uses it.
    ''' </summary>
    Protected Sub New()
      MyBase.New("CONTENTIDBER")
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Creates the table under a NEROST01ST01 table.
    ''' </summary>
    Public Sub New(ByVal parentTable As NEROST01ST01View.NEROST01ST01Table)
      MyBase.New("CONTENTIDBER", parentTable)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Starts from a fresh table built by the parameterless constructor, so it begins with no
    ''' parent table, then passes it to InitClone and returns the result.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New CONTENTIDBERTable())
    End Function

    ''' <summary>
    ''' PKEY is the only column flagged IsPKey, and InitRow fills the primary key column from the
    ''' row identifier. IDX is the only integer column, and all the others hold strings.
    ''' </summary>
    Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY")
    Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX")
    ''' <summary>
    ''' The ID group is the plain ID plus its FIC, QMODE, INFOCONDPARAM and DB variants, and the
    ''' VALUE group below mirrors it.
    ''' </summary>
    Public ReadOnly IDColumn As New Generic.ModelColumn(Of String)("ID")
    Public ReadOnly IDFICColumn As New Generic.ModelColumn(Of String)("IDFIC")
    Public ReadOnly IDQMODEColumn As New Generic.ModelColumn(Of String)("IDQMODE")
    Public ReadOnly IDINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
    Public ReadOnly IDDBColumn As New Generic.ModelColumn(Of String)("IDDB")
    Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE")
    Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC")
    Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE")
    Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
    Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB")

    ''' <summary>
    ''' Columns go in the declared order: PKEY, REFPKEY, IDX, then the ID group, then the VALUE
    ''' group. The view orders its own columns differently in CreateColumns.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
      Columns.Add(IDColumn)
      Columns.Add(IDFICColumn)
      Columns.Add(IDQMODEColumn)
      Columns.Add(IDINFOCONDPARAMColumn)
      Columns.Add(IDDBColumn)
      Columns.Add(VALUEColumn)
      Columns.Add(VALUEFICColumn)
      Columns.Add(VALUEQMODEColumn)
      Columns.Add(VALUEINFOCONDPARAMColumn)
      Columns.Add(VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Picks the view constructor by the runtime type of the parent row. With no parent row it
    ''' returns a standalone view over this table and ignores parentRelation. A parent of any type
    ''' not tested here falls through to the base class.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
      If parentRow Is Nothing Then
        Return New CONTENTIDBERView(Me)
      ElseIf TypeOf parentRow Is NEROST01ST01View.NEROST01ST01RowView Then
        Return New CONTENTIDBERView(CType(parentRow, NEROST01ST01View.NEROST01ST01RowView), parentRelation)
      ElseIf TypeOf parentRow Is NEROST01ST01View.NEROST01ST01Table.NEROST01ST01Row Then
        Return New CONTENTIDBERView(CType(parentRow, NEROST01ST01View.NEROST01ST01Table.NEROST01ST01Row), parentRelation)
      ElseIf TypeOf parentRow Is CONTENTIDBERRowView Then
        Return New CONTENTIDBERView(CType(parentRow, CONTENTIDBERRowView), parentRelation)
      ElseIf TypeOf parentRow Is CONTENTIDBERTable.CONTENTIDBERRow Then
        Return New CONTENTIDBERView(CType(parentRow, CONTENTIDBERTable.CONTENTIDBERRow), parentRelation)
      Else
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function

    ''' <summary>
    ''' Sets a new row's primary key to its row identifier, so every row carries a key without the
    ''' caller assigning one, and returns the same row object.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Every row made here goes through InitRow, so its primary key is already set when the caller
    ''' receives it.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New CONTENTIDBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(CONTENTIDBERRow)
      End Get
    End Property

    ''' <summary>
    ''' Classifies the table as model data.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.ModelData
      End Get
    End Property

    ''' <summary>
    ''' Typed row for the table. Each property casts the owning container to CONTENTIDBERTable and
    ''' reads or writes the matching column, so any access raises InvalidCastException when the row
    ''' sits in another kind of container.
    ''' </summary>
    Public Class CONTENTIDBERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As CONTENTIDBERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY() As String
        Get
          ' PKEY is set by InitRow when the row comes from NewRow, and writing it here replaces
          ' that value.
          Return [Get](Of String)(CType(_container, CONTENTIDBERTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, CONTENTIDBERTable).PKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' REFPKEY has no accessor on the row view, so code that needs it must go through this typed
      ''' row.
      ''' </summary>
      Public Property REFPKEY() As String
        Get
          Return [Get](Of String)(CType(_container, CONTENTIDBERTable).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, CONTENTIDBERTable).REFPKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' IDX is read and written as an Integer, unlike every other property here.
      ''' </summary>
      Public Property IDX() As Integer
        Get
          Return [Get](Of Integer)(CType(_container, CONTENTIDBERTable).IDXColumn)
        End Get
        Set(ByVal value As Integer)
          [Set](Of Integer)(CType(_container, CONTENTIDBERTable).IDXColumn, value)
        End Set
      End Property

      Public Property ID() As String
        Get
          Return [Get](Of String)(CType(_container, CONTENTIDBERTable).IDColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, CONTENTIDBERTable).IDColumn, value)
        End Set
      End Property

      Public Property IDFIC() As String
        Get
          Return [Get](Of String)(CType(_container, CONTENTIDBERTable).IDFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, CONTENTIDBERTable).IDFICColumn, value)
        End Set
      End Property

      Public Property IDQMODE() As String
        Get
          Return [Get](Of String)(CType(_container, CONTENTIDBERTable).IDQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, CONTENTIDBERTable).IDQMODEColumn, value)
        End Set
      End Property

      Public Property IDINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(_container, CONTENTIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, CONTENTIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property IDDB() As String
        Get
          Return [Get](Of String)(CType(_container, CONTENTIDBERTable).IDDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, CONTENTIDBERTable).IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The property name is bracketed as an escaped identifier. Inside Set, value names the
      ''' setter's parameter, not this property.
      ''' </summary>
      Public Property [VALUE]() As String
        Get
          Return [Get](Of String)(CType(_container, CONTENTIDBERTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, CONTENTIDBERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC() As String
        Get
          Return [Get](Of String)(CType(_container, CONTENTIDBERTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, CONTENTIDBERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE() As String
        Get
          Return [Get](Of String)(CType(_container, CONTENTIDBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, CONTENTIDBERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(_container, CONTENTIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, CONTENTIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB() As String
        Get
          Return [Get](Of String)(CType(_container, CONTENTIDBERTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, CONTENTIDBERTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

  ''' <summary>
  ''' Row view handed out by CONTENTIDBERView. Each property casts its container to CONTENTIDBERView
  ''' and goes through that view's column rather than the table column. DisplayName supplies the
  ''' label that property grids and data binding show.
  ''' </summary>
  Public Class CONTENTIDBERRowView
    Inherits ModelRowView

#Region " Columns"

    ''' <summary>
    ''' The label drops the CONTENTIDBER_ prefix, as most properties here do.
    ''' </summary>
    <System.ComponentModel.DisplayName("ID")> _
    Public Property CONTENTIDBER_ID() As String
      Get
        Return [Get](Of String)(CType(_container, CONTENTIDBERView).CONTENTIDBER_IDColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, CONTENTIDBERView).CONTENTIDBER_IDColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("IDDB")> _
    Public Property CONTENTIDBER_IDDB() As String
      Get
        Return [Get](Of String)(CType(_container, CONTENTIDBERView).CONTENTIDBER_IDDBColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, CONTENTIDBERView).CONTENTIDBER_IDDBColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("IDFIC")> _
    Public Property CONTENTIDBER_IDFIC() As String
      Get
        Return [Get](Of String)(CType(_container, CONTENTIDBERView).CONTENTIDBER_IDFICColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, CONTENTIDBERView).CONTENTIDBER_IDFICColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("IDINFOCONDPARAM")> _
    Public Property CONTENTIDBER_IDINFOCONDPARAM() As String
      Get
        Return [Get](Of String)(CType(_container, CONTENTIDBERView).CONTENTIDBER_IDINFOCONDPARAMColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, CONTENTIDBERView).CONTENTIDBER_IDINFOCONDPARAMColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("IDQMODE")> _
    Public Property CONTENTIDBER_IDQMODE() As String
      Get
        Return [Get](Of String)(CType(_container, CONTENTIDBERView).CONTENTIDBER_IDQMODEColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, CONTENTIDBERView).CONTENTIDBER_IDQMODEColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' Unlike its neighbours, this property's label is CONTENTIDBER_DESC rather than the bare
    ''' suffix, so bound displays show that text for the VALUE column.
    ''' </summary>
    <System.ComponentModel.DisplayName("CONTENTIDBER_DESC")> _
    Public Property CONTENTIDBER_VALUE() As String
      Get
        Return [Get](Of String)(CType(_container, CONTENTIDBERView).CONTENTIDBER_VALUEColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, CONTENTIDBERView).CONTENTIDBER_VALUEColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' This property's label is CONTENTIDBER, not VALUEDB, so a bound display shows that word as
    ''' the header for this column.
    ''' </summary>
    <System.ComponentModel.DisplayName("CONTENTIDBER")> _
    Public Property CONTENTIDBER_VALUEDB() As String
      Get
        Return [Get](Of String)(CType(_container, CONTENTIDBERView).CONTENTIDBER_VALUEDBColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, CONTENTIDBERView).CONTENTIDBER_VALUEDBColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VALUEFIC")> _
    Public Property CONTENTIDBER_VALUEFIC() As String
      Get
        Return [Get](Of String)(CType(_container, CONTENTIDBERView).CONTENTIDBER_VALUEFICColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, CONTENTIDBERView).CONTENTIDBER_VALUEFICColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
    Public Property CONTENTIDBER_VALUEINFOCONDPARAM() As String
      Get
        Return [Get](Of String)(CType(_container, CONTENTIDBERView).CONTENTIDBER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, CONTENTIDBERView).CONTENTIDBER_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' Adding a column to the view takes a field, an accessor and a CreateColumns entry in
    ''' CONTENTIDBERView, plus a matching property in this class.
    ''' </summary>
    <System.ComponentModel.DisplayName("VALUEQMODE")> _
    Public Property CONTENTIDBER_VALUEQMODE() As String
      Get
        Return [Get](Of String)(CType(_container, CONTENTIDBERView).CONTENTIDBER_VALUEQMODEColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, CONTENTIDBERView).CONTENTIDBER_VALUEQMODEColumn, value)
      End Set
    End Property

#End Region

  End Class

#End Region

End Class

End Namespace
