' Exposes the AKTEST02 table and its K183ID child table through a single view, so that each
' AKTEST02 row shows the fields of its child row as flat string columns. AKTEST02Table holds the
' key columns and builds K183IDTable as its child, linking its own PKEY to the child's REFPKEY.
' CreateView picks a view constructor from the runtime type of the parent row. AKTEST02Row reaches
' its child through K183ID_Row, which creates the child row on first read when none exists.
' AKTEST02RowView reads and writes the projected K183ID_* columns through the column fields that
' CreateColumns fills, so CreateColumns must have run before any of them are used.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Collections
Imports ObroFen.Collections.Generic
Imports ObroFen.Common

Namespace BaseTypes.P6.AKTE
  Partial Public Class AKTEST02View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Each field pairs a view column with one column of K183IDTable. All of them stay Nothing
    ''' until CreateColumns runs, so the matching public properties return Nothing before then.
    ''' </summary>
    Protected _K183ID_VALUEColumn As ModelColumn(Of String, String)
    Protected _K183ID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _K183ID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _K183ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _K183ID_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _K183ID_VALUE1Column As ModelColumn(Of String, String)
    Protected _K183ID_VALUE2Column As ModelColumn(Of String, String)
    Protected _K183ID_VALUE3Column As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds an unfiltered view directly over a table. CreateView uses it when there is no parent
    ''' row. Every constructor passes the same view name, "AKTE_AKTEST02".
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST02Table)
      MyBase.New("AKTE_AKTEST02", mt)
    End Sub

    ''' <summary>
    ''' This and the next three overloads build a view bound to a parent row and relation, and
    ''' differ only in the parent row's type. CreateView matches each of those types to exactly one
    ''' of these overloads.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
      MyBase.New("AKTE_AKTEST02", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
      MyBase.New("AKTE_AKTEST02", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST02RowView, ByVal relation As ModelRelation)
      MyBase.New("AKTE_AKTEST02", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST02Table.AKTEST02Row, ByVal relation As ModelRelation)
      MyBase.New("AKTE_AKTEST02", parentRow, relation)
    End Sub

    ''' <summary>
    ''' The K183ID table must already be registered in _tables under "K183ID". The AKTEST02Table
    ''' constructor does that through CreateChildTables. The eight value columns are added in the
    ''' order K183IDTable declares them, leaving out its PKEY, REFPKEY and IDX. Each view name is
    ''' the source name with a "K183ID_" prefix, for example VALUEDB becomes K183ID_VALUEDB.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim mt As K183IDTable = _tables("K183ID")
      _K183ID_VALUEColumn = New ModelColumn(Of String, String)("K183ID_VALUE", mt.VALUEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_K183ID_VALUEColumn)
      _K183ID_VALUEFICColumn = New ModelColumn(Of String, String)("K183ID_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
      MyBase.Columns.Add(_K183ID_VALUEFICColumn)
      _K183ID_VALUEQMODEColumn = New ModelColumn(Of String, String)("K183ID_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_K183ID_VALUEQMODEColumn)
      _K183ID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("K183ID_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      MyBase.Columns.Add(_K183ID_VALUEINFOCONDPARAMColumn)
      _K183ID_VALUEDBColumn = New ModelColumn(Of String, String)("K183ID_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
      MyBase.Columns.Add(_K183ID_VALUEDBColumn)
      _K183ID_VALUE1Column = New ModelColumn(Of String, String)("K183ID_VALUE1", mt.VALUE1Column, Nothing, Nothing)
      MyBase.Columns.Add(_K183ID_VALUE1Column)
      _K183ID_VALUE2Column = New ModelColumn(Of String, String)("K183ID_VALUE2", mt.VALUE2Column, Nothing, Nothing)
      MyBase.Columns.Add(_K183ID_VALUE2Column)
      _K183ID_VALUE3Column = New ModelColumn(Of String, String)("K183ID_VALUE3", mt.VALUE3Column, Nothing, Nothing)
      MyBase.Columns.Add(_K183ID_VALUE3Column)
    End Sub

    ''' <summary>
    ''' Read-only accessors for the fields set in CreateColumns. AKTEST02RowView reaches its columns
    ''' only through these properties.
    ''' </summary>
    Public ReadOnly Property K183ID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _K183ID_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property K183ID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _K183ID_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property K183ID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _K183ID_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property K183ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _K183ID_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property K183ID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _K183ID_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property K183ID_VALUE1Column As ModelColumn(Of String, String)
      Get
        Return _K183ID_VALUE1Column
      End Get
    End Property
    Public ReadOnly Property K183ID_VALUE2Column As ModelColumn(Of String, String)
      Get
        Return _K183ID_VALUE2Column
      End Get
    End Property
    Public ReadOnly Property K183ID_VALUE3Column As ModelColumn(Of String, String)
      Get
        Return _K183ID_VALUE3Column
      End Get
    End Property


    ''' <summary>
    ''' Wraps each inner row in a row view bound to this view. DirectCast throws
    ''' InvalidCastException if the inner row is not an AKTEST02Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New AKTEST02RowView(Me, DirectCast(innerRow, AKTEST02Table.AKTEST02Row))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(AKTEST02RowView)
      End Get
    End Property

    ''' <summary>
    ''' Table holding the AKTEST02 rows themselves. It owns the K183ID child table and the relation
    ''' that links the two.
    ''' </summary>
    Public Class AKTEST02Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is flagged as the primary key, and InitRow fills it from the row identifier. IDX
      ''' defaults to 0, and the string columns default to Nothing.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

      ''' <summary>
      ''' Used only by Clone. It adds the columns but creates neither the child table nor the
      ''' relation.
      ''' </summary>
      Protected Sub New()
        MyBase.New("AKTEST02")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The order of these steps matters. The columns must exist before Columns("PKEY") is looked
      ''' up, and the child table must exist before Me("K183ID", "REFPKEY") can resolve.
      ''' CreateRelation then joins this table's PKEY to the child's REFPKEY.
      ''' </summary>
      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.New("AKTEST02", parentTable)
        AddColumns()
        CreateChildTables()
        CreateRelation("AKTEST02_K183ID", Columns("PKEY"), Me("K183ID", "REFPKEY"))
        InitClass()
      End Sub

      ''' <summary>
      ''' Starts from the parameterless constructor and lets InitClone copy the rest of the table's
      ''' state into it.
      ''' </summary>
      Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New AKTEST02Table)
      End Function


      ''' <summary>
      ''' Both constructors call this, so the four columns always come in the order PKEY, REFPKEY,
      ''' REFPKEYMAIN, IDX.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
      End Sub

      ''' <summary>
      ''' Only constructing the child with Me as its parent matters here, because the local variable
      ''' is not used again. Later code finds the child by the name "K183ID". Being Overridable, a
      ''' subclass can add further child tables.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()

        Dim childTable As New K183IDTable(Me)

      End Sub

      ''' <summary>
      ''' Dispatches on the parent row's runtime type. For example, an AKTERowView parent goes to
      ''' the AKTERowView overload with the given relation. Any other non-null type falls through to
      ''' the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

        If parentRow Is Nothing Then
          Return New AKTEST02View(Me)
        ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
          Return New AKTEST02View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
          Return New AKTEST02View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST02RowView Then
          Return New AKTEST02View(DirectCast(parentRow, AKTEST02RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST02Table.AKTEST02Row Then
          Return New AKTEST02View(DirectCast(parentRow, AKTEST02Table.AKTEST02Row), parentRelation)
        End If

        Return MyBase.CreateView(parentRelation, parentRow)

      End Function

      ''' <summary>
      ''' Copies the row identifier into the primary key, so every new row has a key before anyone
      ''' adds it to the table.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New AKTEST02Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(AKTEST02Table.AKTEST02Row)
        End Get
      End Property

      ''' <summary>
      ''' Marks this as a main table. K183IDTable reports ml_TSub instead.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ml_Table
        End Get
      End Property

      ''' <summary>
      ''' Typed row for AKTEST02. Every accessor casts _container to AKTEST02Table, so using such a
      ''' row in another table type throws InvalidCastException.
      ''' </summary>
      Public Class AKTEST02Row
        Inherits ObroFen.Data.ModelRow

        Sub New(ByVal table As AKTEST02Table)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, AKTEST02Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, AKTEST02Table).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, AKTEST02Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, AKTEST02Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, AKTEST02Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, AKTEST02Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, AKTEST02Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, AKTEST02Table).IDXColumn, value)
          End Set
        End Property

        '*****
        '* Child Table Properties
        '*****
        Public ReadOnly Property K183ID_Row As K183IDTable.K183IDRow
          Get
            ' Finds the child rows through the index on the child's REFPKEY, using this row's PKEY
            ' as the key. Reading this property can add a row. When no child matches, a new one is
            ' created, linked back through REFPKEY and added to the child table.
            Dim w_mt As K183IDTable = GetSafeChildTableProperties("K183ID")
            Dim w_RowArr As ModelRowCollection = w_mt.IndexContainer _
                .GetIndex(New ModelColumn() {w_mt.REFPKEYColumn}) _
                .Rows(PKEY)
            ' A nonzero Count converts to True. When more than one child row matches, only the
            ' first is returned.
            If w_RowArr.Count Then Return w_RowArr(0)
            Dim w_row As K183IDTable.K183IDRow = w_mt.NewRow
            ' Replaces the PKEY that InitRow gave the new row with a fresh GUID in "N" format,
            ' which is 32 hex digits without hyphens.
            w_row.PKEY = Guid.NewGuid.ToString("N")
            w_row.REFPKEY = PKEY
            w_mt.AddRow(w_row)
            Return w_row
          End Get
        End Property
        ''' <summary>
        ''' The stored code lives in the child's VALUEDB. Any read goes through K183ID_Row, so it
        ''' can create the child row.
        ''' </summary>
        Public Property K183ID As String
          Get
            Return K183ID_Row.VALUEDB
          End Get
          Set(value As String)
            With K183ID_Row
              ' Returns early when CommonFunctions.Compare.String reports the values equal, so
              ' re-assigning the same value keeps VALUE1–VALUE3 intact. For example, with VALUEDB
              ' "A", setting "B" stores "B" in both VALUEDB and VALUE and clears VALUE1–VALUE3,
              ' while setting "B" again changes nothing.
              If CommonFunctions.Compare.String(.VALUEDB, value) Then Return
              .VALUEDB = value
              .VALUE = value
              .VALUE1 = Nothing
              .VALUE2 = Nothing
              .VALUE3 = Nothing
            End With
          End Set
        End Property
        ''' <summary>
        ''' Returns the child's VALUE, which the K183ID setter makes equal to the code until
        ''' something else writes VALUE. Like K183ID, reading it can create the child row.
        ''' </summary>
        Public ReadOnly Property K183ID_DESC As String
          Get
            Return K183ID_Row.VALUE
          End Get
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Child table holding the K183ID fields for AKTEST02 rows. Its REFPKEY carries the parent
    ''' row's PKEY.
    ''' </summary>
    Public Class K183IDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
      Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
      Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)
      Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3", Nothing)

      Protected Sub New()
        MyBase.New("K183ID")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The name "K183ID" given here is the name under which the parent table, CreateColumns and
      ''' AKTEST02Row.K183ID_Row look this table up.
      ''' </summary>
      Public Sub New(ByVal parentTable As AKTEST02Table)
        MyBase.New("K183ID", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the parameterless constructor, which has no parent table, and lets
      ''' InitClone fill in the rest.
      ''' </summary>
      Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New K183IDTable)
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
        Columns.Add(VALUE1Column)
        ' Each "ColFunction" tag is set right after its column is added. The tags are the only
        ' extended properties set in this table, and they appear only on VALUE1, VALUE2 and
        ' VALUE3.
        VALUE1Column.ExtendedProperties("ColFunction") = "REFKEY"
        Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "Thesaurus"
        Columns.Add(VALUE3Column)
        VALUE3Column.ExtendedProperties("ColFunction") = "ThesaurusLong"
      End Sub

      ''' <summary>
      ''' Gives new rows their row identifier as the key. AKTEST02Row.K183ID_Row overwrites that key
      ''' with a GUID for the child rows it creates.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New K183IDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(K183IDTable.K183IDRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this as a sub table, as opposed to the ml_Table kind of AKTEST02Table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ml_TSub
        End Get
      End Property

      ''' <summary>
      ''' Typed row for K183ID. Each accessor casts _container to K183IDTable and reads or writes
      ''' one column through the generic Get and Set.
      ''' </summary>
      Public Class K183IDRow
        Inherits ObroFen.Data.ModelRow

        Sub New(ByVal table As K183IDTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K183IDTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K183IDTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K183IDTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K183IDTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, K183IDTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, K183IDTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K183IDTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K183IDTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K183IDTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K183IDTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K183IDTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K183IDTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K183IDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K183IDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K183IDTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K183IDTable).VALUEDBColumn, value)
          End Set
        End Property

        Public Property VALUE1 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K183IDTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K183IDTable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K183IDTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K183IDTable).VALUE2Column, value)
          End Set
        End Property

        Public Property VALUE3 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K183IDTable).VALUE3Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, K183IDTable).VALUE3Column, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class AKTEST02RowView
      Inherits ModelRowView

      ''' <summary>
      ''' The display name matches AKTEST02Row.K183ID_DESC, which also reads the child's VALUE.
      ''' Writing this property sets only VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("K183ID_DESC")>
      Public Property K183ID_VALUE As String
        Get
          Return Me.Get(DirectCast(_container, AKTEST02View).K183ID_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, AKTEST02View).K183ID_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("K183ID_VALUEFIC")>
      Public Property K183ID_VALUEFIC As String
        Get
          Return Me.Get(DirectCast(_container, AKTEST02View).K183ID_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, AKTEST02View).K183ID_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("K183ID_VALUEQMODE")>
      Public Property K183ID_VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(_container, AKTEST02View).K183ID_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, AKTEST02View).K183ID_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("K183ID_VALUEINFOCONDPARAM")>
      Public Property K183ID_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, AKTEST02View).K183ID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, AKTEST02View).K183ID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display name "K183ID" matches AKTEST02Row.K183ID, which reads VALUEDB. This setter
      ''' writes VALUEDB alone, however, and does not itself copy the value to VALUE or clear
      ''' VALUE1–VALUE3 as AKTEST02Row.K183ID does.
      ''' </summary>
      <System.ComponentModel.DisplayName("K183ID")>
      Public Property K183ID_VALUEDB As String
        Get
          Return Me.Get(DirectCast(_container, AKTEST02View).K183ID_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, AKTEST02View).K183ID_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE1 through VALUE3 project the child columns that K183IDTable tags with a "ColFunction"
      ''' extended property. Writing these leaves VALUEDB and VALUE untouched.
      ''' </summary>
      <System.ComponentModel.DisplayName("K183ID_VALUE1")>
      Public Property K183ID_VALUE1 As String
        Get
          Return Me.Get(DirectCast(_container, AKTEST02View).K183ID_VALUE1Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, AKTEST02View).K183ID_VALUE1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("K183ID_VALUE2")>
      Public Property K183ID_VALUE2 As String
        Get
          Return Me.Get(DirectCast(_container, AKTEST02View).K183ID_VALUE2Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, AKTEST02View).K183ID_VALUE2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("K183ID_VALUE3")>
      Public Property K183ID_VALUE3 As String
        Get
          Return Me.Get(DirectCast(_container, AKTEST02View).K183ID_VALUE3Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, AKTEST02View).K183ID_VALUE3Column, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
