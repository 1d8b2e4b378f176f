' Presents FRSTST02 rows as a flat view that joins two child tables, BEAROLLENID and K067ID, into
' twelve string columns, six per child. FRSTST02Table holds the key columns and, when built under
' a FRSTTable, creates both child tables and relates its PKEY to each child's REFPKEY. Each
' FRSTST02Row finds its child row by looking up REFPKEY = PKEY, and creates and adds one if none
' exists, so reading a child value can add a row. CreateColumns maps each child column to a view
' column that FRSTST02RowView reads and writes. CreateView picks the view constructor that matches
' the type of the parent row.
Imports ObroFen.Data, ObroFen.Data.Generic, ObroFen.Data.Collections, PatConstants
Imports System.ComponentModel

Namespace BaseTypes.P6.FRST

  Public Class FRSTST02View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Kolonnen-Klasse"

    ''' <summary>
    ''' The twelve view columns are assigned only in CreateColumns, one for each child column that
    ''' is shown; until then each field and its public property is Nothing.
    ''' </summary>
    Protected _BEAROLLENID_VALUEColumn As ModelColumn(Of String, String)

    Protected _BEAROLLENID_VALUEFICColumn As ModelColumn(Of String, String)

    Protected _BEAROLLENID_VALUEQMODEColumn As ModelColumn(Of String, String)

    Protected _BEAROLLENID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

    Protected _BEAROLLENID_VALUEDBColumn As ModelColumn(Of String, String)

    Protected _BEAROLLENID_VALUE1Column As ModelColumn(Of String, String)

    Protected _K067ID_VALUEColumn As ModelColumn(Of String, String)

    Protected _K067ID_VALUEFICColumn As ModelColumn(Of String, String)

    Protected _K067ID_VALUEQMODEColumn As ModelColumn(Of String, String)

    Protected _K067ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

    Protected _K067ID_VALUEDBColumn As ModelColumn(Of String, String)

    Protected _K067ID_VALUE1Column As ModelColumn(Of String, String)


