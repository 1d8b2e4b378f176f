' Defines a model view over the CUBEST03 table that shows five columns of its CLASSIFICATION_ID
' child table as its own, together with that table, its row class, the child table and the typed
' row view. CUBEST03Table, built under a CUBEView.CUBETable, adds its six columns, builds its two
' child tables and links its PKEY to each child's REFPKEY. CreateView chooses the view constructor
' by the type of the parent row. The view's CreateColumns wraps child-table columns, which
' CUBEST03RowView reads and writes. On the row, reading CLASSIFICATION_ID_Row creates a missing
' child row, and the CLASSIFICATION_ID setter writes one value into both VALUEDB and VALUE.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Common
Imports PatConstants

Namespace BaseTypes.PI.CUBE

  Public Class CUBEST03View
    Inherits ObroFen.Data.Specialized.ModelView


    ''' <summary>
    ''' Root view over a whole CUBEST03Table with no parent row; CreateView uses it when the parent
    ''' row is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As CUBEST03Table)
      MyBase.New("CUBE_CUBEST03", mt)
    End Sub

    ''' <summary>
    ''' This overload and the three after it differ only in the parent row's type, so CreateView can
    ''' pass a typed row. All of them give the base the same view name "CUBE_CUBEST03" and the
    ''' relation that leads from the parent to these rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As CUBEView.CUBERowView, ByVal relation As ModelRelation)
      MyBase.New("CUBE_CUBEST03", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As CUBEView.CUBETable.CUBERow, ByVal relation As ModelRelation)
      MyBase.New("CUBE_CUBEST03", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As CUBEST03RowView, ByVal relation As ModelRelation)
      MyBase.New("CUBE_CUBEST03", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As CUBEST03Table.CUBEST03Row, ByVal relation As ModelRelation)
      MyBase.New("CUBE_CUBEST03", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the view's own columns from the CLASSIFICATION_ID child table held in _tables. The
    ''' cast fails if that entry is not a CLASSIFICATION_IDTable. Each view column is named with the
    ''' prefix CLASSIFICATION_ID_ and wraps one source column. For example,
    ''' CLASSIFICATION_ID_VALUEDB wraps VALUEDBColumn, and CUBEST03RowView.CLASSIFICATION_ID_VALUEDB
    ''' reads and writes through it.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      Dim d As CLASSIFICATION_IDTable = CType(_tables.Value("CLASSIFICATION_ID"), Global.PO7DataClassLibrary.BaseTypes.PI.CUBE.CUBEST03View.CLASSIFICATION_IDTable)
      Me._CLASSIFICATION_ID_VALUEColumn = New ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUE", d.VALUEColumn)
      Columns.Add(_CLASSIFICATION_ID_VALUEColumn)
      Me._CLASSIFICATION_ID_VALUEDBColumn = New ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUEDB", d.VALUEDBColumn)
      Columns.Add(_CLASSIFICATION_ID_VALUEDBColumn)
      Me._CLASSIFICATION_ID_VALUEFICColumn = New ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUEFIC", d.VALUEFICColumn)
      Columns.Add(_CLASSIFICATION_ID_VALUEFICColumn)
      Me._CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUEINFOCONDPARAM", d.VALUEINFOCONDPARAMColumn)
      Columns.Add(_CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn)
      Me._CLASSIFICATION_ID_VALUEQMODEColumn = New ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUEQMODE", d.VALUEQMODEColumn)
      Columns.Add(_CLASSIFICATION_ID_VALUEQMODEColumn)

    End Sub


    ''' <summary>
    ''' This field and the four like it are assigned only in CreateColumns, so each property below
    ''' returns Nothing until that method has run.
    ''' </summary>
    Protected _CLASSIFICATION_ID_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CLASSIFICATION_ID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _CLASSIFICATION_ID_VALUEColumn
      End Get
    End Property

    Protected _CLASSIFICATION_ID_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CLASSIFICATION_ID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _CLASSIFICATION_ID_VALUEDBColumn
      End Get
    End Property

    Protected _CLASSIFICATION_ID_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CLASSIFICATION_ID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _CLASSIFICATION_ID_VALUEFICColumn
      End Get
    End Property

    Protected _CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Protected _CLASSIFICATION_ID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CLASSIFICATION_ID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _CLASSIFICATION_ID_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps a base-table row in the typed row view. The CType throws InvalidCastException if the
    ''' inner row is not a CUBEST03Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New CUBEST03RowView(Me, CType(innerRow, CUBEST03Table.CUBEST03Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(CUBEST03RowView)
      End Get
    End Property


    ''' <summary>
    ''' Holds the CUBEST03 rows themselves. Its PKEY is the parent key that both child tables,
    ''' CUBEST03ST01 and CLASSIFICATION_ID, point to through their REFPKEY column.
    ''' </summary>
    Public Class CUBEST03Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the only column marked as primary key. InitRow fills it for each new row.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
      Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      ''' <summary>
      ''' IDX defaults to 0. The child-row indexer fills the IDX of new CUBEST03ST01 rows with their
      ''' position under the parent.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

      ''' <summary>
      ''' Parameterless constructor used only by Clone. It adds the columns but builds no child
      ''' tables and no relations.
      ''' </summary>
      Protected Sub New()
        MyBase.New("CUBEST03")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Columns come first, then the child tables, then the relations. The relations name the
      ''' child tables and their REFPKEY columns, and those tables were just constructed with this
      ''' table as parent. The final True argument is the same for both relations.
      ''' </summary>
      Public Sub New(ByVal parentTable As CUBEView.CUBETable)
        MyBase.New("CUBEST03", parentTable)
        AddColumns()
        Me.CreateChildTables()
        Me.CreateRelation("CLASSELEMENTS", Columns.Column("PKEY"), Me.Column("CUBEST03ST01", "REFPKEY"), True)
        Me.CreateRelation("CUBEST03_CLASSIFICATION_ID", Columns.Column("PKEY"), Me.Column("CLASSIFICATION_ID", "REFPKEY"), True)

        InitClass()
      End Sub

      ''' <summary>
      ''' InitClone receives a fresh table from the parameterless constructor. That table therefore
      ''' starts without child tables or relations of its own.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New CUBEST03Table())
      End Function

      Protected Sub AddColumns()
        Columns.Add(Me.PKEYColumn)
        Columns.Add(Me.USERDATZUIDBERColumn)
        Columns.Add(Me.USERDATAENIDBERColumn)
        Columns.Add(Me.REFPKEYColumn)
        Columns.Add(Me.REFPKEYMAINColumn)
        Columns.Add(Me.IDXColumn)
      End Sub

      ''' <summary>
      ''' Constructs both child tables with this table as their parent. The CUBEST03ST01 table type
      ''' is nested in CUBEST03ST01View.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim st01Table As New CUBEST03ST01View.CUBEST03ST01Table(Me)
        Dim classificationTable As New CLASSIFICATION_IDTable(Me)


      End Sub

      ''' <summary>
      ''' Dispatches on the runtime type of parentRow in a fixed order, so each known row type
      ''' reaches its typed view constructor. A parent row of any other type falls through to the
      ''' base implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New CUBEST03View(Me)
        ElseIf TypeOf (parentRow) Is CUBEView.CUBERowView Then
          Return New CUBEST03View(CType(parentRow, CUBEView.CUBERowView), parentRelation)
        ElseIf TypeOf (parentRow) Is CUBEView.CUBETable.CUBERow Then
          Return New CUBEST03View(CType(parentRow, CUBEView.CUBETable.CUBERow), parentRelation)
        ElseIf TypeOf (parentRow) Is CUBEST03View.CUBEST03RowView Then
          Return New CUBEST03View(CType(parentRow, CUBEST03RowView), parentRelation)
        ElseIf TypeOf (parentRow) Is CUBEST03Table.CUBEST03Row Then
          Return New CUBEST03View(CType(parentRow, CUBEST03Table.CUBEST03Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Seeds the primary key of each new row with the row's RowIdentifier. The child-row indexer
      ''' later overwrites the PKEY of the child rows it creates with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Every row created through this table passes through InitRow before it is returned.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New CUBEST03Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(CUBEST03Row)
        End Get
      End Property

      ''' <summary>
      ''' Reports DepositTemp for this table, while CLASSIFICATION_IDTable reports Reference.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.DepositTemp
        End Get
      End Property

      ''' <summary>
      ''' Typed row of CUBEST03Table. Every scalar property below reads or writes the matching
      ''' column of the containing table by casting _container to CUBEST03Table.
      ''' </summary>
      Public Class CUBEST03Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As CUBEST03Table)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' PKEY is the key that child rows store in REFPKEY. Changing it on a row with children
        ''' detaches them from the lookups below, because those lookups search by the current PKEY.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, CUBEST03Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, CUBEST03Table).PKEYColumn, value)
          End Set
        End Property

        Public Property USERDATZUIDBER As String
          Get
            Return Me.Get(Of String)(CType(_container, CUBEST03Table).USERDATZUIDBERColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, CUBEST03Table).USERDATZUIDBERColumn, value)
          End Set
        End Property

        Public Property USERDATAENIDBER As String
          Get
            Return Me.Get(Of String)(CType(_container, CUBEST03Table).USERDATAENIDBERColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, CUBEST03Table).USERDATAENIDBERColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY and REFPKEYMAIN are plain string columns here. This table sets no relation on
        ''' them itself.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, CUBEST03Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, CUBEST03Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN As String
          Get
            Return Me.Get(Of String)(CType(_container, CUBEST03Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, CUBEST03Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(CType(_container, CUBEST03Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(CType(_container, CUBEST03Table).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Enthält Kindrow. Zugriff über Index
        ''' </summary>
        Default Public ReadOnly Property CUBEST03ST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As CUBEST03ST01View.CUBEST03ST01Table.CUBEST03ST01Row
          Get
            ' Looks up this row's CUBEST03ST01 children through the index on REFPKEY. rowIndex is
            ' a position in that collection, not a stored IDX value.
            Dim result As CUBEST03ST01View.CUBEST03ST01Table.CUBEST03ST01Row
            Dim ct As CUBEST03ST01View.CUBEST03ST01Table = CType(GetSafeChildTableProperties("CUBEST03ST01"), CUBEST03ST01View.CUBEST03ST01Table)
            Dim ctRows As ModelRowCollection = CType(ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(Me.PKEY), ModelRowCollection)
            ' With ensureRow False, an index past the end returns Nothing and nothing is created.
            If ctRows.Count > rowIndex Then
              result = CType(ctRows.Item(rowIndex), CUBEST03ST01View.CUBEST03ST01Table.CUBEST03ST01Row)
            ElseIf ensureRow Then
              ' Appends children until index rowIndex exists. Each new child gets a 32-digit GUID
              ' key in "N" format, this row's PKEY as REFPKEY, and its position as IDX. For
              ' example, with 2 children and rowIndex 4, three rows with IDX 2, 3 and 4 are added,
              ' and the one with IDX 4 is returned. The loop relies on ctRows growing as AddRow
              ' indexes each new row under this PKEY.
              Do
                result = CType(ct.NewRow(), CUBEST03ST01View.CUBEST03ST01Table.CUBEST03ST01Row)
                result.PKEY = Guid.NewGuid.ToString("N")
                result.REFPKEY = Me.PKEY
                result.IDX = ctRows.Count
                ct.AddRow(result)
              Loop While ctRows.Count <= rowIndex
            Else
              result = Nothing
            End If
            Return result
          End Get
        End Property

        Public ReadOnly Property CUBEST03ST01_Rows As IEnumerable(Of CUBEST03ST01View.CUBEST03ST01Table.CUBEST03ST01Row)
          Get
            ' Unlike the indexer, this only enumerates the existing children found through the
            ' REFPKEY index and never creates rows.
            Dim Ct As CUBEST03ST01View.CUBEST03ST01Table = CType(GetSafeChildTableProperties("CUBEST03ST01"), CUBEST03ST01View.CUBEST03ST01Table)
            Return CType(Ct.IndexContainer.GetIndex(Ct.REFPKEYColumn).Rows(Me.PKEY), ModelRowCollection).AsEnumerable(Of CUBEST03ST01View.CUBEST03ST01Table.CUBEST03ST01Row)()
          End Get
        End Property

        ''' <summary>
        ''' Enthält Kindrow. Das erste Kind wird gegeben. In dieser Logik gibt es daher maximal ein Kind pro REFPKEY
        ''' </summary>
        Public ReadOnly Property CLASSIFICATION_ID_Row As CLASSIFICATION_IDTable.CLASSIFICATION_IDRow
          Get
            ' Returns the first CLASSIFICATION_ID child found under this row's PKEY. If there is
            ' none, the getter creates and adds one. Any further children under the same key are
            ' never returned.
            Dim result As CLASSIFICATION_IDTable.CLASSIFICATION_IDRow
            Dim ct As CLASSIFICATION_IDTable = CType(GetSafeChildTableProperties("CLASSIFICATION_ID"), CLASSIFICATION_IDTable)
            Dim ctRows As ModelRowCollection = CType(ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(Me.PKEY), ModelRowCollection)
            If ctRows.Count <> 0 Then
              result = CType(ctRows.Item(0), CLASSIFICATION_IDTable.CLASSIFICATION_IDRow)
            Else
              ' The created row gets a GUID key in "N" format and this row's PKEY as REFPKEY. IDX
              ' keeps its column default of 0, and all VALUE columns start as Nothing.
              result = CType(ct.NewRow(), CLASSIFICATION_IDTable.CLASSIFICATION_IDRow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = Me.PKEY
              ct.AddRow(result)
            End If
            Return result
          End Get
        End Property

        ''' <summary>
        ''' The getter reads VALUEDB of the child row, so even a read creates the child row when
        ''' none exists yet.
        ''' </summary>
        Public Property CLASSIFICATION_ID As String
          Get
            Return CLASSIFICATION_ID_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' Writes only when Compare.String reports a difference from the stored VALUEDB.
            ' Writing the same id into VALUE as well means CLASSIFICATION_ID_DESC returns the id
            ' itself until VALUE is changed elsewhere.
            Dim r = Me.CLASSIFICATION_ID_Row
            If Not Compare.String(r.VALUEDB, value) Then
              r.VALUEDB = value
              r.VALUE = value
            End If
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE of the same child row that CLASSIFICATION_ID uses, and creates that row if
        ''' it is missing.
        ''' </summary>
        Public ReadOnly Property CLASSIFICATION_ID_DESC As String
          Get
            Return CLASSIFICATION_ID_Row.VALUE
          End Get
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Ersatztabelle für Katalog CLASSIFICATION_ID 
    ''' </summary>
    Public Class CLASSIFICATION_IDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is this table's primary key. REFPKEY holds the PKEY of the owning CUBEST03 row, and
      ''' the CUBEST03ST01_CLASSIFICATION_ID relation joins on it.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      ''' <summary>
      ''' The view in CreateColumns wraps these five VALUE columns. The row class uses only VALUEDB,
      ''' for the id, and VALUE, for the description.
      ''' </summary>
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Parameterless constructor used only by Clone; it creates the table without a parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("CLASSIFICATION_ID")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor used by CUBEST03Table.CreateChildTables. This table builds no child tables or
      ''' relations of its own.
      ''' </summary>
      Public Sub New(ByVal parentTable As CUBEST03Table)
        MyBase.New("CLASSIFICATION_ID", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones from a parentless instance through the base InitClone, as CUBEST03Table does.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New CLASSIFICATION_IDTable())
      End Function

      Protected Sub AddColumns()
        Columns.Add(Me.PKEYColumn)
        Columns.Add(Me.REFPKEYColumn)
        Columns.Add(Me.IDXColumn)
        Columns.Add(Me.VALUEColumn)
        Columns.Add(Me.VALUEFICColumn)
        Columns.Add(Me.VALUEQMODEColumn)
        Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Columns.Add(Me.VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Seeds each new row's primary key with its RowIdentifier, as in CUBEST03Table.
      ''' CLASSIFICATION_ID_Row then replaces that key with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New CLASSIFICATION_IDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(CLASSIFICATION_IDRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports Reference for this table, while its parent table reports DepositTemp.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Reference
        End Get
      End Property

      ''' <summary>
      ''' Typed row of CLASSIFICATION_IDTable. Each property reads or writes the matching column of
      ''' the containing table by casting _container.
      ''' </summary>
      Public Class CLASSIFICATION_IDRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As CLASSIFICATION_IDTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, CLASSIFICATION_IDTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, CLASSIFICATION_IDTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, CLASSIFICATION_IDTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, CLASSIFICATION_IDTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(CType(_container, CLASSIFICATION_IDTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(CType(_container, CLASSIFICATION_IDTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE is what CUBEST03Row.CLASSIFICATION_ID_DESC returns, and the CLASSIFICATION_ID
        ''' setter overwrites it.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(CType(_container, CLASSIFICATION_IDTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, CLASSIFICATION_IDTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(CType(_container, CLASSIFICATION_IDTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, CLASSIFICATION_IDTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(CType(_container, CLASSIFICATION_IDTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, CLASSIFICATION_IDTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(CType(_container, CLASSIFICATION_IDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, CLASSIFICATION_IDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the stored id. CUBEST03Row.CLASSIFICATION_ID compares new values against it
        ''' before writing.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(CType(_container, CLASSIFICATION_IDTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, CLASSIFICATION_IDTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class


    End Class

    Partial Public Class CUBEST03RowView
      Inherits ObroFen.Data.ModelRowView


      ''' <summary>
      ''' The display name CLASSIFICATION_ID_DESC matches the row property that also reads VALUE, so
      ''' the view shows this column under that name.
      ''' </summary>
      <System.ComponentModel.DisplayName("CLASSIFICATION_ID_DESC")>
      Public Property CLASSIFICATION_ID_VALUE As String
        Get
          ' Reads through the view column that CreateColumns bound to VALUEColumn. It returns
          ' Nothing if _container is not a CUBEST03View that has built its columns.
          Return Me.Get(Of String)(CType(_container, CUBEST03View).CLASSIFICATION_ID_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, CUBEST03View).CLASSIFICATION_ID_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown under the name CLASSIFICATION_ID because it wraps VALUEDB, the column that
      ''' CUBEST03Row.CLASSIFICATION_ID reads. Setting it here writes only VALUEDB and leaves VALUE
      ''' unchanged.
      ''' </summary>
      <System.ComponentModel.DisplayName("CLASSIFICATION_ID")>
      Public Property CLASSIFICATION_ID_VALUEDB As String
        Get
          Return Me.Get(Of String)(CType(_container, CUBEST03View).CLASSIFICATION_ID_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, CUBEST03View).CLASSIFICATION_ID_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This property and the two below wrap the VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE
      ''' columns, and their display names equal their property names. The row class has no typed
      ''' access to these three columns.
      ''' </summary>
      <System.ComponentModel.DisplayName("CLASSIFICATION_ID_VALUEFIC")>
      Public Property CLASSIFICATION_ID_VALUEFIC As String
        Get
          Return Me.Get(Of String)(CType(_container, CUBEST03View).CLASSIFICATION_ID_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, CUBEST03View).CLASSIFICATION_ID_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CLASSIFICATION_ID_VALUEINFOCONDPARAM")>
      Public Property CLASSIFICATION_ID_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType(_container, CUBEST03View).CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, CUBEST03View).CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CLASSIFICATION_ID_VALUEQMODE")>
      Public Property CLASSIFICATION_ID_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType(_container, CUBEST03View).CLASSIFICATION_ID_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, CUBEST03View).CLASSIFICATION_ID_VALUEQMODEColumn, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
