' Defines a typed data model for S039 records: S039Table holds the PKEY, BEZEICHNUNG and TOOLTIP
' columns. When built for a document, it also owns three child tables, linked by relations from
' its PKEY to each child's REFPKEY. S039Row exposes typed column properties and child accessors
' that find children through the index on the child's REFPKEY column. The accessors for the two
' USERDAT tables create a missing child row, and the S039ST01 indexer does so on request. S039View
' wraps the table with its own S039_-prefixed view columns, and S039RowView exposes them as
' display-named properties. Building a view from a document first constructs the table (columns,
' child tables, relations); CreateColumns then reads that table back from _tables under the key
' S039.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data


Namespace BaseTypes.PO.S039

  Partial Public Class S039View
    Inherits ObroFen.Data.Specialized.ModelView  '  Master-View
#Region "Members/Properties"
#Region "Field-Member-Columns"

    ''' <summary>
    ''' View column over the table's BEZEICHNUNG column, exposed as S039_BEZEICHNUNG; it is assigned
    ''' only in CreateColumns, so it stays Nothing until that runs.
    ''' </summary>
    Protected _S039_BEZEICHNUNGColumn As Generic.ModelColumn(Of String , String)
    ''' <summary>
    ''' Wraps the table's primary-key column; S039RowView.S039_PKEY reads and writes through it.
    ''' </summary>
    Protected _S039_PKEYColumn As Generic.ModelColumn(Of String , String)
    Protected _S039_TOOLTIPColumn As Generic.ModelColumn(Of String , String)

#End Region  '  Column-Member
#End Region  '  Members/Properties


#Region "Create-Instance"

    ''' <summary>
    ''' Builds a fresh S039Table for the document and views it. That constructor also creates the
    ''' three child tables and their relations.
    ''' </summary>
    Public Sub New(document As S039Document)
      Me.New(New S039Table(document))
    End Sub

    ''' <summary>
    ''' Views an existing table under the name S039; CreateColumns later looks the table up in
    ''' _tables by that same name, so the two strings must match.
    ''' </summary>
    Public Sub New(mt As S039Table)
      MyBase.New("S039", mt)

    End Sub


    ''' <summary>
    ''' Child-view form: the view is tied to a parent row view through the given relation rather
    ''' than to a table passed in directly.
    ''' </summary>
    Public Sub New(parentRow As S039RowView, relation As ModelRelation)
      MyBase.New("S039", parentRow, relation)

    End Sub

    ''' <summary>
    ''' Same as the constructor above, except that the parent is a plain S039Row instead of a row
    ''' view.
    ''' </summary>
    Public Sub New(parentRow As S039Table.S039Row, relation As ModelRelation)
      MyBase.New("S039", parentRow, relation)


    End Sub

#End Region


    ''' <summary>
    ''' Builds one view column per table column, each from a view-side name and the matching
    ''' S039Table column, and registers it in Columns. The cast requires the table stored under S039
    ''' to be an S039Table. The order added here is BEZEICHNUNG, PKEY, TOOLTIP, whereas the table
    ''' itself adds PKEY, BEZEICHNUNG, TOOLTIP.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim mt As S039Table = CType(_tables.Value("S039") , S039Table)

      _S039_BEZEICHNUNGColumn = new Generic.ModelColumn(Of String , String)("S039_BEZEICHNUNG",mt.BEZEICHNUNGColumn)
      Columns.Add(_S039_BEZEICHNUNGColumn)
      _S039_PKEYColumn = new Generic.ModelColumn(Of String , String)("S039_PKEY",mt.PKEYColumn)
      Columns.Add(_S039_PKEYColumn)
      _S039_TOOLTIPColumn = new Generic.ModelColumn(Of String , String)("S039_TOOLTIP",mt.TOOLTIPColumn)
      Columns.Add(_S039_TOOLTIPColumn)

    End Sub


#Region "Properties"

    ''' <summary>
    ''' These read-only accessors give S039RowView typed access to the view columns; they return
    ''' Nothing before CreateColumns has run.
    ''' </summary>
    ReadOnly Property S039_BEZEICHNUNGColumn() As Generic.ModelColumn(Of String , String)
      Get
        Return _S039_BEZEICHNUNGColumn
      End Get
    End Property

    ReadOnly Property S039_PKEYColumn() As Generic.ModelColumn(Of String , String)
      Get
        Return _S039_PKEYColumn
      End Get
    End Property

    ReadOnly Property S039_TOOLTIPColumn() As Generic.ModelColumn(Of String , String)
      Get
        Return _S039_TOOLTIPColumn
      End Get
    End Property