#End Region

    ''' <summary>
    ''' Builds a view bound directly to the table with no parent row; CreateView uses it when
    ''' parentRow is Nothing. Every constructor passes the same view name "FRST_FRSTST02".
    ''' </summary>
    Public Sub New(ByVal mt As FRSTST02Table)
      MyBase.New("FRST_FRSTST02", mt)
    End Sub

    ''' <summary>
    ''' Builds a view reached from a FRST row view through relation; CreateView chooses this
    ''' overload when the parent row is a FRSTView.FRSTRowView.
    ''' </summary>
    Public Sub New(ByVal parentRow As FRSTView.FRSTRowView, ByVal relation As ModelRelation)
      MyBase.New("FRST_FRSTST02", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds a view reached from a plain FRST table row through relation, for the case where the
    ''' parent is a FRSTRow rather than its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As FRSTView.FRSTTable.FRSTRow, ByVal relation As ModelRelation)
      MyBase.New("FRST_FRSTST02", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds a view whose parent is another FRSTST02 row view, so the view can also be created
    ''' relative to a row of its own kind.
    ''' </summary>
    Public Sub New(ByVal parentRow As FRSTST02RowView, ByVal relation As ModelRelation)
      MyBase.New("FRST_FRSTST02", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds a view whose parent is a plain FRSTST02Row; CreateView reaches this overload last
    ''' among the typed cases.
    ''' </summary>
    Public Sub New(ByVal parentRow As FRSTST02Table.FRSTST02Row, ByVal relation As ModelRelation)
      MyBase.New("FRST_FRSTST02", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Looks up the two child tables in _tables by name and wraps six of each child's columns as
    ''' view columns. An entry of another table type makes the CType fail. The order of the
    ''' Columns.Add calls sets the order of the view's column collection.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      Dim BEAROLLENID = CType(_tables.Value("BEAROLLENID"), BEAROLLENIDTable)
      Dim K067ID = CType(_tables.Value("K067ID"), K067IDTable)

      ' Each view column is named child name + "_" + child column name and wraps that child
      ' column. For example, BEAROLLENID.VALUEColumn becomes "BEAROLLENID_VALUE". Both trailing
      ' arguments are passed as Nothing.
      _BEAROLLENID_VALUEColumn = New ModelColumn(Of String, String)("BEAROLLENID_VALUE", BEAROLLENID.VALUEColumn, Nothing, Nothing)
      Columns.Add(_BEAROLLENID_VALUEColumn)

      _BEAROLLENID_VALUEFICColumn = New ModelColumn(Of String, String)("BEAROLLENID_VALUEFIC", BEAROLLENID.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_BEAROLLENID_VALUEFICColumn)

      _BEAROLLENID_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEAROLLENID_VALUEQMODE", BEAROLLENID.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_BEAROLLENID_VALUEQMODEColumn)

      _BEAROLLENID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEAROLLENID_VALUEINFOCONDPARAM", BEAROLLENID.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_BEAROLLENID_VALUEINFOCONDPARAMColumn)

      _BEAROLLENID_VALUEDBColumn = New ModelColumn(Of String, String)("BEAROLLENID_VALUEDB", BEAROLLENID.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_BEAROLLENID_VALUEDBColumn)

      _BEAROLLENID_VALUE1Column = New ModelColumn(Of String, String)("BEAROLLENID_VALUE1", BEAROLLENID.VALUE1Column, Nothing, Nothing)
      Columns.Add(_BEAROLLENID_VALUE1Column)

      ' The K067ID columns repeat the BEAROLLENID pattern exactly, so a change to one group
      ' usually needs the same change in the other.
      _K067ID_VALUEColumn = New ModelColumn(Of String, String)("K067ID_VALUE", K067ID.VALUEColumn, Nothing, Nothing)
      Columns.Add(_K067ID_VALUEColumn)

      _K067ID_VALUEFICColumn = New ModelColumn(Of String, String)("K067ID_VALUEFIC", K067ID.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_K067ID_VALUEFICColumn)

      _K067ID_VALUEQMODEColumn = New ModelColumn(Of String, String)("K067ID_VALUEQMODE", K067ID.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_K067ID_VALUEQMODEColumn)

      _K067ID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("K067ID_VALUEINFOCONDPARAM", K067ID.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_K067ID_VALUEINFOCONDPARAMColumn)

      _K067ID_VALUEDBColumn = New ModelColumn(Of String, String)("K067ID_VALUEDB", K067ID.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_K067ID_VALUEDBColumn)

      _K067ID_VALUE1Column = New ModelColumn(Of String, String)("K067ID_VALUE1", K067ID.VALUE1Column, Nothing, Nothing)
      Columns.Add(_K067ID_VALUE1Column)


    End Sub

    ''' <summary>
    ''' Each of the twelve read-only properties returns the field that CreateColumns assigned, and
    ''' FRSTST02RowView reads and writes its values through these properties.
    ''' </summary>
    Public ReadOnly Property BEAROLLENID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _BEAROLLENID_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property BEAROLLENID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _BEAROLLENID_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property BEAROLLENID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _BEAROLLENID_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property BEAROLLENID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _BEAROLLENID_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property BEAROLLENID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _BEAROLLENID_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property BEAROLLENID_VALUE1Column As ModelColumn(Of String, String)
      Get
        Return _BEAROLLENID_VALUE1Column
      End Get
    End Property

    Public ReadOnly Property K067ID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _K067ID_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property K067ID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _K067ID_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property K067ID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _K067ID_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property K067ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _K067ID_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property K067ID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _K067ID_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property K067ID_VALUE1Column As ModelColumn(Of String, String)
      Get
        Return _K067ID_VALUE1Column
      End Get
    End Property

    ''' <summary>
    ''' Wraps a model row in a FRSTST02RowView. The inner row must be a FRSTST02Row; any other row
    ''' type makes the CType throw.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New FRSTST02RowView(Me, CType(innerRow, FRSTST02Table.FRSTST02Row))
    End Function


    ''' <summary>
    ''' Reports the row view type so that callers can reflect over FRSTST02RowView's properties and
    ''' their DisplayName attributes.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(FRSTST02RowView)
      End Get
    End Property

#Region "Tabellen-Klasse"

    ''' <summary>
    ''' Tabelle FRSTST02View
    ''' </summary>
    Public Class FRSTST02Table : Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is flagged as the primary key and starts as Nothing until InitRow fills it. REFPKEY
      ''' and REFPKEYMAIN are plain string columns, and IDX defaults to 0.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)

      ''' <summary>
      ''' Marks this table as SYSTEMTABELLE, unlike its two child tables, which report BASISTABELLE.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.SYSTEMTABELLE
        End Get
      End Property

      ''' <summary>
      ''' Parameterless constructor used by Clone. It adds the four columns but creates no child
      ''' tables or relations.
      ''' </summary>
      Protected Sub New()
        MyBase.New("FRSTST02")

        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' Order matters here. AddColumns must run first because the relations look up this table's
      ''' PKEY column. CreateChildTables must run before CreateRelation because the relations refer
      ''' to the BEAROLLENID and K067ID tables by name.
      ''' </summary>
      Public Sub New(ByVal parentTable As FRSTView.FRSTTable)
        MyBase.New("FRSTST02", parentTable)

        AddColumns()

        CreateChildTables()
        ' Links this table's PKEY to each child's REFPKEY. The row properties BEAROLLENID_Row and
        ' K067ID_Row follow the same key pair when they search through the REFPKEY index.
        CreateRelation("FRSTST02_BEAROLLENID", Columns.Column("PKEY"), Column("BEAROLLENID", "REFPKEY"), True)
        CreateRelation("FRSTST02_K067ID", Columns.Column("PKEY"), Column("K067ID", "REFPKEY"), True)

        InitClass()
      End Sub


      ''' <summary>
      ''' Starts the copy from the parameterless constructor, which adds columns only. InitClone
      ''' receives that bare instance and returns the result.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New FRSTST02Table())
      End Function

      Protected Sub AddColumns()

        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(REFPKEYMAINColumn)

      End Sub

      ''' <summary>
      ''' Constructs each child table with this table as its parent. The method is Overridable, so a
      ''' subclass can replace which children are created before the relations are set up.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()

        Dim BEAROLLENID = New BEAROLLENIDTable(Me)
        Dim K067ID = New K067IDTable(Me)

      End Sub

      ''' <summary>
      ''' Chooses a view constructor from the runtime type of parentRow. Nothing gives a table-bound
      ''' view, and each of the four known row types gives the matching overload. Any other row type
      ''' falls back to the base implementation, which receives the same relation and row.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        If parentRow Is Nothing Then
          Return New FRSTST02View(Me)
        ElseIf TypeOf parentRow Is FRSTView.FRSTRowView Then
          Return New FRSTST02View(DirectCast(parentRow, FRSTView.FRSTRowView), parentRelation)
        ElseIf TypeOf parentRow Is FRSTView.FRSTTable.FRSTRow Then
          Return New FRSTST02View(DirectCast(parentRow, FRSTView.FRSTTable.FRSTRow), parentRelation)
        ElseIf TypeOf parentRow Is FRSTST02RowView Then
          Return New FRSTST02View(DirectCast(parentRow, FRSTST02RowView), parentRelation)
        ElseIf TypeOf parentRow Is FRSTST02Table.FRSTST02Row Then
          Return New FRSTST02View(DirectCast(parentRow, FRSTST02Table.FRSTST02Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Writes the row's RowIdentifier into the primary key column, so every row from NewRow has a
      ''' key before it is added anywhere.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates and initialises a row but does not add it to the table; the caller must call
      ''' AddRow, as BEAROLLENID_Row and K067ID_Row do.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New FRSTST02Row(Me))
      End Function


      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(FRSTST02Row)
        End Get
      End Property

#Region "Zeilen-Klasse"

      ''' <summary>
      ''' Zeile der Tabelle FRSTST02
      ''' </summary>
      Public Class FRSTST02Row
        Inherits ObroFen.Data.ModelRow


        Public Sub New(ByVal table As FRSTST02Table)
          MyBase.New(table)
        End Sub


        ''' <summary>
        ''' Each typed accessor casts _container to FRSTST02Table to reach the column instance, so
        ''' the row must belong to a FRSTST02Table or a subclass of it.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](CType(_container, FRSTST02Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, FRSTST02Table).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, FRSTST02Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, FRSTST02Table).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is the only integer column and reads 0 when no value has been set.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, FRSTST02Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, FRSTST02Table).IDXColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN As String
          Get
            Return [Get](CType(_container, FRSTST02Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, FRSTST02Table).REFPKEYMAINColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' Returns the BEAROLLENID child row whose REFPKEY equals this row's PKEY. If there are
        ''' several matches it takes the first; if there are none it creates one, links it, and adds
        ''' it to the child table. Reading this property can therefore change the child table, and
        ''' the BEAROLLENID, BEAROLLENID_DESC and setter paths all go through it.
        ''' </summary>
        Public ReadOnly Property BEAROLLENID_Row As BEAROLLENIDTable.BEAROLLENIDRow
          Get
            Dim tab As BEAROLLENIDTable = CType(GetSafeChildTableProperties("BEAROLLENID"), BEAROLLENIDTable)
            ' Looks up matches through the REFPKEY index rather than scanning the rows. The key
            ' passed is this row's current PKEY, so a row whose PKEY is Nothing is looked up under
            ' Nothing.
            Dim childRows As ModelRowCollection = tab.IndexContainer.GetIndex(New ModelColumn() {tab.REFPKEYColumn}).Rows(PKEY)

            Dim row As BEAROLLENIDTable.BEAROLLENIDRow
            If childRows.Count > 0 Then
              row = CType(childRows(0), BEAROLLENIDTable.BEAROLLENIDRow)
            Else
              row = CType(tab.NewRow(), BEAROLLENIDTable.BEAROLLENIDRow)
              ' Replaces the key that InitRow set from RowIdentifier with a fresh GUID in "N"
              ' format, which is 32 hex digits without hyphens.
              row.PKEY = System.Guid.NewGuid.ToString("N")
              ' Setting REFPKEY to this row's PKEY is what lets the next lookup find this child,
              ' so the getter returns the same row instead of adding another one.
              row.REFPKEY = PKEY
              tab.AddRow(row)
            End If

            Return row
          End Get
        End Property


        ''' <summary>
        ''' The getter returns the child's VALUEDB. The setter acts only when the comparison reports
        ''' that VALUEDB differs from value. In that case it copies value into both VALUEDB and
        ''' VALUE and clears VALUE1. For example, with VALUEDB "A", VALUE "Alpha" and VALUE1 "x",
        ''' setting "B" gives "B", "B" and Nothing, while setting "A" again leaves all three
        ''' untouched.
        ''' </summary>
        Public Property BEAROLLENID As String
          Get
            Return BEAROLLENID_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            Dim sr = BEAROLLENID_Row
            ' The comparison guard stops a repeated assignment of the same value from overwriting
            ' VALUE and clearing VALUE1.
            If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(sr.VALUEDB, value) Then

              sr.VALUEDB = value
              sr.VALUE = value
              sr.VALUE1 = Nothing

            End If
          End Set
        End Property

        ''' <summary>
        ''' Returns the child's VALUE. Right after the BEAROLLENID setter changes the value, this
        ''' equals the raw value until other code writes VALUE.
        ''' </summary>
        Public ReadOnly Property BEAROLLENID_DESC As String
          Get
            Return BEAROLLENID_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' Works the same way as BEAROLLENID_Row but against the K067ID child table: it finds the
        ''' first row with REFPKEY = PKEY or creates, links and adds one. Reading it can therefore
        ''' add a row.
        ''' </summary>
        Public ReadOnly Property K067ID_Row As K067IDTable.K067IDRow
          Get
            Dim tab As K067IDTable = CType(GetSafeChildTableProperties("K067ID"), K067IDTable)
            Dim childRows As ModelRowCollection = tab.IndexContainer.GetIndex(New ModelColumn() {tab.REFPKEYColumn}).Rows(PKEY)

            Dim row As K067IDTable.K067IDRow
            If childRows.Count > 0 Then
              row = CType(childRows(0), K067IDTable.K067IDRow)
            Else
              row = CType(tab.NewRow(), K067IDTable.K067IDRow)
              ' The new child gets a fresh 32-digit GUID key in place of the RowIdentifier key
              ' from InitRow.
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = PKEY
              tab.AddRow(row)
            End If

            Return row
          End Get
        End Property


        ''' <summary>
        ''' Reads K067ID.VALUEDB. When the value differs, the setter writes value into both VALUEDB
        ''' and VALUE and clears VALUE1, following the same rule as the BEAROLLENID property.
        ''' </summary>
        Public Property K067ID As String
          Get
            Return K067ID_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            Dim sr = K067ID_Row
            If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(sr.VALUEDB, value) Then

              sr.VALUEDB = value
              sr.VALUE = value
              sr.VALUE1 = Nothing

            End If
          End Set
        End Property

        ''' <summary>
        ''' Returns the K067ID child's VALUE. After a changing assignment through K067ID, this is
        ''' the assigned raw value.
        ''' </summary>
        Public ReadOnly Property K067ID_DESC As String
          Get
            Return K067ID_Row.VALUE
          End Get
        End Property


      End Class

#End Region

    End Class

#End Region

#Region "Member von BEAROLLENIDTable als FRSTST02View"

    ''' <summary>
    ''' Tabelle BEAROLLENIDTable als FRSTST02View
    ''' </summary>
    Public Class BEAROLLENIDTable : Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Nine columns: PKEY is the key, and REFPKEY holds the owning FRSTST02 row's PKEY. IDX
      ''' defaults to 0, and the six value columns default to Nothing and are each mapped to a view
      ''' column.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
      Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)

      ''' <summary>
      ''' Child tables report BASISTABELLE, while their FRSTST02 parent reports SYSTEMTABELLE.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.BASISTABELLE
        End Get
      End Property

      ''' <summary>
      ''' Parameterless constructor used by Clone. It adds columns with no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BEAROLLENID")

        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor called from FRSTST02Table.CreateChildTables with the owning table as parent.
      ''' It creates no further child tables.
      ''' </summary>
      Public Sub New(ByVal parentTable As FRSTST02View.FRSTST02Table)
        MyBase.New("BEAROLLENID", parentTable)

        AddColumns()

        InitClass()
      End Sub


      ''' <summary>
      ''' Clones start from the parentless constructor, and InitClone receives that instance.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BEAROLLENIDTable())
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

      End Sub


      ''' <summary>
      ''' Uses RowIdentifier as the initial primary key. BEAROLLENID_Row overwrites it with a GUID
      ''' for rows it creates.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Returns an initialised row that has not been added; FRSTST02Row.BEAROLLENID_Row adds it
      ''' after linking REFPKEY.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BEAROLLENIDRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BEAROLLENIDRow)
        End Get
      End Property

#Region "Zeilen-Klasse"

      ''' <summary>
      ''' Zeile der Tabelle BEAROLLENID
      ''' </summary>
      Public Class BEAROLLENIDRow
        Inherits ObroFen.Data.ModelRow


        Public Sub New(ByVal table As BEAROLLENIDTable)
          MyBase.New(table)
        End Sub


        ''' <summary>
        ''' Accessors cast _container to BEAROLLENIDTable, so the row must belong to that table type
        ''' or a subclass.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](CType(_container, BEAROLLENIDTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BEAROLLENIDTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY is the link that FRSTST02Row searches on through the table's REFPKEY index.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, BEAROLLENIDTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BEAROLLENIDTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, BEAROLLENIDTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, BEAROLLENIDTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE is what FRSTST02Row.BEAROLLENID_DESC returns, and the parent setter overwrites it
        ''' with the raw value on change.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return [Get](CType(_container, BEAROLLENIDTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BEAROLLENIDTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](CType(_container, BEAROLLENIDTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BEAROLLENIDTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](CType(_container, BEAROLLENIDTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BEAROLLENIDTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, BEAROLLENIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BEAROLLENIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the value read and compared by FRSTST02Row.BEAROLLENID; a changing assignment
        ''' there writes it.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](CType(_container, BEAROLLENIDTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BEAROLLENIDTable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE1 is reset to Nothing whenever FRSTST02Row.BEAROLLENID is assigned a different
        ''' value.
        ''' </summary>
        Public Property VALUE1 As String
          Get
            Return [Get](CType(_container, BEAROLLENIDTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BEAROLLENIDTable).VALUE1Column, value)
          End Set
        End Property


      End Class

#End Region

    End Class

#End Region

#Region "Member von K067IDTable als FRSTST02View"

    ''' <summary>
    ''' Tabelle K067IDTable als FRSTST02View
    ''' </summary>
    Public Class K067IDTable : Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Has the same nine-column layout as BEAROLLENIDTable, with PKEY as key and REFPKEY pointing
      ''' at the owning FRSTST02 row's PKEY.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
      Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)

      ''' <summary>
      ''' Reports BASISTABELLE, like the other child table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.BASISTABELLE
        End Get
      End Property

      ''' <summary>
      ''' Parentless constructor used by Clone. It adds columns only.
      ''' </summary>
      Protected Sub New()
        MyBase.New("K067ID")

        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' Created by FRSTST02Table.CreateChildTables with the owning table as parent.
      ''' </summary>
      Public Sub New(ByVal parentTable As FRSTST02View.FRSTST02Table)
        MyBase.New("K067ID", parentTable)

        AddColumns()

        InitClass()
      End Sub


      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New K067IDTable())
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

      End Sub


      ''' <summary>
      ''' Sets the initial key from RowIdentifier. K067ID_Row replaces it with a GUID for rows it
      ''' creates itself.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Returns a row that is not yet in the table; the caller links REFPKEY and then adds it.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New K067IDRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(K067IDRow)
        End Get
      End Property

#Region "Zeilen-Klasse"

      ''' <summary>
      ''' Zeile der Tabelle K067ID
      ''' </summary>
      Public Class K067IDRow
        Inherits ObroFen.Data.ModelRow


        Public Sub New(ByVal table As K067IDTable)
          MyBase.New(table)
        End Sub


        ''' <summary>
        ''' Accessors cast _container to K067IDTable, so the row must belong to that table type or a
        ''' subclass.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](CType(_container, K067IDTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, K067IDTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, K067IDTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, K067IDTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, K067IDTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, K067IDTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE is returned by FRSTST02Row.K067ID_DESC and overwritten by the K067ID setter on
        ''' change.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return [Get](CType(_container, K067IDTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, K067IDTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](CType(_container, K067IDTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, K067IDTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](CType(_container, K067IDTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, K067IDTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, K067IDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, K067IDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the value read and compared by FRSTST02Row.K067ID.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](CType(_container, K067IDTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, K067IDTable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE1 is cleared whenever FRSTST02Row.K067ID receives a different value.
        ''' </summary>
        Public Property VALUE1 As String
          Get
            Return [Get](CType(_container, K067IDTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, K067IDTable).VALUE1Column, value)
          End Set
        End Property


      End Class

#End Region

    End Class

#End Region

#Region "Zeilen-Klasse"

    ''' <summary>
    ''' Row of the flattened view. Each property reads or writes one of the twelve view columns
    ''' through the container cast to FRSTST02View, so the row view must belong to a FRSTST02View.
    ''' </summary>
    Public Class FRSTST02RowView
      Inherits ModelRowView


      ''' <summary>
      ''' The VALUE column is displayed as "BEAROLLENID_DESC", matching
      ''' FRSTST02Row.BEAROLLENID_DESC, which also returns VALUE.
      ''' </summary>
      <DisplayName("BEAROLLENID_DESC")> _
      Public Property BEAROLLENID_VALUE As String
        Get
          Return [Get](CType(_container, FRSTST02View).BEAROLLENID_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, FRSTST02View).BEAROLLENID_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("BEAROLLENID_VALUEFIC")> _
      Public Property BEAROLLENID_VALUEFIC As String
        Get
          Return [Get](CType(_container, FRSTST02View).BEAROLLENID_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, FRSTST02View).BEAROLLENID_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("BEAROLLENID_VALUEQMODE")> _
      Public Property BEAROLLENID_VALUEQMODE As String
        Get
          Return [Get](CType(_container, FRSTST02View).BEAROLLENID_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, FRSTST02View).BEAROLLENID_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("BEAROLLENID_VALUEINFOCONDPARAM")> _
      Public Property BEAROLLENID_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, FRSTST02View).BEAROLLENID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, FRSTST02View).BEAROLLENID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The VALUEDB column is displayed under the bare name "BEAROLLENID", matching
      ''' FRSTST02Row.BEAROLLENID, which also reads VALUEDB.
      ''' </summary>
      <DisplayName("BEAROLLENID")> _
      Public Property BEAROLLENID_VALUEDB As String
        Get
          Return [Get](CType(_container, FRSTST02View).BEAROLLENID_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, FRSTST02View).BEAROLLENID_VALUEDBColumn, value)
        End Set
      End Property

      <DisplayName("BEAROLLENID_VALUE1")> _
      Public Property BEAROLLENID_VALUE1 As String
        Get
          Return [Get](CType(_container, FRSTST02View).BEAROLLENID_VALUE1Column)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, FRSTST02View).BEAROLLENID_VALUE1Column, value)
        End Set
      End Property

      ''' <summary>
      ''' The K067ID VALUE column is displayed as "K067ID_DESC", in line with
      ''' FRSTST02Row.K067ID_DESC.
      ''' </summary>
      <DisplayName("K067ID_DESC")> _
      Public Property K067ID_VALUE As String
        Get
          Return [Get](CType(_container, FRSTST02View).K067ID_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, FRSTST02View).K067ID_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("K067ID_VALUEFIC")> _
      Public Property K067ID_VALUEFIC As String
        Get
          Return [Get](CType(_container, FRSTST02View).K067ID_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, FRSTST02View).K067ID_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("K067ID_VALUEQMODE")> _
      Public Property K067ID_VALUEQMODE As String
        Get
          Return [Get](CType(_container, FRSTST02View).K067ID_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, FRSTST02View).K067ID_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("K067ID_VALUEINFOCONDPARAM")> _
      Public Property K067ID_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, FRSTST02View).K067ID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, FRSTST02View).K067ID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The K067ID VALUEDB column is displayed as "K067ID", in line with FRSTST02Row.K067ID, which
      ''' reads the same child column.
      ''' </summary>
      <DisplayName("K067ID")> _
      Public Property K067ID_VALUEDB As String
        Get
          Return [Get](CType(_container, FRSTST02View).K067ID_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, FRSTST02View).K067ID_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE1 keeps its own column name as its display name, like VALUEFIC, VALUEQMODE and
      ''' VALUEINFOCONDPARAM.
      ''' </summary>
      <DisplayName("K067ID_VALUE1")> _
      Public Property K067ID_VALUE1 As String
        Get
          Return [Get](CType(_container, FRSTST02View).K067ID_VALUE1Column)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, FRSTST02View).K067ID_VALUE1Column, value)
        End Set
      End Property


    End Class

#End Region

  End Class

End Namespace
