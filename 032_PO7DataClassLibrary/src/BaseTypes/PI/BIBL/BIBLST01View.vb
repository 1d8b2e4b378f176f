' Defines a typed model for detail rows, each holding one text value and linked to one child row
' of text-ID values, plus a view that shows a detail row and its child's fields as one flat set of
' columns. BIBLST01Table holds the detail rows. When it is built under a BIBL parent table, it
' also creates the TXTID child table and a relation from its PKEY to the child's REFPKEY. Each
' BIBLST01Row reaches its child through TXTID_Row, which creates the child on first access.
' BIBLST01View binds view columns to columns of both tables, looked up by table name, and
' BIBLST01RowView exposes them as typed properties with display names.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Expressions

Namespace BaseTypes.PI.BIBL

  Partial Public Class BIBLST01View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "columns"
    ''' <summary>
    ''' View columns assigned by CreateColumns, each mapping a view-level name to a column of
    ''' BIBLST01Table or TXTIDTable. They stay Nothing until CreateColumns has run, so the public
    ''' Column properties return Nothing before then.
    ''' </summary>
    Protected _TXTVALUEColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEDBColumn As ModelColumn(Of String, String)
#End Region 'columns

#Region "Constructors"
    ''' <summary>
    ''' Builds a view over a detail table with no parent row; CreateView uses this when parentRow is
    ''' Nothing. Every constructor gives the view the same name, "BIBL_BIBLST01".
    ''' </summary>
    Public Sub New(ByVal mt As BIBLST01Table)
      MyBase.New("BIBL_BIBLST01", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors differ only in the parent's static type. Each upcasts the
    ''' row to ModelRowBase and hands it, with the relation, to the base view, so CreateView can
    ''' call the matching one after its type test.
    ''' </summary>
    Public Sub New(ByVal parentRow As BIBLView.BIBLRowView, ByVal relation As ModelRelation)
      MyBase.New("BIBL_BIBLST01", CType(parentRow, ModelRowBase), relation)
    End Sub
    Public Sub New(ByVal parentRow As BIBLView.BIBLTable.BIBLRow, ByVal relation As ModelRelation)
      MyBase.New("BIBL_BIBLST01", CType(parentRow, ModelRowBase), relation)
    End Sub

    Public Sub New(ByVal parentRow As BIBLST01RowView, ByVal relation As ModelRelation)
      MyBase.New("BIBL_BIBLST01", CType(parentRow, ModelRowBase), relation)
    End Sub

    Public Sub New(ByVal parentRow As BIBLST01Table.BIBLST01Row, ByVal relation As ModelRelation)
      MyBase.New("BIBL_BIBLST01", CType(parentRow, ModelRowBase), relation)
    End Sub

#End Region 'Constructors

#Region "Columns instatiation"
    ''' <summary>
    ''' The keys "BIBLST01" and "TXTID" must match the names passed to the two table constructors.
    ''' DirectCast throws InvalidCastException if the entry under a key has another type. The TXTID_
    ''' prefix marks view columns drawn from the child table: for example, TXTID_VALUEDB binds
    ''' TXTIDTable.VALUEDB.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim mtBIBLST01 As BIBLST01Table = DirectCast(_tables.Value("BIBLST01"), BIBLST01Table)
      Dim mtTXTID As TXTIDTable = DirectCast(_tables.Value("TXTID"), TXTIDTable)


      _TXTVALUEColumn = New ModelColumn(Of String, String)("TXTVALUE", mtBIBLST01.TXTVALUEColumn)
      MyBase.Columns.Add(_TXTVALUEColumn)

      _TXTID_VALUEColumn = New ModelColumn(Of String, String)("TXTID_VALUE", mtTXTID.VALUEColumn)
      MyBase.Columns.Add(_TXTID_VALUEColumn)

      _TXTID_VALUEFICColumn = New ModelColumn(Of String, String)("TXTID_VALUEFIC", mtTXTID.VALUEFICColumn)
      MyBase.Columns.Add(_TXTID_VALUEFICColumn)

      _TXTID_VALUEQMODEColumn = New ModelColumn(Of String, String)("TXTID_VALUEQMODE", mtTXTID.VALUEQMODEColumn)
      MyBase.Columns.Add(_TXTID_VALUEQMODEColumn)

      _TXTID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TXTID_VALUEINFOCONDPARAM", mtTXTID.VALUEINFOCONDPARAMColumn)
      MyBase.Columns.Add(_TXTID_VALUEINFOCONDPARAMColumn)

      _TXTID_VALUEDBColumn = New ModelColumn(Of String, String)("TXTID_VALUEDB", mtTXTID.VALUEDBColumn)
      MyBase.Columns.Add(_TXTID_VALUEDBColumn)


    End Sub
#End Region 'Columns instatiation

#Region "Columns"
    Public ReadOnly Property TXTVALUEColumn As ModelColumn(Of String, String)
      Get
        Return _TXTVALUEColumn
      End Get
    End Property
    Public ReadOnly Property TXTID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _TXTID_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property TXTID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _TXTID_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property TXTID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _TXTID_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property TXTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _TXTID_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property TXTID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _TXTID_VALUEDBColumn
      End Get
    End Property
#End Region 'Columns

#Region "NewRow implementation"
    ''' <summary>
    ''' Wraps each underlying row in a BIBLST01RowView bound to this view. The DirectCast requires
    ''' the inner row to be a BIBLST01Row, so a row of any other type throws here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New BIBLST01RowView(Me, DirectCast(innerRow, BIBLST01Table.BIBLST01Row))
    End Function