#End Region


#Region "Factory-Methods"

    ''' <summary>
    ''' Wraps each inner table row in an S039RowView bound to this view; the cast fails unless the
    ''' inner row is an S039Row, which is the type S039Table.NewRow creates.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New S039RowView(Me , CType(innerRow , S039Table.S039Row))
    End Function

    ''' <summary>
    ''' Matches the type NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(S039RowView)
      End Get
    End Property

#End Region

    ''' <summary>
    ''' Master table. Its parameterless constructor builds only the columns and serves Clone. The
    ''' document constructor also builds the child tables and relations that S039Row's child
    ''' accessors look up by name.
    ''' </summary>
    Public Class S039Table
      Inherits ObroFen.Data.Specialized.ModelTable  '  Master

#Region "Members/Properties"
      ''' <summary>
      ''' Created in each constructor and fixed afterwards; S039Row's properties and the view's
      ''' columns both refer to these same instances.
      ''' </summary>
      Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
      Public ReadOnly BEZEICHNUNGColumn As Generic.ModelColumn(Of String)
      Public ReadOnly TOOLTIPColumn As Generic.ModelColumn(Of String)

#End Region

#Region "Create Instance"

      ''' <summary>
      ''' Used here by Clone; unlike the document constructor, it creates no child tables and no
      ''' relations.
      ''' </summary>
      Protected Sub New()
        MyBase.New("S039")
        PKEYColumn = new Generic.ModelColumn(Of String)("PKEY")
        ' PKEY is the only column marked as key; every relation built in the document constructor
        ' starts from it.
        PKEYColumn.IsPKey = True
        BEZEICHNUNGColumn = new Generic.ModelColumn(Of String)("BEZEICHNUNG")
        TOOLTIPColumn = new Generic.ModelColumn(Of String)("TOOLTIP")


        AddColumns()
        InitClass()


      End Sub

      Public Sub New(document As S039Document)
        MyBase.New("S039", document)
        PKEYColumn = new Generic.ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
        BEZEICHNUNGColumn = new Generic.ModelColumn(Of String)("BEZEICHNUNG")
        TOOLTIPColumn = new Generic.ModelColumn(Of String)("TOOLTIP")


        AddColumns()
        ' Child tables must exist before the relations below, because each CreateRelation finds
        ' the child's REFPKEY column by table name through Me.Column.
        CreateChildTables()
        ' Links this table's PKEY to REFPKEY in S039ST01; the next two lines do the same for the
        ' two USERDAT tables, and S039Row's accessors find children by matching REFPKEY to PKEY.
        CreateRelation("S039_S039ST01", Me.Columns.Column("PKEY") , Me.Column("S039ST01", "REFPKEY"), True)
        CreateRelation("S039_USERDATAENIDBER", Me.Columns.Column("PKEY") , Me.Column("USERDATAENIDBER", "REFPKEY"), True)
        CreateRelation("S039_USERDATZUIDBER", Me.Columns.Column("PKEY") , Me.Column("USERDATZUIDBER", "REFPKEY"), True)
        ' InitClass runs last in both constructors, after the columns and, in this one, the
        ' children and relations are in place.
        InitClass()


      End Sub
      ''' <summary>
      ''' The new instance comes from the parameterless constructor, which builds columns only; what
      ''' InitClone copies into it is decided in the base class.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New S039Table())
      End Function

      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(BEZEICHNUNGColumn)
        Columns.Add(TOOLTIPColumn)

      End Sub
      ''' <summary>
      ''' Called from the document constructor before the relations are made. Each child table
      ''' receives Me as its parent and is afterwards reached by its table name, not through these
      ''' locals.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim S039ST01 = new S039ST01View.S039ST01Table(me)
        Dim USERDATAENIDBER = new S039View.USERDATAENIDBERTable(me)
        Dim USERDATZUIDBER = new S039View.USERDATZUIDBERTable(me)

      End Sub

      ''' <summary>
      ''' Both arguments are ignored, so the returned view is always built over this whole table.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation , parentRow As ModelRowBase) As ModelView
        Return New S039View(me)
      End Function
#End Region

#Region "Row Factory"

      ''' <summary>
      ''' New master rows start with the base class's initialPrimaryKeyValue as key, whereas the two
      ''' USERDAT tables key new rows by RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
        Return result
      End Function

      ''' <summary>
      ''' Creates a typed row and runs it through InitRow; it does not add the row to the table, so
      ''' callers must call AddRow, as the child accessors below do.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New S039Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(S039Row)
        End Get
      End Property


#End Region

#Region "Properties"

      ''' <summary>
      ''' Normal marks the master table; the two USERDAT child tables report ChildInOuterTable
      ''' instead.
      ''' </summary>
      public Overrides ReadOnly Property TableKind As patConstants.enumTableKind
        Get
          Return  patConstants.enumTableKind.Normal
        End Get
      End Property


#End Region

      ''' <summary>
      ''' Typed master row. Each property casts _container to S039Table on every access, so the row
      ''' must belong to an S039Table.
      ''' </summary>
      Public Class S039Row
        Inherits ObroFen.Data.ModelRow  '  Master
        Public Sub New(table As S039Table)
          MyBase.New(table)

        End Sub

        Public Property PKEY() As String
          Get
            Return [Get](CType(Me._container , S039Table).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(Me._container , S039Table).PKEYColumn , value )
          End Set
        End Property
        Public Property BEZEICHNUNG() As String
          Get
            Return [Get](CType(Me._container , S039Table).BEZEICHNUNGColumn)
          End Get
          Set(value As String)
            [Set](CType(Me._container , S039Table).BEZEICHNUNGColumn , value )
          End Set
        End Property
        Public Property TOOLTIP() As String
          Get
            Return [Get](CType(Me._container , S039Table).TOOLTIPColumn)
          End Get
          Set(value As String)
            [Set](CType(Me._container , S039Table).TOOLTIPColumn , value )
          End Set
        End Property

        ''' <summary>
        ''' Default indexed property that returns the S039ST01 child at position rowIndex. It picks
        ''' from the child rows whose REFPKEY equals this row's PKEY, as listed by the index on the
        ''' child table's REFPKEYColumn. If the position lies past the end and ensureRow is False,
        ''' the result is Nothing.
        ''' </summary>
        Default Public ReadOnly Property S039ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) as S039ST01View.S039ST01Table.S039ST01Row
          Get
            Dim rowList As ObroFen.Data.Collections.ModelRowCollection
            Dim childTable = CType(GetSafeChildTableProperties("S039ST01"), S039ST01View.S039ST01Table)
            rowList = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)

            ' Count > rowIndex means the position already exists; a negative rowIndex also passes
            ' this test and goes straight to the collection's indexer.
            If rowList.Count > rowIndex Then
              Return CType(rowList(rowIndex), S039ST01View.S039ST01Table.S039ST01Row)
            End If


            If ensureRow Then
              Dim row As S039ST01View.S039ST01Table.S039ST01Row = Nothing
              ' Appends rows until the requested position exists. Example: with one existing child
              ' and rowIndex 3, rows with IDX 1, 2 and 3 are added and the IDX 3 row is returned.
              ' The loop ends only because rowList grows as AddRow registers each row in the
              ' REFPKEY index.
              While rowList.Count <= rowIndex
                row = CType(childTable.NewRow(), S039ST01View.S039ST01Table.S039ST01Row)
                ' A new GUID in N format (32 hex digits, no hyphens) becomes the child's key,
                ' replacing whatever key NewRow gave it.
                row.PKEY = System.Guid.NewGuid().ToString("N")
                ' REFPKEY copies this row's PKEY as it is now; nothing here updates it if PKEY
                ' changes later.
                row.REFPKEY = Me.PKEY
                ' IDX is the list count before the add, so for rows made here the IDX equals the
                ' row's position in rowList.
                row.IDX = rowList.Count
                childTable.AddRow(row)
              End While
              Return row
            End If

            Return Nothing
          End Get
        End Property
        ''' <summary>
        ''' All S039ST01 children of this row, from the same REFPKEY index; unlike the indexer, this
        ''' never creates rows and yields an empty sequence when there are none.
        ''' </summary>
        Public ReadOnly Property S039ST01_Rows As IEnumerable(Of S039ST01View.S039ST01Table.S039ST01Row)
          Get
            Dim childTable = CType(GetSafeChildTableProperties("S039ST01"), S039ST01View.S039ST01Table)
            Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of S039ST01View.S039ST01Table.S039ST01Row)()
          End Get
        End Property

        ''' <summary>
        ''' Returns the first USERDATAENIDBER row whose REFPKEY equals PKEY; if none exists, it
        ''' creates one with a GUID key and adds it. Merely reading this property, or LastModifiedBy
        ''' below, can therefore add a row to the child table. IDX is not set for rows made here.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row as S039View.USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            Dim rowList As ObroFen.Data.Collections.ModelRowCollection
            Dim childTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), S039View.USERDATAENIDBERTable)
            rowList = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)

            ' Only the first match is used; any further rows with the same REFPKEY are never
            ' returned by this accessor.
            If rowList.Count <> 0 Then
              Return CType(rowList(0), S039View.USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              Dim row = CType(childTable.NewRow(), S039View.USERDATAENIDBERTable.USERDATAENIDBERRow)
              row.PKEY = System.Guid.NewGuid().ToString("N")
              row.REFPKEY = Me.PKEY
              childTable.AddRow(row)
              Return row
            End If

         End Get
        End Property
        ''' <summary>
        ''' Stored in VALUEDB of the USERDATAENIDBER child row; every access repeats the lookup, and
        ''' may create that row.
        ''' </summary>
        Public Property LastModifiedBy() as String
          Get
            return USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            with USERDATAENIDBER_Row
              ' Writes only when Compare.String reports a difference, so assigning the current
              ' value leaves the row untouched; otherwise VALUEDB and VALUE are both set to the
              ' new value.
              If Not Common.CommonFunctions.Compare.String(.VALUEDB ,Value ) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
          ''' <summary>
          ''' Reads VALUE rather than VALUEDB. LastModifiedBy's setter keeps the two equal, but code
          ''' writing the child row directly can set them apart.
          ''' </summary>
          Public ReadOnly Property LastModifiedBy_DESC() as String
            Get
              return USERDATAENIDBER_Row.VALUE
            End Get
          End Property

        ''' <summary>
        ''' Same lookup-or-create rule as USERDATAENIDBER_Row, applied to the USERDATZUIDBER child
        ''' table and again matching REFPKEY to this row's PKEY.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row as S039View.USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim rowList As ObroFen.Data.Collections.ModelRowCollection
            Dim childTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), S039View.USERDATZUIDBERTable)
            rowList = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)

            If rowList.Count <> 0 Then
              Return CType(rowList(0), S039View.USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              Dim row = CType(childTable.NewRow(), S039View.USERDATZUIDBERTable.USERDATZUIDBERRow)
              row.PKEY = System.Guid.NewGuid().ToString("N")
              row.REFPKEY = Me.PKEY
              childTable.AddRow(row)
              Return row
            End If

         End Get
        End Property
        ''' <summary>
        ''' Backed by VALUEDB of the USERDATZUIDBER child row, with the same compare-then-write-both
        ''' rule as LastModifiedBy; reading it can also create that child row.
        ''' </summary>
        Public Property Author() as String
          Get
            return USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            with USERDATZUIDBER_Row
              If Not Common.CommonFunctions.Compare.String(.VALUEDB ,Value ) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
          ''' <summary>
          ''' Returns VALUE of the same child row, which only Author's setter keeps in step with
          ''' VALUEDB.
          ''' </summary>
          Public ReadOnly Property Author_DESC() as String
            Get
              return USERDATZUIDBER_Row.VALUE
            End Get
          End Property

      End Class  '  Row
    End Class  '  Table

''' <summary>
''' Child table behind LastModifiedBy. It has the same thirteen columns as USERDATZUIDBERTable and
''' differs from it only in its name and row type.
''' </summary>
Public Class USERDATAENIDBERTable
  Inherits ObroFen.Data.Specialized.ModelTable  '  2. Ebene Child
#Region "Members"
  Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
  ''' <summary>
  ''' Holds the parent's PKEY; S039Table's relation and S039Row's index lookups both match on this
  ''' column.
  ''' </summary>
  Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
  ''' <summary>
  ''' Integer column; S039Row's accessor never sets it for rows of this table.
  ''' </summary>
  Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
  Public ReadOnly IDColumn As Generic.ModelColumn(Of String)
  Public ReadOnly IDFICColumn As Generic.ModelColumn(Of String)
  Public ReadOnly IDQMODEColumn As Generic.ModelColumn(Of String)
  Public ReadOnly IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
  Public ReadOnly IDDBColumn As Generic.ModelColumn(Of String)
  Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
  Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
  Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
  Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
  Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)

#End Region
#Region "Create Instance"

  ''' <summary>
  ''' Parentless form used by Clone; it adds columns but has no parent table.
  ''' </summary>
  Protected Sub New()
    MyBase.New("USERDATAENIDBER")
    PKEYColumn = new Generic.ModelColumn(Of String)("PKEY")
    PKEYColumn.IsPKey = True
    REFPKEYColumn = new Generic.ModelColumn(Of String)("REFPKEY")
    IDXColumn = new Generic.ModelColumn(Of Integer)("IDX")
    IDColumn = new Generic.ModelColumn(Of String)("ID")
    IDFICColumn = new Generic.ModelColumn(Of String)("IDFIC")
    IDQMODEColumn = new Generic.ModelColumn(Of String)("IDQMODE")
    IDINFOCONDPARAMColumn = new Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
    IDDBColumn = new Generic.ModelColumn(Of String)("IDDB")
    VALUEColumn = new Generic.ModelColumn(Of String)("VALUE")
    VALUEFICColumn = new Generic.ModelColumn(Of String)("VALUEFIC")
    VALUEQMODEColumn = new Generic.ModelColumn(Of String)("VALUEQMODE")
    VALUEINFOCONDPARAMColumn = new Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
    VALUEDBColumn = new Generic.ModelColumn(Of String)("VALUEDB")

    AddColumns()
    InitClass()

  End Sub

  ''' <summary>
  ''' Called from S039Table.CreateChildTables with the master as parent, which goes to the base
  ''' constructor; the relation to the master is built by S039Table, not here.
  ''' </summary>
  Public Sub New(parentTable As S039View.S039Table)
    MyBase.New("USERDATAENIDBER", parentTable)
    PKEYColumn = new Generic.ModelColumn(Of String)("PKEY")
    PKEYColumn.IsPKey = True
    REFPKEYColumn = new Generic.ModelColumn(Of String)("REFPKEY")
    IDXColumn = new Generic.ModelColumn(Of Integer)("IDX")
    IDColumn = new Generic.ModelColumn(Of String)("ID")
    IDFICColumn = new Generic.ModelColumn(Of String)("IDFIC")
    IDQMODEColumn = new Generic.ModelColumn(Of String)("IDQMODE")
    IDINFOCONDPARAMColumn = new Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
    IDDBColumn = new Generic.ModelColumn(Of String)("IDDB")
    VALUEColumn = new Generic.ModelColumn(Of String)("VALUE")
    VALUEFICColumn = new Generic.ModelColumn(Of String)("VALUEFIC")
    VALUEQMODEColumn = new Generic.ModelColumn(Of String)("VALUEQMODE")
    VALUEINFOCONDPARAMColumn = new Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
    VALUEDBColumn = new Generic.ModelColumn(Of String)("VALUEDB")

    AddColumns()
    InitClass()

  End Sub
  ''' <summary>
  ''' Clones start from the parentless constructor.
  ''' </summary>
  Public Overrides Function Clone() As ObroFen.Data.ModelTable
    Return InitClone(New USERDATAENIDBERTable())
  End Function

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
#End Region

#Region "Row Factory"

  ''' <summary>
  ''' New rows use their RowIdentifier as key; S039Row replaces it with a GUID for rows it creates
  ''' through USERDATAENIDBER_Row.
  ''' </summary>
  Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
    result.Item(PrimaryKeyColumn) = result.RowIdentifier
    Return result
  End Function

  Public Overrides Function NewRow() As ModelRowBase
    Return InitRow(New USERDATAENIDBERRow(Me))
  End Function

  Public Overrides ReadOnly Property RowType As Type
    Get
      Return GetType(USERDATAENIDBERRow)
    End Get
  End Property

#End Region

#Region "Properties"

  ''' <summary>
  ''' ChildInOuterTable, unlike the master table's Normal kind.
  ''' </summary>
  public Overrides readonly Property TableKind As PatConstants.enumTableKind
    Get
      Return  PatConstants.enumTableKind.ChildInOuterTable
    End Get
  End Property


#End Region

  ''' <summary>
  ''' Typed row whose properties cast _container to USERDATAENIDBERTable on each access, so it only
  ''' works inside that table type.
  ''' </summary>
  public Class USERDATAENIDBERRow
    Inherits ObroFen.Data.ModelRow

    Public Sub New(Table As USERDATAENIDBERTable)
      MyBase.New(Table)
    End Sub

    Public Property PKEY() As String
      Get
        Return [Get](CType(Me._container , USERDATAENIDBERTable).PKEYColumn)
      End Get
      Set(value As String)
        [Set](CType(Me._container , USERDATAENIDBERTable).PKEYColumn , value)
      End Set
    End Property
    Public Property REFPKEY() As String
      Get
        Return [Get](CType(Me._container , USERDATAENIDBERTable).REFPKEYColumn)
      End Get
      Set(value As String)
        [Set](CType(Me._container , USERDATAENIDBERTable).REFPKEYColumn , value)
      End Set
    End Property
    Public Property IDX() As integer
      Get
        Return [Get](CType(Me._container , USERDATAENIDBERTable).IDXColumn)
      End Get
      Set(value As integer)
        [Set](CType(Me._container , USERDATAENIDBERTable).IDXColumn , value)
      End Set
    End Property
    Public Property ID() As String
      Get
        Return [Get](CType(Me._container , USERDATAENIDBERTable).IDColumn)
      End Get
      Set(value As String)
        [Set](CType(Me._container , USERDATAENIDBERTable).IDColumn , value)
      End Set
    End Property
    Public Property IDFIC() As String
      Get
        Return [Get](CType(Me._container , USERDATAENIDBERTable).IDFICColumn)
      End Get
      Set(value As String)
        [Set](CType(Me._container , USERDATAENIDBERTable).IDFICColumn , value)
      End Set
    End Property
    Public Property IDQMODE() As String
      Get
        Return [Get](CType(Me._container , USERDATAENIDBERTable).IDQMODEColumn)
      End Get
      Set(value As String)
        [Set](CType(Me._container , USERDATAENIDBERTable).IDQMODEColumn , value)
      End Set
    End Property
    Public Property IDINFOCONDPARAM() As String
      Get
        Return [Get](CType(Me._container , USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        [Set](CType(Me._container , USERDATAENIDBERTable).IDINFOCONDPARAMColumn , value)
      End Set
    End Property
    Public Property IDDB() As String
      Get
        Return [Get](CType(Me._container , USERDATAENIDBERTable).IDDBColumn)
      End Get
      Set(value As String)
        [Set](CType(Me._container , USERDATAENIDBERTable).IDDBColumn , value)
      End Set
    End Property
    Public Property VALUE() As String
      Get
        Return [Get](CType(Me._container , USERDATAENIDBERTable).VALUEColumn)
      End Get
      Set(value As String)
        [Set](CType(Me._container , USERDATAENIDBERTable).VALUEColumn , value)
      End Set
    End Property
    Public Property VALUEFIC() As String
      Get
        Return [Get](CType(Me._container , USERDATAENIDBERTable).VALUEFICColumn)
      End Get
      Set(value As String)
        [Set](CType(Me._container , USERDATAENIDBERTable).VALUEFICColumn , value)
      End Set
    End Property
    Public Property VALUEQMODE() As String
      Get
        Return [Get](CType(Me._container , USERDATAENIDBERTable).VALUEQMODEColumn)
      End Get
      Set(value As String)
        [Set](CType(Me._container , USERDATAENIDBERTable).VALUEQMODEColumn , value)
      End Set
    End Property
    Public Property VALUEINFOCONDPARAM() As String
      Get
        Return [Get](CType(Me._container , USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        [Set](CType(Me._container , USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn , value)
      End Set
    End Property
    ''' <summary>
    ''' VALUEDB is what LastModifiedBy reads and compares against; VALUE is what LastModifiedBy_DESC
    ''' returns.
    ''' </summary>
    Public Property VALUEDB() As String
      Get
        Return [Get](CType(Me._container , USERDATAENIDBERTable).VALUEDBColumn)
      End Get
      Set(value As String)
        [Set](CType(Me._container , USERDATAENIDBERTable).VALUEDBColumn , value)
      End Set
    End Property

  End Class
End Class
''' <summary>
''' Twin of USERDATAENIDBERTable; it holds the row behind Author and Author_DESC.
''' </summary>
Public Class USERDATZUIDBERTable
  Inherits ObroFen.Data.Specialized.ModelTable  '  2. Ebene Child
#Region "Members"
  Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
  Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
  Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
  Public ReadOnly IDColumn As Generic.ModelColumn(Of String)
  Public ReadOnly IDFICColumn As Generic.ModelColumn(Of String)
  Public ReadOnly IDQMODEColumn As Generic.ModelColumn(Of String)
  Public ReadOnly IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
  Public ReadOnly IDDBColumn As Generic.ModelColumn(Of String)
  Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
  Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
  Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
  Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
  Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)

#End Region
#Region "Create Instance"

  Protected Sub New()
    MyBase.New("USERDATZUIDBER")
    PKEYColumn = new Generic.ModelColumn(Of String)("PKEY")
    PKEYColumn.IsPKey = True
    REFPKEYColumn = new Generic.ModelColumn(Of String)("REFPKEY")
    IDXColumn = new Generic.ModelColumn(Of Integer)("IDX")
    IDColumn = new Generic.ModelColumn(Of String)("ID")
    IDFICColumn = new Generic.ModelColumn(Of String)("IDFIC")
    IDQMODEColumn = new Generic.ModelColumn(Of String)("IDQMODE")
    IDINFOCONDPARAMColumn = new Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
    IDDBColumn = new Generic.ModelColumn(Of String)("IDDB")
    VALUEColumn = new Generic.ModelColumn(Of String)("VALUE")
    VALUEFICColumn = new Generic.ModelColumn(Of String)("VALUEFIC")
    VALUEQMODEColumn = new Generic.ModelColumn(Of String)("VALUEQMODE")
    VALUEINFOCONDPARAMColumn = new Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
    VALUEDBColumn = new Generic.ModelColumn(Of String)("VALUEDB")

    AddColumns()
    InitClass()

  End Sub

  ''' <summary>
  ''' Called from S039Table.CreateChildTables with the master table as parent.
  ''' </summary>
  Public Sub New(parentTable As S039View.S039Table)
    MyBase.New("USERDATZUIDBER", parentTable)
    PKEYColumn = new Generic.ModelColumn(Of String)("PKEY")
    PKEYColumn.IsPKey = True
    REFPKEYColumn = new Generic.ModelColumn(Of String)("REFPKEY")
    IDXColumn = new Generic.ModelColumn(Of Integer)("IDX")
    IDColumn = new Generic.ModelColumn(Of String)("ID")
    IDFICColumn = new Generic.ModelColumn(Of String)("IDFIC")
    IDQMODEColumn = new Generic.ModelColumn(Of String)("IDQMODE")
    IDINFOCONDPARAMColumn = new Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
    IDDBColumn = new Generic.ModelColumn(Of String)("IDDB")
    VALUEColumn = new Generic.ModelColumn(Of String)("VALUE")
    VALUEFICColumn = new Generic.ModelColumn(Of String)("VALUEFIC")
    VALUEQMODEColumn = new Generic.ModelColumn(Of String)("VALUEQMODE")
    VALUEINFOCONDPARAMColumn = new Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
    VALUEDBColumn = new Generic.ModelColumn(Of String)("VALUEDB")

    AddColumns()
    InitClass()

  End Sub
  Public Overrides Function Clone() As ObroFen.Data.ModelTable
    Return InitClone(New USERDATZUIDBERTable())
  End Function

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
#End Region

#Region "Row Factory"

  ''' <summary>
  ''' Same RowIdentifier key rule as USERDATAENIDBERTable; S039Row overwrites the key with a GUID
  ''' for rows created through USERDATZUIDBER_Row.
  ''' </summary>
  Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
    result.Item(PrimaryKeyColumn) = result.RowIdentifier
    Return result
  End Function

  Public Overrides Function NewRow() As ModelRowBase
    Return InitRow(New USERDATZUIDBERRow(Me))
  End Function

  Public Overrides ReadOnly Property RowType As Type
    Get
      Return GetType(USERDATZUIDBERRow)
    End Get
  End Property

#End Region

#Region "Properties"

  public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
    Get
      Return  PatConstants.enumTableKind.ChildInOuterTable
    End Get
  End Property


#End Region

  ''' <summary>
  ''' Typed row for USERDATZUIDBERTable. VALUEDB backs Author and VALUE backs Author_DESC.
  ''' </summary>
  public Class USERDATZUIDBERRow
    Inherits ObroFen.Data.ModelRow

    Public Sub New(Table As USERDATZUIDBERTable)
      MyBase.New(Table)
    End Sub

    Public Property PKEY() As String
      Get
        Return [Get](CType(Me._container , USERDATZUIDBERTable).PKEYColumn)
      End Get
      Set(value As String)
        [Set](CType(Me._container , USERDATZUIDBERTable).PKEYColumn , value)
      End Set
    End Property
    Public Property REFPKEY() As String
      Get
        Return [Get](CType(Me._container , USERDATZUIDBERTable).REFPKEYColumn)
      End Get
      Set(value As String)
        [Set](CType(Me._container , USERDATZUIDBERTable).REFPKEYColumn , value)
      End Set
    End Property
    Public Property IDX() As integer
      Get
        Return [Get](CType(Me._container , USERDATZUIDBERTable).IDXColumn)
      End Get
      Set(value As integer)
        [Set](CType(Me._container , USERDATZUIDBERTable).IDXColumn , value)
      End Set
    End Property
    Public Property ID() As String
      Get
        Return [Get](CType(Me._container , USERDATZUIDBERTable).IDColumn)
      End Get
      Set(value As String)
        [Set](CType(Me._container , USERDATZUIDBERTable).IDColumn , value)
      End Set
    End Property
    Public Property IDFIC() As String
      Get
        Return [Get](CType(Me._container , USERDATZUIDBERTable).IDFICColumn)
      End Get
      Set(value As String)
        [Set](CType(Me._container , USERDATZUIDBERTable).IDFICColumn , value)
      End Set
    End Property
    Public Property IDQMODE() As String
      Get
        Return [Get](CType(Me._container , USERDATZUIDBERTable).IDQMODEColumn)
      End Get
      Set(value As String)
        [Set](CType(Me._container , USERDATZUIDBERTable).IDQMODEColumn , value)
      End Set
    End Property
    Public Property IDINFOCONDPARAM() As String
      Get
        Return [Get](CType(Me._container , USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        [Set](CType(Me._container , USERDATZUIDBERTable).IDINFOCONDPARAMColumn , value)
      End Set
    End Property
    Public Property IDDB() As String
      Get
        Return [Get](CType(Me._container , USERDATZUIDBERTable).IDDBColumn)
      End Get
      Set(value As String)
        [Set](CType(Me._container , USERDATZUIDBERTable).IDDBColumn , value)
      End Set
    End Property
    Public Property VALUE() As String
      Get
        Return [Get](CType(Me._container , USERDATZUIDBERTable).VALUEColumn)
      End Get
      Set(value As String)
        [Set](CType(Me._container , USERDATZUIDBERTable).VALUEColumn , value)
      End Set
    End Property
    Public Property VALUEFIC() As String
      Get
        Return [Get](CType(Me._container , USERDATZUIDBERTable).VALUEFICColumn)
      End Get
      Set(value As String)
        [Set](CType(Me._container , USERDATZUIDBERTable).VALUEFICColumn , value)
      End Set
    End Property
    Public Property VALUEQMODE() As String
      Get
        Return [Get](CType(Me._container , USERDATZUIDBERTable).VALUEQMODEColumn)
      End Get
      Set(value As String)
        [Set](CType(Me._container , USERDATZUIDBERTable).VALUEQMODEColumn , value)
      End Set
    End Property
    Public Property VALUEINFOCONDPARAM() As String
      Get
        Return [Get](CType(Me._container , USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        [Set](CType(Me._container , USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn , value)
      End Set
    End Property
    Public Property VALUEDB() As String
      Get
        Return [Get](CType(Me._container , USERDATZUIDBERTable).VALUEDBColumn)
      End Get
      Set(value As String)
        [Set](CType(Me._container , USERDATZUIDBERTable).VALUEDBColumn , value)
      End Set
    End Property

  End Class
End Class


    Partial Public Class S039RowView
      Inherits ModelRowView  '  Master-Row

      ''' <summary>
      ''' The DisplayName attribute supplies the name shown by data binding and property UIs. The
      ''' getter and setter go through the view's S039_BEZEICHNUNG column after casting _container
      ''' to S039View.
      ''' </summary>
      <DisplayName("BEZEICHNUNG")>
      Public Property S039_BEZEICHNUNG() As String
        Get
          Return [Get]((CType(Me._container , S039View).S039_BEZEICHNUNGColumn))
        End Get
        Set(value As String)
          [Set]((CType(Me._container , S039View).S039_BEZEICHNUNGColumn), value)
        End Set
      End Property
      ''' <summary>
      ''' Exposes the key through the view column that CreateColumns builds over the table's
      ''' PKEYColumn.
      ''' </summary>
      <DisplayName("PKEY")>
      Public Property S039_PKEY() As String
        Get
          Return [Get]((CType(Me._container , S039View).S039_PKEYColumn))
        End Get
        Set(value As String)
          [Set]((CType(Me._container , S039View).S039_PKEYColumn), value)
        End Set
      End Property
      ''' <summary>
      ''' Same pattern for TOOLTIP, through the view column built over the table's TOOLTIPColumn.
      ''' </summary>
      <DisplayName("TOOLTIP")>
      Public Property S039_TOOLTIP() As String
        Get
          Return [Get]((CType(Me._container , S039View).S039_TOOLTIPColumn))
        End Get
        Set(value As String)
          [Set]((CType(Me._container , S039View).S039_TOOLTIPColumn), value)
        End Set
      End Property

    End Class  '  Row

  End Class
End Namespace
