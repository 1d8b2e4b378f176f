' Defines an in-memory table K035 with seven columns, two child tables USERDATAENIDBER and
' USERDATZUIDBER whose REFPKEY points back to a K035 row, and a view that exposes the K035 columns
' under K035_-prefixed names. Building a K035Table with a document creates its columns, then both
' child tables, then relations joining K035.PKEY to each child's REFPKEY. Each K035Row reaches its
' child record through a get-or-create lookup on the child's REFPKEY index. The LastModifiedBy and
' Author properties read and write VALUEDB and VALUE on that record. K035View wraps a K035Table,
' builds its view columns from the table's columns in CreateColumns, and wraps each table row in a
' K035RowView whose typed properties go through those view columns.
Option Compare Binary
Option Explicit On
Option Strict On
Option Infer Off

Imports System.Data
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Exceptions
Imports ObroFen.Common
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.P6.K035

#Region "K035View"
''' <summary>
''' Represents a view of the <see cref="K035View.K035Table">K035 Table</see>.
''' </summary>
Public Class K035View

  Inherits ObroFen.Data.Specialized.ModelView


  ''' <summary>
  ''' There is one typed view column per K035 table column, each created in CreateColumns and bound
  ''' there to the matching K035Table column. They stay Nothing until CreateColumns has run, and
  ''' both the public column properties and the K035RowView accessors rely on these fields.
  ''' </summary>
  Protected _K035_BEZEICHNUNGColumn As ModelColumn(Of String, String)
  Protected _K035_DEFKNDEIGColumn As ModelColumn(Of Int32, Int32)
  Protected _K035_FESTPROGColumn As ModelColumn(Of Int32, Int32)
  Protected _K035_KEINEZUODEAKTADRSColumn As ModelColumn(Of Int32, Int32)
  Protected _K035_KENNWORTColumn As ModelColumn(Of String, String)
  Protected _K035_PKEYColumn As ModelColumn(Of String, String)
  Protected _K035_TAXAUSWKEColumn As ModelColumn(Of Int32, Int32)


  ''' <summary>
  ''' Initializes a new instance of the <see cref="K035View">K035 View</see> class.
  ''' </summary>
  ''' <param name="document">Dataset, to which the new instance belongs.</param>
  Public Sub New(ByVal document As K035Document)
    ' Builds a fresh K035Table for the document, which runs the table's full constructor, so its
    ' child tables and relations exist before the view is created on top of it.
    MyClass.New(New K035Table(document))
  End Sub


  ''' <summary>
  ''' Initializes a new instance of the <see cref="K035View">K035 View</see> class.
  ''' </summary>
  ''' <param name="mt">ModelTable, to which the new instance belongs.</param>
  Public Sub New(ByVal mt As K035Table)
    ' CreateColumns later fetches its table from _tables under the key "K035" and DirectCasts it
    ' to K035Table, so the table handed in here needs to be a K035Table, which the parameter type
    ' ensures.
    MyBase.New("K035", mt)
  End Sub


  ''' <summary>
  ''' Initializes a new instance of the K035 View class by specifying the parent row.
  ''' </summary>
  ''' <param name="parentRow">The parent row of the view.</param>
  ''' <param name="relation">Relation view to the parent row.</param>
  Public Sub New(ByVal parentRow As K035RowView, ByVal relation As ModelRelation)
    ' Builds a view of K035 rows tied to a parent row through the given relation. This overload
    ' takes the parent as a K035RowView and the next one takes a K035Row.
    MyBase.New("K035", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Initializes a new instance of the K035 View class by specifying the parent row.
  ''' </summary>
  ''' <param name="parentRow">The parent row of the view.</param>
  ''' <param name="relation">Relation view to the parent row.</param>
  Public Sub New(ByVal parentRow As K035Table.K035Row, ByVal relation As ModelRelation)
    MyBase.New("K035", parentRow, relation)
  End Sub


  ''' <summary>
  ''' Creates the columns of the view.
  ''' </summary>
  Protected Overrides Sub CreateColumns()

    ' DirectCast throws InvalidCastException if the "K035" entry is not a K035Table. Each view
    ' column below pairs a K035_-prefixed name with the matching table column, and its last
    ' argument matches that table column's default: Nothing for strings and 0 for Int32 columns.
    ' Columns are added in alphabetical order of their names, which differs from the table's own
    ' column order, where PKEY comes first.
    Dim mt As K035Table = DirectCast(_tables.Value("K035"), K035Table)
    _K035_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K035_BEZEICHNUNG", mt.BEZEICHNUNGColumn, Nothing, Nothing)
    Columns.Add(_K035_BEZEICHNUNGColumn)
    _K035_DEFKNDEIGColumn = New ModelColumn(Of Int32, Int32)("K035_DEFKNDEIG", mt.DEFKNDEIGColumn, Nothing, 0)
    Columns.Add(_K035_DEFKNDEIGColumn)
    _K035_FESTPROGColumn = New ModelColumn(Of Int32, Int32)("K035_FESTPROG", mt.FESTPROGColumn, Nothing, 0)
    Columns.Add(_K035_FESTPROGColumn)
    _K035_KEINEZUODEAKTADRSColumn = New ModelColumn(Of Int32, Int32)("K035_KEINEZUODEAKTADRS", mt.KEINEZUODEAKTADRSColumn, Nothing, 0)
    Columns.Add(_K035_KEINEZUODEAKTADRSColumn)
    _K035_KENNWORTColumn = New ModelColumn(Of String, String)("K035_KENNWORT", mt.KENNWORTColumn, Nothing, Nothing)
    Columns.Add(_K035_KENNWORTColumn)
    _K035_PKEYColumn = New ModelColumn(Of String, String)("K035_PKEY", mt.PKEYColumn, Nothing, Nothing)
    Columns.Add(_K035_PKEYColumn)
    _K035_TAXAUSWKEColumn = New ModelColumn(Of Int32, Int32)("K035_TAXAUSWKE", mt.TAXAUSWKEColumn, Nothing, 0)
    Columns.Add(_K035_TAXAUSWKEColumn)

  End Sub


  ''' <summary>
  ''' Returns the view column created in CreateColumns, or Nothing if read before CreateColumns has
  ''' run; the six column properties below follow the same pattern.
  ''' </summary>
  Public ReadOnly Property K035_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
    Get
      Return _K035_BEZEICHNUNGColumn
    End Get
  End Property


  Public ReadOnly Property K035_DEFKNDEIGColumn() As ModelColumn(Of Int32, Int32)
    Get
      Return _K035_DEFKNDEIGColumn
    End Get
  End Property


  Public ReadOnly Property K035_FESTPROGColumn() As ModelColumn(Of Int32, Int32)
    Get
      Return _K035_FESTPROGColumn
    End Get
  End Property


  Public ReadOnly Property K035_KEINEZUODEAKTADRSColumn() As ModelColumn(Of Int32, Int32)
    Get
      Return _K035_KEINEZUODEAKTADRSColumn
    End Get
  End Property


  Public ReadOnly Property K035_KENNWORTColumn() As ModelColumn(Of String, String)
    Get
      Return _K035_KENNWORTColumn
    End Get
  End Property


  Public ReadOnly Property K035_PKEYColumn() As ModelColumn(Of String, String)
    Get
      Return _K035_PKEYColumn
    End Get
  End Property


  Public ReadOnly Property K035_TAXAUSWKEColumn() As ModelColumn(Of Int32, Int32)
    Get
      Return _K035_TAXAUSWKEColumn
    End Get
  End Property


  ''' <summary>
  ''' Receives a row of the underlying table and wraps it. CType throws InvalidCastException if that
  ''' row is not a K035Row, so this view only accepts rows coming from a K035Table.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    Return New K035RowView(Me, CType(innerRow, K035Table.K035Row))
  End Function

  ''' <summary>
  ''' Reports K035RowView as the row type, matching the type that NewRow creates.
  ''' </summary>
  Public Overrides ReadOnly Property RowType() As Type
    Get
      Return GetType(K035RowView)
    End Get
  End Property


#Region "K035Table"

  ''' <summary>
  ''' Represents the table K035 in a <see cref="K035Document">Model</see>.
  ''' </summary>
  Public Class K035Table

    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Public read-only columns, assigned in both constructors before AddColumns registers them.
    ''' PKEY is the primary key; string columns default to Nothing and Int32 columns to 0.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
    Public ReadOnly KENNWORTColumn As ModelColumn(Of String)
    Public ReadOnly FESTPROGColumn As ModelColumn(Of Int32)
    Public ReadOnly DEFKNDEIGColumn As ModelColumn(Of Int32)
    Public ReadOnly TAXAUSWKEColumn As ModelColumn(Of Int32)
    Public ReadOnly KEINEZUODEAKTADRSColumn As ModelColumn(Of Int32)


    ''' <summary>
    ''' Builds the columns without a document, child tables or relations; Clone uses this
    ''' constructor to get a new instance of the same type.
    ''' </summary>
    Protected Sub New()                                   'called by inherited classes
      MyBase.New("K035")
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
      KENNWORTColumn = New ModelColumn(Of String)("KENNWORT", Nothing)
      FESTPROGColumn = New ModelColumn(Of Int32)("FESTPROG", 0)
      DEFKNDEIGColumn = New ModelColumn(Of Int32)("DEFKNDEIG", 0)
      TAXAUSWKEColumn = New ModelColumn(Of Int32)("TAXAUSWKE", 0)
      KEINEZUODEAKTADRSColumn = New ModelColumn(Of Int32)("KEINEZUODEAKTADRS", 0)

      AddColumns()                                        'current class
      InitClass()                                         'separated to avoid virtual calls inside Me
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="K035Table">K035 Table</see> class.
    ''' </summary>
    ''' <param name="document">Dataset, to which the new instance belongs.</param>
    Public Sub New(ByVal document As K035Document)
      ' Attaches the table to the document, and the order of the steps below matters. Columns are
      ' added first, then the child tables are constructed, and only then are the two relations
      ' created, because CreateRelation refers to each child table's REFPKEY column by table name.
      MyBase.New("K035", document)
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
      KENNWORTColumn = New ModelColumn(Of String)("KENNWORT", Nothing)
      FESTPROGColumn = New ModelColumn(Of Int32)("FESTPROG", 0)
      DEFKNDEIGColumn = New ModelColumn(Of Int32)("DEFKNDEIG", 0)
      TAXAUSWKEColumn = New ModelColumn(Of Int32)("TAXAUSWKE", 0)
      KEINEZUODEAKTADRSColumn = New ModelColumn(Of Int32)("KEINEZUODEAKTADRS", 0)

      AddColumns()                                        'add columns to table

      CreateChildTables()                                 'all child tables

      ' Each relation joins this table's PKEY to a child table's REFPKEY. K035Row uses the same
      ' pairing when it looks up or creates its child record.
      CreateRelation("K035_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
      CreateRelation("K035_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)

      InitClass()                                         'separated to avoid virtual calls inside Me
    End Sub

    ''' <summary>
    ''' Passes an instance from the parameterless constructor to InitClone, so that instance starts
    ''' with the seven columns but without the child tables and relations that the document
    ''' constructor creates.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New K035Table)
    End Function

    ''' <summary>
    ''' Registers the columns in a fixed order with PKEY first. Both constructors call this right
    ''' after assigning the fields, so each instance carries the same seven columns.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(BEZEICHNUNGColumn)
      Columns.Add(KENNWORTColumn)
      Columns.Add(FESTPROGColumn)
      Columns.Add(DEFKNDEIGColumn)
      Columns.Add(TAXAUSWKEColumn)
      Columns.Add(KEINEZUODEAKTADRSColumn)
    End Sub

    ''' <summary>
    ''' Each child table receives Me as its parent table and hands it on to the base ModelTable
    ''' constructor. The relations created afterwards in the constructor refer to these children by
    ''' name. A derived table that overrides this method still needs tables named USERDATAENIDBER
    ''' and USERDATZUIDBER for those relations.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      Dim t As USERDATAENIDBERTable = New USERDATAENIDBERTable(Me) 'create child table
      Dim t1 As USERDATZUIDBERTable = New USERDATZUIDBERTable(Me) 'create child table
    End Sub

    ''' <summary>
    ''' Returns a plain K035View over this table through its table constructor. The parentRelation
    ''' and parentRow arguments are not passed on, so the view is built without a parent row.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
      Return New K035View(Me)
    End Function

    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Seeds each new K035 row's primary key with initialPrimaryKeyValue. The two child tables
      ' differ here: they seed it from the row's RowIdentifier.
      result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      ' Creates the typed K035Row and passes it through InitRow before returning it. The child
      ' lookups in K035Row follow NewRow with an explicit AddRow.
      Return InitRow(New K035Row(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(K035Row)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        ' K035 reports Unknown as its table kind, while both child tables report Record.
        Return PatConstants.enumTableKind.Unknown
      End Get
    End Property


    ''' <summary>
    ''' Represents a row in a <see cref="K035Table">K035</see> Table.
    ''' </summary>
    Public Class K035Row
      Inherits ObroFen.Data.ModelRow


      Public Sub New(ByVal table As K035Table)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Each typed property below casts _container to K035Table and reads or writes the matching
      ''' column, so a K035Row only works inside a K035Table.
      ''' </summary>
      Public Property PKEY() As String
        Get
          Return [Get](DirectCast(_container, K035Table).PKEYColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, K035Table).PKEYColumn, value)
        End Set
      End Property

      Public Property BEZEICHNUNG() As String
        Get
          Return [Get](DirectCast(_container, K035Table).BEZEICHNUNGColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, K035Table).BEZEICHNUNGColumn, value)
        End Set
      End Property

      Public Property KENNWORT() As String
        Get
          Return [Get](DirectCast(_container, K035Table).KENNWORTColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, K035Table).KENNWORTColumn, value)
        End Set
      End Property

      Public Property FESTPROG() As Int32
        Get
          Return [Get](DirectCast(_container, K035Table).FESTPROGColumn)
        End Get
        Set(ByVal value As Int32)
          [Set](DirectCast(_container, K035Table).FESTPROGColumn, value)
        End Set
      End Property

      Public Property DEFKNDEIG() As Int32
        Get
          Return [Get](DirectCast(_container, K035Table).DEFKNDEIGColumn)
        End Get
        Set(ByVal value As Int32)
          [Set](DirectCast(_container, K035Table).DEFKNDEIGColumn, value)
        End Set
      End Property

      Public Property TAXAUSWKE() As Int32
        Get
          Return [Get](DirectCast(_container, K035Table).TAXAUSWKEColumn)
        End Get
        Set(ByVal value As Int32)
          [Set](DirectCast(_container, K035Table).TAXAUSWKEColumn, value)
        End Set
      End Property

      Public Property KEINEZUODEAKTADRS() As Int32
        Get
          Return [Get](DirectCast(_container, K035Table).KEINEZUODEAKTADRSColumn)
        End Get
        Set(ByVal value As Int32)
          [Set](DirectCast(_container, K035Table).KEINEZUODEAKTADRSColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Returns this row's USERDATAENIDBER record and creates it on first access. The child table
      ''' is found by name, then its REFPKEY index is queried with this row's PKEY. For example, if
      ''' PKEY is "A" and no child has REFPKEY "A", the getter makes a row, gives it a new GUID key,
      ''' sets REFPKEY to "A" and adds it; the next read finds that same row through the index. If
      ''' several children match, only the first is returned.
      ''' </summary>
      Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
        Get
          Dim t As USERDATAENIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)         'current child-table
          Dim rows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY) 'list of row from current child-table
          ' This getter changes data: reading LastModifiedBy or LastModifiedBy_DESC on a row
          ' without a child record inserts one into the child table.
          If rows.Count = 0 Then                          'create a new row
            Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow = CType(t.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
            ' Overwrites the RowIdentifier-based key that InitRow set with a GUID in "N" format,
            ' which is 32 hexadecimal digits without hyphens.
            row.PKEY = System.Guid.NewGuid.ToString("N")
            ' REFPKEY is the value the index lookup above searches on and the column the
            ' USERDATAENIDBER relation joins on, so it takes this row's PKEY.
            row.REFPKEY = PKEY
            t.AddRow(row)
            Return row
          Else
            Return CType(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
          End If
        End Get
      End Property

      ''' <summary>
      ''' The value is stored in VALUEDB of the USERDATAENIDBER record. Reading it goes through
      ''' USERDATAENIDBER_Row, so it creates that record if it is missing.
      ''' </summary>
      Public Property LastModifiedBy() As String
        Get
          Return USERDATAENIDBER_Row.VALUEDB
        End Get
        Set(ByVal value As String)
          ' With evaluates USERDATAENIDBER_Row once, so the comparison and both writes go to the
          ' same child row and the lookup runs only once per set.
          With USERDATAENIDBER_Row
            ' Writes only when Compare.String returns False for the stored VALUEDB and the new
            ' value, so setting the same value again leaves the child row untouched. When it does
            ' write, both VALUEDB and VALUE get the value, so LastModifiedBy_DESC returns it too
            ' until VALUE is changed elsewhere.
            If Compare.[String](.VALUEDB, value) = False Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE rather than VALUEDB. After a set through LastModifiedBy the two are equal,
      ''' but VALUE can also be changed on the child row by itself.
      ''' </summary>
      Public ReadOnly Property LastModifiedBy_DESC() As String
        Get
          Return USERDATAENIDBER_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' Uses the same get-or-create lookup as USERDATAENIDBER_Row, but against the USERDATZUIDBER
      ''' child table. Reading it on a row without a matching child inserts one with a fresh GUID
      ''' key and REFPKEY equal to this row's PKEY.
      ''' </summary>
      Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
        Get
          Dim t As USERDATZUIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)         'current child-table
          Dim rows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY) 'list of row from current child-table
          If rows.Count = 0 Then                          'create a new row
            Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow = CType(t.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
            row.PKEY = System.Guid.NewGuid.ToString("N")
            row.REFPKEY = PKEY
            t.AddRow(row)
            Return row
          Else
            Return CType(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
          End If
        End Get
      End Property

      ''' <summary>
      ''' Works like LastModifiedBy, storing its value in VALUEDB of the USERDATZUIDBER record and
      ''' copying it to VALUE only when Compare.String reports a difference.
      ''' </summary>
      Public Property Author() As String
        Get
          Return USERDATZUIDBER_Row.VALUEDB
        End Get
        Set(ByVal value As String)
          With USERDATZUIDBER_Row
            If Compare.[String](.VALUEDB, value) = False Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns the USERDATZUIDBER record's VALUE, which the Author setter keeps equal to VALUEDB
      ''' whenever it writes.
      ''' </summary>
      Public ReadOnly Property Author_DESC() As String
        Get
          Return USERDATZUIDBER_Row.VALUE
        End Get
      End Property

    End Class

  End Class

#End Region


#Region "USERDATAENIDBERTable"

  ''' <summary>
  ''' Represents the table USERDATAENIDBER in a <see cref="K035Document">Model</see>.
  ''' </summary>
  Public Class USERDATAENIDBERTable

    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Columns of a child record. PKEY is the record's own key, and REFPKEY holds the PKEY of the
    ''' K035 row it belongs to, which is how K035Row finds it. IDX is the only Int32 column and
    ''' defaults to 0; all other columns are strings that default to Nothing.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Int32)
    Public ReadOnly IDColumn As ModelColumn(Of String)
    Public ReadOnly IDFICColumn As ModelColumn(Of String)
    Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
    Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly IDDBColumn As ModelColumn(Of String)
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)


    ''' <summary>
    ''' Parameterless form used by Clone; it has no parent table.
    ''' </summary>
    Protected Sub New()                                   'called by inherited classes
      MyBase.New("USERDATAENIDBER")
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
      IDColumn = New ModelColumn(Of String)("ID", Nothing)
      IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
      IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
      IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

      AddColumns()                                        'current class
      InitClass()                                         'separated to avoid virtual calls inside Me
    End Sub

    ''' <summary>
    ''' Gives the parent K035Table to the base constructor. K035Table.CreateChildTables calls this
    ''' for each new K035 table before the relation on REFPKEY is created.
    ''' </summary>
    Public Sub New(ByVal parentTable As K035Table)
      MyBase.New("USERDATAENIDBER", parentTable)
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
      IDColumn = New ModelColumn(Of String)("ID", Nothing)
      IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
      IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
      IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

      AddColumns()                                        'add columns to table
      InitClass()                                         'separated to avoid virtual calls inside Me
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New USERDATAENIDBERTable)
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

    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Seeds the primary key from the row's RowIdentifier. When K035Row creates a record through
      ' USERDATAENIDBER_Row, it replaces this key with a GUID string.
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New USERDATAENIDBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(USERDATAENIDBERRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.Record
      End Get
    End Property


    ''' <summary>
    ''' Represents a row in a <see cref="USERDATAENIDBERTable">USERDATAENIDBER</see> Table.
    ''' </summary>
    Public Class USERDATAENIDBERRow
      Inherits ObroFen.Data.ModelRow


      Public Sub New(ByVal table As USERDATAENIDBERTable)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Typed accessors cast _container to USERDATAENIDBERTable and read or write the matching
      ''' column; each property in this class follows the same pattern.
      ''' </summary>
      Public Property PKEY() As String
        Get
          Return [Get](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return [Get](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX() As Int32
        Get
          Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
        End Get
        Set(ByVal value As Int32)
          [Set](DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
        End Set
      End Property

      Public Property ID() As String
        Get
          Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
        End Set
      End Property

      Public Property IDFIC() As String
        Get
          Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
        End Set
      End Property

      Public Property IDQMODE() As String
        Get
          Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
        End Set
      End Property

      Public Property IDINFOCONDPARAM() As String
        Get
          Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property IDDB() As String
        Get
          Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
        End Set
      End Property

      Public Property VALUE() As String
        Get
          Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC() As String
        Get
          Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE() As String
        Get
          Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB() As String
        Get
          Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

#End Region


#Region "USERDATZUIDBERTable"

  ''' <summary>
  ''' Represents the table USERDATZUIDBER in a <see cref="K035Document">Model</see>.
  ''' </summary>
  Public Class USERDATZUIDBERTable

    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Same column layout as USERDATAENIDBERTable. REFPKEY links a record to a K035 row through the
    ''' K035_USERDATZUIDBER relation, and the Author properties of K035Row use its VALUEDB and
    ''' VALUE.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Int32)
    Public ReadOnly IDColumn As ModelColumn(Of String)
    Public ReadOnly IDFICColumn As ModelColumn(Of String)
    Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
    Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly IDDBColumn As ModelColumn(Of String)
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)


    Protected Sub New()                                   'called by inherited classes
      MyBase.New("USERDATZUIDBER")
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
      IDColumn = New ModelColumn(Of String)("ID", Nothing)
      IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
      IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
      IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

      AddColumns()                                        'current class
      InitClass()                                         'separated to avoid virtual calls inside Me
    End Sub

    ''' <summary>
    ''' Called from K035Table.CreateChildTables with the new K035 table as parent, before the
    ''' relation on REFPKEY is created.
    ''' </summary>
    Public Sub New(ByVal parentTable As K035Table)
      MyBase.New("USERDATZUIDBER", parentTable)
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
      IDColumn = New ModelColumn(Of String)("ID", Nothing)
      IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
      IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
      IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

      AddColumns()                                        'add columns to table
      InitClass()                                         'separated to avoid virtual calls inside Me
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New USERDATZUIDBERTable)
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

    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Seeds the key from RowIdentifier; K035Row overwrites it with a GUID string when it creates
      ' the record through USERDATZUIDBER_Row.
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New USERDATZUIDBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(USERDATZUIDBERRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.Record
      End Get
    End Property


    ''' <summary>
    ''' Represents a row in a <see cref="USERDATZUIDBERTable">USERDATZUIDBER</see> Table.
    ''' </summary>
    Public Class USERDATZUIDBERRow
      Inherits ObroFen.Data.ModelRow


      Public Sub New(ByVal table As USERDATZUIDBERTable)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Typed accessors cast _container to USERDATZUIDBERTable and read or write the matching
      ''' column; each property in this class follows the same pattern.
      ''' </summary>
      Public Property PKEY() As String
        Get
          Return [Get](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return [Get](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX() As Int32
        Get
          Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
        End Get
        Set(ByVal value As Int32)
          [Set](DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
        End Set
      End Property

      Public Property ID() As String
        Get
          Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
        End Set
      End Property

      Public Property IDFIC() As String
        Get
          Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
        End Set
      End Property

      Public Property IDQMODE() As String
        Get
          Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
        End Set
      End Property

      Public Property IDINFOCONDPARAM() As String
        Get
          Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property IDDB() As String
        Get
          Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
        End Set
      End Property

      Public Property VALUE() As String
        Get
          Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC() As String
        Get
          Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE() As String
        Get
          Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB() As String
        Get
          Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

#End Region


  ''' <summary>
  ''' Represents a row in a <see cref="K035View">K035View Table</see>.
  ''' </summary>
  Partial Public Class K035RowView
    Inherits ModelRowView


    ''' <summary>
    ''' DisplayName gives the column name without the K035_ prefix to consumers that read
    ''' System.ComponentModel attributes, such as property grids and data binding. Each property
    ''' here casts _container to K035View and goes through the view column, so the row view only
    ''' works inside a K035View whose CreateColumns has run.
    ''' </summary>
    <System.ComponentModel.DisplayName("BEZEICHNUNG")>
    Public Property K035_BEZEICHNUNG() As String
      Get
        Return [Get](DirectCast(_container, K035View).K035_BEZEICHNUNGColumn)
      End Get
      Set(ByVal value As String)
        [Set](DirectCast(_container, K035View).K035_BEZEICHNUNGColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("DEFKNDEIG")>
    Public Property K035_DEFKNDEIG() As Int32
      Get
        Return [Get](DirectCast(_container, K035View).K035_DEFKNDEIGColumn)
      End Get
      Set(ByVal value As Int32)
        [Set](DirectCast(_container, K035View).K035_DEFKNDEIGColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("FESTPROG")>
    Public Property K035_FESTPROG() As Int32
      Get
        Return [Get](DirectCast(_container, K035View).K035_FESTPROGColumn)
      End Get
      Set(ByVal value As Int32)
        [Set](DirectCast(_container, K035View).K035_FESTPROGColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("KEINEZUODEAKTADRS")>
    Public Property K035_KEINEZUODEAKTADRS() As Int32
      Get
        Return [Get](DirectCast(_container, K035View).K035_KEINEZUODEAKTADRSColumn)
      End Get
      Set(ByVal value As Int32)
        [Set](DirectCast(_container, K035View).K035_KEINEZUODEAKTADRSColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("KENNWORT")>
    Public Property K035_KENNWORT() As String
      Get
        Return [Get](DirectCast(_container, K035View).K035_KENNWORTColumn)
      End Get
      Set(ByVal value As String)
        [Set](DirectCast(_container, K035View).K035_KENNWORTColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' Goes through the view column bound to the table's PKEY column. K035Row's child lookups
    ''' search each child table's REFPKEY index for the current PKEY.
    ''' </summary>
    <System.ComponentModel.DisplayName("PKEY")>
    Public Property K035_PKEY() As String
      Get
        Return [Get](DirectCast(_container, K035View).K035_PKEYColumn)
      End Get
      Set(ByVal value As String)
        [Set](DirectCast(_container, K035View).K035_PKEYColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("TAXAUSWKE")>
    Public Property K035_TAXAUSWKE() As Int32
      Get
        Return [Get](DirectCast(_container, K035View).K035_TAXAUSWKEColumn)
      End Get
      Set(ByVal value As Int32)
        [Set](DirectCast(_container, K035View).K035_TAXAUSWKEColumn, value)
      End Set
    End Property

  End Class

End Class

#End Region

End Namespace