#End Region 'NewRow implementation

#Region "RowType implementation"
    ''' <summary>
    ''' Reports the row-view type that NewRow produces, not the table's BIBLST01Row type.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BIBLST01View.BIBLST01RowView)
      End Get
    End Property
#End Region 'RowType implementation

  End Class

  Partial Public Class BIBLST01View

#Region "Table"
    ''' <summary>
    ''' Holds the detail rows. Its PKEY column is the value that TXTID child rows point back to
    ''' through their REFPKEY.
    ''' </summary>
    Public Class BIBLST01Table
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
      Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly TXTVALUEColumn As ModelColumn(Of String)
#End Region 'Columns

#Region "Constructor"
      ''' <summary>
      ''' Clone uses this constructor. It adds the columns but, unlike the parent-table constructor,
      ''' creates no TXTID child table and no BIBLST01_TXTID relation.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BIBLST01")
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
        USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        TXTVALUEColumn = New ModelColumn(Of String)("TXTVALUE")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Order matters here. AddColumns must run before CreateRelation, which looks up "PKEY" by
      ''' name in Columns. CreateChildTables must also run before it, so that Me.Column("TXTID",
      ''' "REFPKEY") can find the child table's column. InitClass runs last, once all columns and
      ''' the relation exist.
      ''' </summary>
      Public Sub New(ByVal parentTable As BIBLView.BIBLTable)
        MyBase.New("BIBLST01", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
        USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        TXTVALUEColumn = New ModelColumn(Of String)("TXTVALUE")
        AddColumns()
        CreateChildTables()

        ' Links this table's PKEY to the child's REFPKEY. A detail row with PKEY "A1" owns the
        ' TXTID row whose REFPKEY is "A1".
        CreateRelation("BIBLST01_TXTID", MyBase.Columns.Column("PKEY"), Me.Column("TXTID", "REFPKEY"), True)

        InitClass()
      End Sub

#End Region 'constructor

#Region "Clone"
      ''' <summary>
      ''' Starts from the parameterless constructor and passes the new table to InitClone, whose
      ''' result is returned.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BIBLST01Table)
      End Function
#End Region 'Clone

