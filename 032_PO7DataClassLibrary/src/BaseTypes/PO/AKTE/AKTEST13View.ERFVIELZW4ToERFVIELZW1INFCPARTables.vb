Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.ComponentModel.TypeConverter

Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Constraints

Imports PO7DataClassLibrary.BaseTypes.PO

Namespace BaseTypes.PO.AKTE

  Partial Public Class AKTEST13View
    Inherits ObroFen.Data.Specialized.ModelView
    '
    Partial Public Class ERFVIELZW4Table
      Inherits ObroFen.Data.Specialized.ModelTable
      '
      '
      Protected Sub New()
        ' This parameterless constructor passes no parent table. Clone uses it to build the empty
        ' copy that InitClone then fills. It must create the same columns with the same defaults
        ' as the constructor that takes a parent, or clones would have a different shape.
        MyBase.New("ERFVIELZW4")
        '
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        ' REFPKEY starts as Nothing, like every String column here. InitRow fills only the primary
        ' key, so a new row has no REFPKEY value until a caller sets it.
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        ' IDX is the only non-String column and the only one whose default is not Nothing. Its
        ' default is the Integer 0.
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        ' VALUE and the columns after it are built the same way, each with default Nothing and an
        ' empty filter array, so none of them carries a ModelColumnFilter.
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        ' Every column field must be set before AddColumns runs, because AddColumns reads these
        ' fields and would otherwise pass Nothing to Columns.Add.
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
        '
        Me.AddColumns()
        ' InitClass is called last, once Columns holds all eight columns, so whatever setup the
        ' base class does there sees the complete column set.
        MyBase.InitClass()
      End Sub
      '
      Public Sub New(ByVal parentTable As AKTEST13Table)
        ' The table name must match the one in the parameterless constructor, so that a clone has
        ' the same name as its source.
        MyBase.New("ERFVIELZW4", parentTable)
        '
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        ' These eight assignments repeat the parameterless constructor line for line. A change to
        ' a name, type or default here has to be made there too, or Clone yields a table whose
        ' columns differ from its source.
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        ' The IDX default of 0 must stay the same in both constructors, or rows in a clone and in
        ' its source would read different values for an unset index.
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
        '
        Me.AddColumns()
        ' As in the other constructor, InitClass follows AddColumns. A table built with a parent
        ' and one built for cloning go through the same two steps in the same order.
        MyBase.InitClass()
      End Sub
      '
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The copy comes from the parameterless constructor, so it gets the same columns but is
        ' given no parent table.
        Return MyBase.InitClone(New ERFVIELZW4Table())
      End Function
      '
      Protected Sub AddColumns()
        ' The order of these Add calls fixes each column's position in Columns. Both constructors
        ' call this one method, so every instance gets the same order.
        Me.Columns.Add(Me.PKEYColumn)
        ' With PKEY added first, the positions run PKEY first, REFPKEY second, IDX third, then
        ' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, and VALUEDB as the eighth and last.
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        ' Each instance adds the column objects created by its own constructor, including when it
        ' is a clone, not those of another table.
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub
      '
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Each new row gets its RowIdentifier as its primary key value before it is returned. A
        ' row from NewRow therefore already has a key, without the caller setting PKEY.
        result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        '
        Return result
      End Function
      '
      Public Overrides Function NewRow() As ModelRowBase
        ' New rows should come from here. Constructing an ERFVIELZW4Row directly skips InitRow and
        ' leaves the key unset.
        Return Me.InitRow(New ERFVIELZW4Row(Me))
      End Function
      '
      Public Overrides ReadOnly Property RowType As Type
        Get
          ' This must name the same class that NewRow creates.
          Return GetType(ERFVIELZW4Row)
        End Get
      End Property
      '
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' The table is marked Dependant, matching the parent table that the public constructor
          ' takes.
          Return enumTableKind.Dependant
        End Get
      End Property
      '
      Public Class ERFVIELZW4Row
        Inherits ObroFen.Data.ModelRow
        '
        Public Sub New(ByVal table As ERFVIELZW4Table)
          ' Only an ERFVIELZW4Table is accepted here, which is the type every accessor below casts
          ' _container back to.
          MyBase.New(table)
        End Sub
        '
        Public Property PKEY As String
          Get
            ' DirectCast throws InvalidCastException if _container is not an ERFVIELZW4Table. It
            ' never returns Nothing on a mismatch.
            Return Me.Get(Of String)(DirectCast(Me._container, ERFVIELZW4Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            ' The setter makes the same cast as the getter and so fails the same way when the
            ' container is of another type.
            Me.Set(Of String)(DirectCast(Me._container, ERFVIELZW4Table).PKEYColumn, value)
          End Set
        End Property
        '
        Public Property REFPKEY As String
          Get
            ' The Of String type argument matches REFPKEYColumn's declared type. Get and Set are
            ' always given the same column field for a property.
            Return Me.Get(Of String)(DirectCast(Me._container, ERFVIELZW4Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            ' Writing REFPKEY changes only this row's REFPKEY column. InitRow fills PKEY but
            ' leaves REFPKEY to the caller.
            Me.Set(Of String)(DirectCast(Me._container, ERFVIELZW4Table).REFPKEYColumn, value)
          End Set
        End Property
        '
        Public Property IDX As Integer
          Get
            ' IDX is an Integer and cannot hold Nothing. A row whose index was never set reads the
            ' column default of 0.
            Return Me.Get(Of Integer)(DirectCast(Me._container, ERFVIELZW4Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            ' The setter takes any Integer. This code puts no range limit on IDX, so negative
            ' values are stored as given.
            Me.Set(Of Integer)(DirectCast(Me._container, ERFVIELZW4Table).IDXColumn, value)
          End Set
        End Property
        '
        Public Property VALUE As String
          Get
            ' VALUE and the String properties after it follow one pattern: one typed column field
            ' per property, used by both Get and Set.
            Return Me.Get(Of String)(DirectCast(Me._container, ERFVIELZW4Table).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, ERFVIELZW4Table).VALUEColumn, value)
          End Set
        End Property
        '
        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, ERFVIELZW4Table).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, ERFVIELZW4Table).VALUEFICColumn, value)
          End Set
        End Property
        '
        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, ERFVIELZW4Table).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, ERFVIELZW4Table).VALUEQMODEColumn, value)
          End Set
        End Property
        '
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, ERFVIELZW4Table).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, ERFVIELZW4Table).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        '
        Public Property VALUEDB As String
          Get
            ' VALUEDB is the last accessor of this row class and matches the last column added, so
            ' the property order mirrors the column order.
            Return Me.Get(Of String)(DirectCast(Me._container, ERFVIELZW4Table).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, ERFVIELZW4Table).VALUEDBColumn, value)
          End Set
        End Property
        '
      End Class
      '
    End Class
    '
    '** ERFVIELZW5Table
    '*
    Public Class ERFVIELZW5Table
      Inherits ObroFen.Data.Specialized.ModelTable
      '
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' The column fields are Public ReadOnly. Other code can use them to reach a column, for
      ''' example as the argument to Get and Set, but only a constructor of this class can assign
      ''' them.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' IDXColumn is the only field typed ModelColumn(Of Integer). The other seven are
      ''' ModelColumn(Of String).
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      ''' <summary>
      ''' VALUEDBColumn is the last of the eight fields. Their declaration order matches the order
      ''' in which AddColumns adds them.
      ''' </summary>
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      '
      Protected Sub New()
        ' This table has the same columns, defaults, order and row setup as ERFVIELZW4Table. Only
        ' the table name differs.
        MyBase.New("ERFVIELZW5")
        '
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        ' Each ModelColumn here is a new object owned by this table. Sharing names with
        ' ERFVIELZW4Table's columns does not make them the same column objects.
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
        '
        Me.AddColumns()
        ' InitClass runs after all eight columns are in Columns, as in the constructor that takes
        ' a parent.
        MyBase.InitClass()
      End Sub
      '
      Public Sub New(ByVal parentTable As AKTEST13Table)
        ' As in the other tables, this name must match the one in the parameterless constructor.
        MyBase.New("ERFVIELZW5", parentTable)
        '
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        ' Because the column fields are ReadOnly, these assignments can only be made in a
        ' constructor and cannot move into AddColumns or another method. That is why each
        ' constructor carries its own full set.
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        ' All eight fields are assigned before AddColumns, which reads them. Swapping these two
        ' steps would pass Nothing to Columns.Add.
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
        '
        Me.AddColumns()
        ' The constructor ends with InitClass, matching the parameterless constructor, so a table
        ' with a parent and a clone finish setup the same way.
        MyBase.InitClass()
      End Sub
      '
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The parameterless constructor is Protected, so code outside this class and its
        ' subclasses cannot build a parentless ERFVIELZW5Table. Clone is where one is made here.
        Return MyBase.InitClone(New ERFVIELZW5Table())
      End Function
      '
      Protected Sub AddColumns()
        ' PKEY comes first, as in ERFVIELZW4Table, so code that works by position sees the same
        ' layout in both tables.
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        ' With VALUEDB added, this table has exactly eight columns, none tagged with a ColFunction
        ' extended property.
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub
      '
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The key column comes from MyBase.PrimaryKeyColumn rather than PKEYColumn. PKEY is the
        ' only column here built with IsPKey = True.
        result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        '
        Return result
      End Function
      '
      Public Overrides Function NewRow() As ModelRowBase
        ' NewRow is typed as ModelRowBase, so a caller must cast the result to ERFVIELZW5Row to
        ' use typed properties such as VALUEDB. InitRow returns the same object it was given, so
        ' that cast succeeds.
        Return Me.InitRow(New ERFVIELZW5Row(Me))
      End Function
      '
      Public Overrides ReadOnly Property RowType As Type
        Get
          ' Inside ERFVIELZW5Table, the unqualified name ERFVIELZW5Row resolves to the nested
          ' class below, which is the class NewRow creates.
          Return GetType(ERFVIELZW5Row)
        End Get
      End Property
      '
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' ERFVIELZW4Table, this table and ERFVIELZW1INFCPARTable all return Dependant, and each
          ' public constructor takes an AKTEST13Table.
          Return enumTableKind.Dependant
        End Get
      End Property
      '
      Public Class ERFVIELZW5Row
        Inherits ObroFen.Data.ModelRow
        '
        Public Sub New(ByVal table As ERFVIELZW5Table)
          ' The parameter type matches the type every accessor below casts _container to.
          MyBase.New(table)
        End Sub
        '
        Public Property PKEY As String
          Get
            ' ERFVIELZW4Table has the same columns but is a different type. A row whose container
            ' is an ERFVIELZW4Table cannot use these accessors, because the DirectCast would
            ' throw.
            Return Me.Get(Of String)(DirectCast(Me._container, ERFVIELZW5Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            ' Setting PKEY replaces the RowIdentifier value that InitRow wrote when NewRow made
            ' the row.
            Me.Set(Of String)(DirectCast(Me._container, ERFVIELZW5Table).PKEYColumn, value)
          End Set
        End Property
        '
        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, ERFVIELZW5Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, ERFVIELZW5Table).REFPKEYColumn, value)
          End Set
        End Property
        '
        Public Property IDX As Integer
          Get
            ' With the column default of 0, an index that was never set cannot be told apart from
            ' one explicitly set to 0.
            Return Me.Get(Of Integer)(DirectCast(Me._container, ERFVIELZW5Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, ERFVIELZW5Table).IDXColumn, value)
          End Set
        End Property
        '
        Public Property VALUE As String
          Get
            ' Each property passes the same column field to Get and Set, so a value written
            ' through VALUE is the one read back through VALUE.
            Return Me.Get(Of String)(DirectCast(Me._container, ERFVIELZW5Table).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, ERFVIELZW5Table).VALUEColumn, value)
          End Set
        End Property
        '
        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, ERFVIELZW5Table).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, ERFVIELZW5Table).VALUEFICColumn, value)
          End Set
        End Property
        '
        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, ERFVIELZW5Table).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, ERFVIELZW5Table).VALUEQMODEColumn, value)
          End Set
        End Property
        '
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, ERFVIELZW5Table).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, ERFVIELZW5Table).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        '
        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, ERFVIELZW5Table).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            ' This is the last accessor. This row class exposes exactly the eight columns of its
            ' table and no more.
            Me.Set(Of String)(DirectCast(Me._container, ERFVIELZW5Table).VALUEDBColumn, value)
          End Set
        End Property
        '
      End Class
      '
    End Class
    '
    '** ERFVIELZW1INFCPARTable
    '*
    Public Class ERFVIELZW1INFCPARTable
      Inherits ObroFen.Data.Specialized.ModelTable
      '
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' These fields follow the order of ERFVIELZW5Table's fields, and the first eight match them
      ''' in name and type.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      ''' <summary>
      ''' VALUEDBColumn closes the shared set of eight. The three fields below add columns that
      ''' ERFVIELZW4Table and ERFVIELZW5Table do not have.
      ''' </summary>
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      ''' <summary>
      ''' VALUE1 to VALUE3 are plain String columns, defaulting to Nothing. They differ from VALUE
      ''' only by the ColFunction tag that AddColumns gives them.
      ''' </summary>
      Public ReadOnly VALUE1Column As ModelColumn(Of String)
      ''' <summary>
      ''' AddColumns gives VALUE2Column the ColFunction tag QMODE.
      ''' </summary>
      Public ReadOnly VALUE2Column As ModelColumn(Of String)
      ''' <summary>
      ''' AddColumns gives VALUE3Column the ColFunction tag INFOCONDPARAM.
      ''' </summary>
      Public ReadOnly VALUE3Column As ModelColumn(Of String)
      '
      Protected Sub New()
        ' As in the other tables, this Protected constructor serves Clone and uses the same table
        ' name as the public constructor.
        MyBase.New("ERFVIELZW1INFCPAR")
        '
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
        ' The three extra columns are created after the eight shared ones but before AddColumns,
        ' which adds and tags them.
        Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
        Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})
        ' All eleven fields must be assigned at this point, because AddColumns reads each of them.
        Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing, New ModelColumnFilter() {})
        '
        Me.AddColumns()
        ' InitClass runs after AddColumns has both added all eleven columns and set their
        ' ColFunction tags, so the tags already exist when it runs.
        MyBase.InitClass()
      End Sub
      '
      Public Sub New(ByVal parentTable As AKTEST13Table)
        ' The table name must match the one in the parameterless constructor, so clones keep it.
        MyBase.New("ERFVIELZW1INFCPAR", parentTable)
        '
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        ' These definitions must match the parameterless constructor one for one, including VALUE1
        ' to VALUE3, so that a clone has all eleven columns.
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
        Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
        Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})
        ' The extra columns get no tag here. Tagging happens in AddColumns, which both
        ' constructors call.
        Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing, New ModelColumnFilter() {})
        '
        Me.AddColumns()
        ' This is the same final step as in the parameterless constructor.
        MyBase.InitClass()
      End Sub
      '
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The new table already has eleven columns and the three tags set by AddColumns before
        ' InitClone fills it.
        Return MyBase.InitClone(New ERFVIELZW1INFCPARTable())
      End Function
      '
      Protected Sub AddColumns()
        ' The positions here are PKEY first through VALUEDB eighth, then VALUE1 ninth, VALUE2
        ' tenth and VALUE3 eleventh. The layout extends ERFVIELZW5Table's by three columns at the
        ' end.
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
        ' The eight shared columns come first, so their positions are the same as in
        ' ERFVIELZW4Table and ERFVIELZW5Table. The three extra columns follow at the end.
        Me.Columns.Add(Me.VALUE1Column)
        ' This tag is set right after the column is added, and only here. Both constructors call
        ' AddColumns, so a clone carries the same tags as the table it was copied from. The key
        ' "ColFunction" and its values are plain strings, so any reader has to use exactly the
        ' same spelling.
        Me.VALUE1Column.ExtendedProperties("ColFunction") = "CONTEXT"
        ' VALUE2 follows the same pattern as VALUE1: the column is added first, then tagged.
        Me.Columns.Add(Me.VALUE2Column)
        ' VALUE2 is tagged QMODE but is a separate column from VALUEQMODE. Writing one never
        ' changes the other.
        Me.VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
        ' VALUE3 is the last column added, giving eleven in all.
        Me.Columns.Add(Me.VALUE3Column)
        ' VALUE3's tag is INFOCONDPARAM, yet it is a separate column from VALUEINFOCONDPARAM, and
        ' the two hold independent values.
        Me.VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
      End Sub
      '
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' A row made by NewRow gets its RowIdentifier written to the primary key column. VALUE1 to
        ' VALUE3 are left at their default of Nothing.
        result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        '
        Return result
      End Function
      '
      Public Overrides Function NewRow() As ModelRowBase
        ' The new row passes through InitRow before it is returned, so its key is set before the
        ' caller sees it.
        Return Me.InitRow(New ERFVIELZW1INFCPARRow(Me))
      End Function
      '
      Public Overrides ReadOnly Property RowType As Type
        Get
          ' The type is fully qualified here, but it is the same row class that NewRow creates.
          Return GetType(ERFVIELZW1INFCPARTable.ERFVIELZW1INFCPARRow)
        End Get
      End Property
      '
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' The table is Dependant, like the other two tables above.
          Return enumTableKind.Dependant
        End Get
      End Property
      '
      Public Class ERFVIELZW1INFCPARRow
        Inherits ObroFen.Data.ModelRow
        '
        Public Sub New(ByVal table As ERFVIELZW1INFCPARTable)
          ' Only an ERFVIELZW1INFCPARTable can be passed, which keeps the container type in line
          ' with the casts in every accessor below.
          MyBase.New(table)
        End Sub
        '
        Public Property PKEY As String
          Get
            ' Every accessor in this row casts to ERFVIELZW1INFCPARTable, so this row class works
            ' only with a container of that type.
            Return Me.Get(Of String)(DirectCast(Me._container, ERFVIELZW1INFCPARTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, ERFVIELZW1INFCPARTable).PKEYColumn, value)
          End Set
        End Property
        '
        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, ERFVIELZW1INFCPARTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, ERFVIELZW1INFCPARTable).REFPKEYColumn, value)
          End Set
        End Property
        '
        Public Property IDX As Integer
          Get
            ' The Integer type argument must match IDXColumn's ModelColumn(Of Integer). Every
            ' other accessor in this row uses String.
            Return Me.Get(Of Integer)(DirectCast(Me._container, ERFVIELZW1INFCPARTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, ERFVIELZW1INFCPARTable).IDXColumn, value)
          End Set
        End Property
        '
        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, ERFVIELZW1INFCPARTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, ERFVIELZW1INFCPARTable).VALUEColumn, value)
          End Set
        End Property
        '
        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, ERFVIELZW1INFCPARTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, ERFVIELZW1INFCPARTable).VALUEFICColumn, value)
          End Set
        End Property
        '
        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, ERFVIELZW1INFCPARTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, ERFVIELZW1INFCPARTable).VALUEQMODEColumn, value)
          End Set
        End Property
        '
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, ERFVIELZW1INFCPARTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, ERFVIELZW1INFCPARTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        '
        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, ERFVIELZW1INFCPARTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            ' VALUEDB is the last of the eight shared columns. The three properties after it exist
            ' only in this row class.
            Me.Set(Of String)(DirectCast(Me._container, ERFVIELZW1INFCPARTable).VALUEDBColumn, value)
          End Set
        End Property
        '
        Public Property VALUE1 As String
          Get
            ' This reads the column tagged CONTEXT in AddColumns.
            Return Me.Get(Of String)(DirectCast(Me._container, ERFVIELZW1INFCPARTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            ' Setting VALUE1 writes only the CONTEXT-tagged column. In this code the tag does not
            ' change how Get and Set treat it.
            Me.Set(Of String)(DirectCast(Me._container, ERFVIELZW1INFCPARTable).VALUE1Column, value)
          End Set
        End Property
        '
        Public Property VALUE2 As String
          Get
            ' This reads the column tagged QMODE, not VALUEQMODE.
            Return Me.Get(Of String)(DirectCast(Me._container, ERFVIELZW1INFCPARTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, ERFVIELZW1INFCPARTable).VALUE2Column, value)
          End Set
        End Property
        '
        Public Property VALUE3 As String
          Get
            ' This reads the column tagged INFOCONDPARAM, which is separate from
            ' VALUEINFOCONDPARAM.
            Return Me.Get(Of String)(DirectCast(Me._container, ERFVIELZW1INFCPARTable).VALUE3Column)
          End Get
          Set(ByVal value As String)
            ' VALUE3 is the last property, matching VALUE3Column as the last column AddColumns
            ' adds.
            Me.Set(Of String)(DirectCast(Me._container, ERFVIELZW1INFCPARTable).VALUE3Column, value)
          End Set
        End Property
        '
      End Class
      '
    End Class
    '
    '** ERFVIELZW2INFCPARTable
    '*
    Partial Public Class ERFVIELZW2INFCPARTable
      Inherits ObroFen.Data.Specialized.ModelTable
      '
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' The first eight fields have the same names and types as in ERFVIELZW1INFCPARTable, but
      ''' they are distinct fields of this class.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' IDXColumn is again the only Integer column field.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      ''' <summary>
      ''' VALUEDBColumn ends the shared eight, in the same order in which the other tables declare
      ''' them.
      ''' </summary>
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      ''' <summary>
      ''' These fields are ReadOnly, so only a constructor of ERFVIELZW2INFCPARTable can assign
      ''' them. Until one does, they are Nothing.
      ''' </summary>
      Public ReadOnly VALUE1Column As ModelColumn(Of String)
      ''' <summary>
      ''' VALUE2Column, like VALUE1Column, is typed ModelColumn(Of String).
      ''' </summary>
      Public ReadOnly VALUE2Column As ModelColumn(Of String)
      ''' <summary>
      ''' VALUE3Column is the last field, so this class declares eleven column fields in all.
      ''' </summary>
      Public ReadOnly VALUE3Column As ModelColumn(Of String)
      '
    End Class
    '
  End Class
  '
End Namespace
