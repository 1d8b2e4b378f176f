Imports PatConstants
Imports ObroFen.Data

Namespace BaseTypes.PS.FRMO

  Partial Public Class FRMOST02View
    Inherits Specialized.ModelView

    Partial Public Class ADRS_CHKIDINTERNCOMTable
      Inherits Specialized.ModelTable

      Partial Public Class ADRS_CHKIDINTERNCOMRow
        Inherits ModelRow

        ''' <summary>
        ''' VALUEDB and the numbered properties below look up their column on the table referenced
        ''' by _container at every access. The row never caches a column reference of its own.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            ' DirectCast performs no conversion. If _container is not an ADRS_CHKIDINTERNCOMTable,
            ' the getter throws InvalidCastException; if _container is Nothing, reading the column
            ' field throws NullReferenceException.
            Return Me.Get(Of String)(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            ' The cell is addressed by the column object itself, not by a name or index, so the
            ' write lands in exactly the column instance the table exposes.
            Me.Set(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE1 through VALUE23 repeat the same pattern and differ only in the column field they
        ''' pass. Adding another numbered property needs a matching VALUEnColumn field on
        ''' ADRS_CHKIDINTERNCOMTable, or the code will not compile.
        ''' </summary>
        Public Property VALUE1 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE2Column, value)
          End Set
        End Property

        Public Property VALUE3 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE3Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE3Column, value)
          End Set
        End Property

        Public Property VALUE4 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE4Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE4Column, value)
          End Set
        End Property

        Public Property VALUE5 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE5Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE5Column, value)
          End Set
        End Property

        Public Property VALUE6 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE6Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE6Column, value)
          End Set
        End Property

        Public Property VALUE7 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE7Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE7Column, value)
          End Set
        End Property

        Public Property VALUE8 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE8Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE8Column, value)
          End Set
        End Property

        Public Property VALUE9 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE9Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE9Column, value)
          End Set
        End Property

        Public Property VALUE10 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE10Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE10Column, value)
          End Set
        End Property

        Public Property VALUE11 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE11Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE11Column, value)
          End Set
        End Property

        Public Property VALUE12 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE12Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE12Column, value)
          End Set
        End Property

        Public Property VALUE13 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE13Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE13Column, value)
          End Set
        End Property

        Public Property VALUE14 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE14Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE14Column, value)
          End Set
        End Property

        Public Property VALUE15 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE15Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE15Column, value)
          End Set
        End Property

        Public Property VALUE16 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE16Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE16Column, value)
          End Set
        End Property

        Public Property VALUE17 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE17Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE17Column, value)
          End Set
        End Property

        Public Property VALUE18 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE18Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE18Column, value)
          End Set
        End Property

        Public Property VALUE19 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE19Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE19Column, value)
          End Set
        End Property

        Public Property VALUE20 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE20Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE20Column, value)
          End Set
        End Property

        Public Property VALUE21 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE21Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE21Column, value)
          End Set
        End Property

        Public Property VALUE22 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE22Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE22Column, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE23 is the last numbered property on this row. ADRS_COPYTORELARow further down uses
        ''' the same names but stops at VALUE8 and casts to a different table type.
        ''' </summary>
        Public Property VALUE23 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE23Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_CHKIDINTERNCOMTable).VALUE23Column, value)
          End Set
        End Property

      End Class

    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class ADRS_COPYTORELATable
      Inherits Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the only column in this table flagged IsPKey. InitRow fills the base
      ''' PrimaryKeyColumn with each row's RowIdentifier, so a row from NewRow already carries a key
      ''' when it is returned.
      ''' </summary>
      Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      ''' <summary>
      ''' Nothing in this class assigns REFPKEY; filling it is left to callers through the row
      ''' property.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY")
      ''' <summary>
      ''' IDX is the only non-string column. ADRS_COPYTORELARow.IDX reads it with Get(Of Integer),
      ''' so the column type and the property type must stay in step.
      ''' </summary>
      Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX")
      ''' <summary>
      ''' These fields are initialised right after MyBase.New returns and before AddColumns runs, so
      ''' they already exist when they are added. Because they are ReadOnly, the row properties and
      ''' Columns keep pointing at the same objects.
      ''' </summary>
      Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB")
      ''' <summary>
      ''' VALUE1 through VALUE8 receive a "ColFunction" extended property in AddColumns; the
      ''' declaration here sets only the column name.
      ''' </summary>
      Public ReadOnly VALUE1Column As New Generic.ModelColumn(Of String)("VALUE1")
      Public ReadOnly VALUE2Column As New Generic.ModelColumn(Of String)("VALUE2")
      Public ReadOnly VALUE3Column As New Generic.ModelColumn(Of String)("VALUE3")
      Public ReadOnly VALUE4Column As New Generic.ModelColumn(Of String)("VALUE4")
      Public ReadOnly VALUE5Column As New Generic.ModelColumn(Of String)("VALUE5")
      Public ReadOnly VALUE6Column As New Generic.ModelColumn(Of String)("VALUE6")
      Public ReadOnly VALUE7Column As New Generic.ModelColumn(Of String)("VALUE7")
      Public ReadOnly VALUE8Column As New Generic.ModelColumn(Of String)("VALUE8")

      ''' <summary>
      ''' This parentless constructor is the one Clone uses. Being Protected, it leaves outside
      ''' callers with the constructor that takes a FRMOST02Table.
      ''' </summary>
      Protected Sub New()
        ' Both constructors pass the same table name, "ADRS_COPYTORELA", so a clone carries the
        ' same name as the table it came from.
        MyBase.New("ADRS_COPYTORELA")
        ' AddColumns runs before InitClass, so the full column set, ColFunction tags included, is
        ' in place by the time InitClass is called.
        AddColumns()
        InitClass()

      End Sub

      ''' <summary>
      ''' This constructor attaches the table under a FRMOST02Table by passing the parent to the
      ''' base constructor. Its column set-up is identical to the parentless constructor's.
      ''' </summary>
      Public Sub New(ByVal parentTable As FRMOST02Table)
        MyBase.New("ADRS_COPYTORELA", parentTable)
        AddColumns()
        InitClass()

      End Sub

      ''' <summary>
      ''' Clone allocates a new table with no parent; its columns are already added by the protected
      ''' constructor. InitClone receives that table and its result is returned, and no parent
      ''' reference is passed along.
      ''' </summary>
      Public Overrides Function Clone() As ModelTable
        Return InitClone(New ADRS_COPYTORELATable())
      End Function

      ''' <summary>
      ''' Columns are added in a fixed order: PKEY, REFPKEY, IDX, VALUE, VALUEFIC, VALUEQMODE,
      ''' VALUEINFOCONDPARAM, VALUEDB, then VALUE1 to VALUE8. The position of each column in Columns
      ''' follows this list.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
        ' From VALUE1 onward, each column is added and then tagged in its ExtendedProperties. The
        ' tag sits on the same column object the row properties use, so code holding either route
        ' sees it.
        Columns.Add(VALUE1Column)
        ' The eight ColFunction strings set below are all distinct. A lookup by ColFunction value
        ' therefore matches at most one column in this table.
        VALUE1Column.ExtendedProperties("ColFunction") = "DESCBW"
        Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "BIDI"
        Columns.Add(VALUE3Column)
        VALUE3Column.ExtendedProperties("ColFunction") = "ICOIDX"
        Columns.Add(VALUE4Column)
        VALUE4Column.ExtendedProperties("ColFunction") = "ICOREV"
        Columns.Add(VALUE5Column)
        VALUE5Column.ExtendedProperties("ColFunction") = "EQAL"
        Columns.Add(VALUE6Column)
        VALUE6Column.ExtendedProperties("ColFunction") = "UP"
        Columns.Add(VALUE7Column)
        VALUE7Column.ExtendedProperties("ColFunction") = "DOWN"
        Columns.Add(VALUE8Column)
        ' VALUE8 is the last column added and tagged. The columns before VALUE1 carry no
        ' ColFunction entry at all.
        VALUE8Column.ExtendedProperties("ColFunction") = "DIRECT"

      End Sub

      ''' <summary>
      ''' InitRow writes the row's RowIdentifier into the base PrimaryKeyColumn and then returns the
      ''' same row, so NewRow can pass it straight on.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
        ' The assignment goes through the indexer with the base's primary-key column rather than
        ' the typed PKEY property, so it does not depend on which column carries the key.
        result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' The row is constructed against this table first and only then passed to InitRow, so its
      ''' key cell is filled before any caller sees it. The returned ModelRowBase is always an
      ''' ADRS_COPYTORELARow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New ADRS_COPYTORELARow(Me))

      End Function

      ''' <summary>
      ''' RowType names the same class that NewRow constructs, so code that inspects the row type
      ''' agrees with the rows actually created.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(ADRS_COPYTORELARow)
        End Get
      End Property

      ''' <summary>
      ''' Every instance reports enumTableKind.DifferentialTable, whichever constructor built it.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return enumTableKind.DifferentialTable
        End Get
      End Property


      '''<summary>
      '''Represents strongly named ModelRow class.
      '''</summary>
      Public Class ADRS_COPYTORELARow
        Inherits ModelRow

        ''' <summary>
        ''' The row holds no fields of its own; it hands the table to ModelRow, and each property
        ''' below recovers the table by casting _container.
        ''' </summary>
        Sub New(ByVal table As ADRS_COPYTORELATable)
          MyBase.New(table)

        End Sub

        ''' <summary>
        ''' When the row comes from NewRow, PKEY already holds its RowIdentifier. Assigning PKEY
        ''' afterwards replaces that key.
        ''' </summary>
        Public Property PKEY As String
          Get
            ' Like every getter here, this throws InvalidCastException if _container is not an
            ' ADRS_COPYTORELATable.
            Return Me.Get(Of String)(DirectCast(_container, ADRS_COPYTORELATable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_COPYTORELATable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_COPYTORELATable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_COPYTORELATable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is the only Integer property. Its getter and setter use the Integer overloads,
        ''' matching IDXColumn's ModelColumn(Of Integer) type.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, ADRS_COPYTORELATable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(DirectCast(_container, ADRS_COPYTORELATable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The property is named VALUE and its setter parameter is value. Inside the setter the
        ''' name resolves to the parameter, so Me.Set receives the incoming value.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_COPYTORELATable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_COPYTORELATable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_COPYTORELATable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_COPYTORELATable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_COPYTORELATable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_COPYTORELATable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_COPYTORELATable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_COPYTORELATable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_COPYTORELATable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_COPYTORELATable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE1 to VALUE8 access the columns that AddColumns tags with ColFunction. The tag is
        ''' not consulted here; access goes purely by column object.
        ''' </summary>
        Public Property VALUE1 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_COPYTORELATable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_COPYTORELATable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_COPYTORELATable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_COPYTORELATable).VALUE2Column, value)
          End Set
        End Property

        Public Property VALUE3 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_COPYTORELATable).VALUE3Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_COPYTORELATable).VALUE3Column, value)
          End Set
        End Property

        Public Property VALUE4 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_COPYTORELATable).VALUE4Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_COPYTORELATable).VALUE4Column, value)
          End Set
        End Property

        Public Property VALUE5 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_COPYTORELATable).VALUE5Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_COPYTORELATable).VALUE5Column, value)
          End Set
        End Property

        Public Property VALUE6 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_COPYTORELATable).VALUE6Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_COPYTORELATable).VALUE6Column, value)
          End Set
        End Property

        Public Property VALUE7 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_COPYTORELATable).VALUE7Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_COPYTORELATable).VALUE7Column, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE8 is the last property, matching VALUE8Column as the last column AddColumns adds.
        ''' </summary>
        Public Property VALUE8 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, ADRS_COPYTORELATable).VALUE8Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRS_COPYTORELATable).VALUE8Column, value)
          End Set
        End Property

      End Class

    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class ADRS_EMAILTable
      Inherits Specialized.ModelTable

      ''' <summary>
      ''' These columns repeat the first eight columns of ADRS_COPYTORELATable under the same names,
      ''' with PKEY again flagged IsPKey, but include no VALUE1 to VALUE8 columns.
      ''' </summary>
      Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB")

      ''' <summary>
      ''' Construction follows the same order as ADRS_COPYTORELATable: the base name first, then
      ''' AddColumns, then InitClass. This parentless form is the one Clone uses.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ADRS_EMAIL")
        AddColumns()
        InitClass()

      End Sub

      ''' <summary>
      ''' The parent type is written as FRMOST02View.FRMOST02Table, the same nested type the
      ''' ADRS_COPYTORELATable constructor names as plain FRMOST02Table.
      ''' </summary>
      Public Sub New(ByVal parentTable As FRMOST02View.FRMOST02Table)
        MyBase.New("ADRS_EMAIL", parentTable)
        AddColumns()
        InitClass()

      End Sub

      ''' <summary>
      ''' Clone mirrors ADRS_COPYTORELATable.Clone: a new ADRS_EMAILTable with no parent goes to
      ''' InitClone, and its result is returned as a ModelTable.
      ''' </summary>
      Public Overrides Function Clone() As ModelTable
        Return InitClone(New ADRS_EMAILTable())
      End Function

    End Class

  End Class

End Namespace