#Region "AddColumn"
      ''' <summary>
      ''' Adds the seven typed columns to the base collection. The field and the collection entry
      ''' are the same instance, so the row accessors and lookups by name reach one column.
      ''' </summary>
      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(USERDATZUIDBERColumn)
        MyBase.Columns.Add(USERDATAENIDBERColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(REFPKEYMAINColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(TXTVALUEColumn)
      End Sub
#End Region 'AddColumn

#Region "CreateChildTables"
      ''' <summary>
      ''' The new TXTIDTable is not kept after this method returns. Later code finds it only by the
      ''' name "TXTID", through Column("TXTID", ...) and GetSafeChildTableProperties("TXTID"), so it
      ''' relies on the parent link passed to the constructor.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim tab As TXTIDTable = New TXTIDTable(Me)
      End Sub
#End Region 'CreateChildTables

#Region "Create View"
      ''' <summary>
      ''' Tests the runtime type of parentRow in order and takes the first match. Nothing gives a
      ''' root view over this table. A BIBL row view or row, or a BIBLST01 row view or row, gives a
      ''' view under that parent through parentRelation. Any other type falls through to the base
      ''' CreateView.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New BIBLST01View(Me)
        ElseIf TypeOf (parentRow) Is BIBLView.BIBLRowView Then
          Return New BIBLST01View(CType(parentRow, BIBLView.BIBLRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is BIBLView.BIBLTable.BIBLRow Then
          Return New BIBLST01View(CType(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)
        ElseIf TypeOf (parentRow) Is BIBLST01RowView Then
          Return New BIBLST01View(CType(parentRow, BIBLST01RowView), parentRelation)
        ElseIf TypeOf (parentRow) Is BIBLST01Row Then
          Return New BIBLST01View(CType(parentRow, BIBLST01Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If

      End Function
#End Region 'Create View

#Region "InitRow"
      ''' <summary>
      ''' After base initialisation, copies the row's RowIdentifier into the primary key column.
      ''' Every row made through NewRow therefore starts with a key that TXTID children can
      ''' reference.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        MyBase.InitRow(result)
        result.Item(PrimaryKeyColumn) = result.RowIdentifier

        Return result
      End Function
#End Region 'InitRow

#Region "NewRow"
      ''' <summary>
      ''' Creating rows through this method runs InitRow, so the key gets set. A row built directly
      ''' with New BIBLST01Row skips that step.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BIBLST01Row(Me))
      End Function
#End Region 'NewRow

#Region "RowType"
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BIBLST01Row)
        End Get
      End Property
#End Region 'RowType

#Region "TableKind"
      ''' <summary>
      ''' Marks this table as a detail table; TXTIDTable reports TableKindTyped instead.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.TableKindDetail
        End Get
      End Property
#End Region 'TableKind

#Region "Row"
      ''' <summary>
      ''' Every accessor casts _container to BIBLST01Table to reach its column field. A row whose
      ''' container is another table type therefore throws InvalidCastException on any property
      ''' access.
      ''' </summary>
      Public Class BIBLST01Row
        Inherits ObroFen.Data.ModelRow

#Region "Constructor"
        Public Sub New(ByVal table As BIBLST01Table)
          MyBase.New(table)
        End Sub
#End Region 'Constructor

#Region "Properties"
        ''' <summary>
        ''' InitRow sets PKEY from RowIdentifier. If PKEY is changed later, TXTID_Row no longer
        ''' finds the old child, whose REFPKEY keeps the old value, and it creates a new child under
        ''' the new key.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.[Get](Of String)(CType(Me._container, BIBLST01Table).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(Me._container, BIBLST01Table).PKEYColumn, value)
          End Set
        End Property
        Public Property USERDATZUIDBER() As String
          Get
            Return Me.[Get](Of String)(CType(Me._container, BIBLST01Table).USERDATZUIDBERColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(Me._container, BIBLST01Table).USERDATZUIDBERColumn, value)
          End Set
        End Property
        Public Property USERDATAENIDBER() As String
          Get
            Return Me.[Get](Of String)(CType(Me._container, BIBLST01Table).USERDATAENIDBERColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(Me._container, BIBLST01Table).USERDATAENIDBERColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.[Get](Of String)(CType(Me._container, BIBLST01Table).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(Me._container, BIBLST01Table).REFPKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEYMAIN() As String
          Get
            Return Me.[Get](Of String)(CType(Me._container, BIBLST01Table).REFPKEYMAINColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(Me._container, BIBLST01Table).REFPKEYMAINColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.[Get](Of Integer)(CType(Me._container, BIBLST01Table).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](Of Integer)(CType(Me._container, BIBLST01Table).IDXColumn, value)
          End Set
        End Property
        Public Property TXTVALUE() As String
          Get
            Return Me.[Get](Of String)(CType(Me._container, BIBLST01Table).TXTVALUEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(Me._container, BIBLST01Table).TXTVALUEColumn, value)
          End Set
        End Property
#End Region 'Properties

#Region "Child manipulation"
        ''' <summary>
        ''' Get-or-create accessor for this row's TXTID child. It searches the REFPKEY index for
        ''' this row's PKEY and returns the first match, ignoring any further rows with the same
        ''' REFPKEY. Reading this property can change data: with no match, it adds a new row to the
        ''' child table.
        ''' </summary>
        Public ReadOnly Property TXTID_Row As TXTIDTable.TXTIDRow
          Get
            ' Resolves the child table by name; DirectCast throws if the result is not a
            ' TXTIDTable.
            Dim tab As TXTIDTable = DirectCast(MyBase.GetSafeChildTableProperties("TXTID"), TXTIDTable)
            ' The single-column index is keyed on REFPKEY, so Rows(Me.PKEY) yields every child
            ' pointing back to this row.
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = tab.IndexContainer.GetIndex(New ModelColumn() { _
                                                                           tab.REFPKEYColumn _
                                                                           }).Rows(Me.PKEY)
            Dim RowToReturn As TXTIDTable.TXTIDRow
            If (rows.Count <> 0) Then
              RowToReturn = CType(rows(0), TXTIDTable.TXTIDRow)
            Else
              ' NewRow runs TXTIDTable.InitRow, which sets PKEY to RowIdentifier. The next line
              ' replaces it with a fresh GUID in "N" format: 32 hex digits with no hyphens.
              RowToReturn = CType(tab.NewRow, TXTIDTable.TXTIDRow)
              RowToReturn.PKEY = Guid.NewGuid.ToString("N")
              ' Setting REFPKEY to this row's PKEY lets the next lookup by Rows(Me.PKEY) match
              ' this child instead of creating another.
              RowToReturn.REFPKEY = Me.PKEY
              tab.AddRow(RowToReturn)
            End If
            Return RowToReturn
          End Get
        End Property

        Public Property TXTID() As String
          Get
            ' Reads the child's VALUEDB; as with every use of TXTID_Row, this creates the child if
            ' none exists.
            Return Me.TXTID_Row.VALUEDB
          End Get
          Set(value As String)
            Dim r As TXTIDTable.TXTIDRow = Me.TXTID_Row
            ' Writes only when CommonFunctions.Compare.String reports the values as different, so
            ' assigning the current value leaves VALUE untouched. On a change, VALUEDB and VALUE
            ' both get the new value. For example, with VALUEDB "X" and VALUE "Text X", assigning
            ' "Y" leaves both as "Y".
            If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(r.VALUEDB, value) Then
              r.VALUEDB = value
              r.VALUE = value
            End If
          End Set
        End Property

        ''' <summary>
        ''' Returns the child's VALUE. After a changing TXTID assignment, this equals the assigned
        ''' value until VALUE is written elsewhere.
        ''' </summary>
        Public ReadOnly Property TXTID_DESC() As String
          Get
            Return Me.TXTID_Row.VALUE
          End Get
        End Property

#End Region 'Child manipulation

      End Class
#End Region 'Row

    End Class

#End Region 'Table

#Region "TXTIDTable"
    ''' <summary>
    ''' Child table of text-ID rows, each pointing to its BIBLST01 parent through REFPKEY. It
    ''' creates no child tables or relations of its own.
    ''' </summary>
    Public Class TXTIDTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region 'Columns

#Region "Constructor"
      ''' <summary>
      ''' Clone uses this constructor. Apart from having no parent table, it builds the same columns
      ''' as the parent-table constructor.
      ''' </summary>
      Protected Sub New()
        MyBase.New("TXTID")
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Called from BIBLST01Table.CreateChildTables with the owning table as parent. The
      ''' BIBLST01_TXTID relation is created by that parent, not here.
      ''' </summary>
      Public Sub New(ByVal parentTable As BIBLST01Table)
        MyBase.New("TXTID", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()
        InitClass()
      End Sub

#End Region 'constructor

#Region "Clone"
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New TXTIDTable)
      End Function
#End Region 'Clone

#Region "AddColumn"
      ''' <summary>
      ''' Adds the eight columns. The parent's relation finds REFPKEY here by the name "REFPKEY", so
      ''' renaming that column breaks CreateRelation.
      ''' </summary>
      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
      End Sub
#End Region 'AddColumn

#Region "InitRow"
      ''' <summary>
      ''' Seeds the key the same way BIBLST01Table.InitRow does. For child rows made by TXTID_Row,
      ''' that key is then replaced with a GUID string.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        MyBase.InitRow(result)
        result.Item(PrimaryKeyColumn) = result.RowIdentifier

        Return result
      End Function
#End Region 'InitRow

#Region "NewRow"
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New TXTIDRow(Me))
      End Function
#End Region 'NewRow

#Region "RowType"
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(TXTIDRow)
        End Get
      End Property
#End Region 'RowType

#Region "TableKind"
      ''' <summary>
      ''' Reports TableKindTyped, while the parent table reports TableKindDetail.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.TableKindTyped
        End Get
      End Property
#End Region 'TableKind

#Region "Row Class"
      ''' <summary>
      ''' Every accessor casts _container to TXTIDTable, so a row held by another table type throws
      ''' InvalidCastException on any property access.
      ''' </summary>
      Public Class TXTIDRow
        Inherits ObroFen.Data.ModelRow

#Region "Constructor"
        Public Sub New(ByVal table As TXTIDTable)
          MyBase.New(table)
        End Sub
#End Region 'Constructor

#Region "Properties"
        Public Property PKEY() As String
          Get
            Return Me.[Get](Of String)(CType(Me._container, TXTIDTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(Me._container, TXTIDTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.[Get](Of String)(CType(Me._container, TXTIDTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(Me._container, TXTIDTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.[Get](Of Integer)(CType(Me._container, TXTIDTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](Of Integer)(CType(Me._container, TXTIDTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' BIBLST01Row.TXTID writes VALUE together with VALUEDB when the value changes, and
        ''' BIBLST01Row.TXTID_DESC returns VALUE.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return Me.[Get](Of String)(CType(Me._container, TXTIDTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(Me._container, TXTIDTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.[Get](Of String)(CType(Me._container, TXTIDTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(Me._container, TXTIDTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.[Get](Of String)(CType(Me._container, TXTIDTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(Me._container, TXTIDTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.[Get](Of String)(CType(Me._container, TXTIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(Me._container, TXTIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' BIBLST01Row.TXTID reads VALUEDB and compares new values against it.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.[Get](Of String)(CType(Me._container, TXTIDTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(Me._container, TXTIDTable).VALUEDBColumn, value)
          End Set
        End Property
#End Region 'Properties

      End Class
#End Region 'Row Class

    End Class

#End Region 'TXTIDTable

  End Class

#Region "RowView"
  Partial Public Class BIBLST01View
    Partial Public Class BIBLST01RowView
      Inherits ModelRowView


#Region "Properties"

      ''' <summary>
      ''' These properties read and write through the view's columns, so they work only after
      ''' CreateColumns has assigned those fields. Each cast of _container assumes the row belongs
      ''' to a BIBLST01View.
      ''' </summary>
      <System.ComponentModel.DisplayName("TXTVALUE")>
      Public Property TXTVALUE() As String
        Get
          Return Me.[Get](Of String)(CType(_container, BIBLST01View).TXTVALUEColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(CType(_container, BIBLST01View).TXTVALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Displayed as "TXTID_DESC" although it binds TXTIDTable.VALUE. That is the same column
      ''' BIBLST01Row's TXTID_DESC property returns.
      ''' </summary>
      <System.ComponentModel.DisplayName("TXTID_DESC")>
      Public Property TXTID_VALUE() As String
        Get
          Return Me.[Get](Of String)(CType(_container, BIBLST01View).TXTID_VALUEColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(CType(_container, BIBLST01View).TXTID_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("TXTID_VALUEFIC")>
      Public Property TXTID_VALUEFIC() As String
        Get
          Return Me.[Get](Of String)(CType(_container, BIBLST01View).TXTID_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(CType(_container, BIBLST01View).TXTID_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("TXTID_VALUEQMODE")>
      Public Property TXTID_VALUEQMODE() As String
        Get
          Return Me.[Get](Of String)(CType(_container, BIBLST01View).TXTID_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(CType(_container, BIBLST01View).TXTID_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("TXTID_VALUEINFOCONDPARAM")>
      Public Property TXTID_VALUEINFOCONDPARAM() As String
        Get
          Return Me.[Get](Of String)(CType(_container, BIBLST01View).TXTID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(CType(_container, BIBLST01View).TXTID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Displayed as "TXTID" while binding VALUEDB, the column BIBLST01Row.TXTID reads. Unlike
      ''' that property, this setter writes only the VALUEDB view column and does not copy the value
      ''' into VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("TXTID")>
      Public Property TXTID_VALUEDB() As String
        Get
          Return Me.[Get](Of String)(CType(_container, BIBLST01View).TXTID_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(CType(_container, BIBLST01View).TXTID_VALUEDBColumn, value)
        End Set
      End Property


#End Region 'Properties

    End Class
  End Class
#End Region 'RowView

End Namespace
