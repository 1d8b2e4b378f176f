' Four child tables of BV_SECIDELView are defined here. Each has the same eight columns: the
' string key PKEY, REFPKEY, the integer IDX and five string value columns. Each also has a typed
' row class whose properties read and write those columns. A table's constructor creates its
' column objects, registers them in Columns through AddColumns and then calls InitClass. NewRow
' builds a typed row and sends it through InitRow, which writes the row's RowIdentifier into the
' primary key column. Row properties find their column by casting the row's _container back to the
' owning table type, so a row works only inside the table class that built it.
Option Strict Off
Option Explicit On

Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.GEBO

  Partial Public Class BV_SECIDELView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class FAKTELTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Links the table to its BV_SECIDELTable parent through the base constructor, then fills the
      ''' column fields. They must be assigned before AddColumns runs, because AddColumns adds
      ''' whatever the fields hold at that moment.
      ''' </summary>
      Sub New(ByVal parentTable As BV_SECIDELTable)
        MyBase.New("FAKTEL", parentTable)

        ' PKEY is the only column in this table created with IsPKey set.
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

        ' IDX is the single Integer column, and unlike the string columns it is created with an
        ' extra argument of 0.
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

        VALUEColumn = New ModelColumn(Of String)("VALUE")

        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")

        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")

        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")


        ' AddColumns fixes the column order, with PKEY first and VALUEDB last. InitClass is called
        ' only after all eight columns are registered.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds the copy from a freshly constructed FAKTELTable and returns whatever InitClone
      ''' makes of it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New FAKTELTable)
      End Function

      ''' <summary>
      ''' Each field added here must already be assigned by the constructor that calls this. A
      ''' column added here also needs a matching FAKTELRow property to be reachable by name from a
      ''' row.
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

      End Sub

      ''' <summary>
      ''' Stores the row's RowIdentifier in the column the base reports as PrimaryKeyColumn and
      ''' returns the same row object. So every row starts with a key value equal to its identifier.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Rows leave here already keyed by InitRow. Callers receive them as ModelRowBase and must
      ''' cast to FAKTELRow to use the typed properties.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New FAKTELRow(Me))
      End Function

      ''' <summary>
      ''' Must name the same class that NewRow instantiates, so the declared row type and the rows
      ''' actually produced agree.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(FAKTELRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports ChildTable, matching the constructor that attaches this table to a BV_SECIDELTable
      ''' parent.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row for FAKTELTable. Every accessor casts _container to FAKTELTable, so using a row
      ''' whose container is any other type throws InvalidCastException.
      ''' </summary>
      Public Class FAKTELRow
        Inherits ObroFen.Data.ModelRow


        Public Sub New(table As FAKTELTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Each getter reads through the generic [Get] with the column's own type, and each setter
        ''' writes through [Set]. Both look up the column field on the container at every call.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return [Get](Of String)(CType(_container, FAKTELTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, FAKTELTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(CType(_container, FAKTELTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, FAKTELTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is the only Integer accessor, matching the Integer column created in the table
        ''' constructor. The other accessors are all String.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return [Get](Of Integer)(CType(_container, FAKTELTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, FAKTELTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return [Get](Of String)(CType(_container, FAKTELTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, FAKTELTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)(CType(_container, FAKTELTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, FAKTELTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)(CType(_container, FAKTELTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, FAKTELTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(CType(_container, FAKTELTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, FAKTELTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)(CType(_container, FAKTELTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, FAKTELTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class  ' FAKTELTable

    ''' <summary>
    ''' ICDELTable repeats the FAKTEL layout under the name ICDEL. Its eight column fields are
    ''' ReadOnly, so only its constructors can assign them.
    ''' </summary>
    Public Class ICDELTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Each of the two constructors below must assign all eight fields. A field left unassigned
      ''' stays Nothing and is still handed to Columns.Add.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Protected parameterless constructor that builds a table with no parent. Clone uses it to
      ''' create the copy.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ICDEL")

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

        ' The 0 passed with IDX appears only on the Integer column, here as in the parent-linked
        ' constructor.
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

        VALUEColumn = New ModelColumn(Of String)("VALUE")

        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")

        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")

        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")


        ' Same order as the parent-linked constructor: the columns are registered first, then
        ' InitClass runs.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Parent-linked constructor that repeats the column setup of the parameterless one. A column
      ''' change must be made in both constructors, in AddColumns and in ICDELRow.
      ''' </summary>
      Sub New(ByVal parentTable As BV_SECIDELTable)
        MyBase.New("ICDEL", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

        VALUEColumn = New ModelColumn(Of String)("VALUE")

        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")

        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")

        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")


        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Uses the protected parameterless constructor, so the new instance is created without a
      ''' parent before InitClone receives it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New ICDELTable)
      End Function

      ''' <summary>
      ''' The order of these Add calls is the column order of the table, identical across all four
      ''' tables here.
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

      End Sub

      ''' <summary>
      ''' Seeds the primary key with RowIdentifier. Since NewRow always routes through here, no row
      ''' created by this table starts with an empty key.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Constructs an ICDELRow bound to this table and returns it keyed by InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New ICDELRow(Me))
      End Function

      ''' <summary>
      ''' Kept in step with NewRow, which creates ICDELRow instances.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(ICDELRow)
        End Get
      End Property

      ''' <summary>
      ''' Child kind, consistent with the BV_SECIDELTable parameter of the linking constructor.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Row type for ICDELTable. Its accessors cast _container to ICDELTable, so it cannot be used
      ''' with the other three tables even though their columns share names.
      ''' </summary>
      Public Class ICDELRow
        Inherits ObroFen.Data.ModelRow


        Public Sub New(table As ICDELTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Writes go through [Set] on the column held by the container. Changing PKEY after
        ''' creation replaces the value InitRow wrote only if PKEY is the column the base reports as
        ''' PrimaryKeyColumn.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return [Get](Of String)(CType(_container, ICDELTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, ICDELTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(CType(_container, ICDELTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, ICDELTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Integer accessor for IDX. Reads and writes use Of Integer, matching the column's type.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return [Get](Of Integer)(CType(_container, ICDELTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, ICDELTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return [Get](Of String)(CType(_container, ICDELTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, ICDELTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)(CType(_container, ICDELTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, ICDELTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)(CType(_container, ICDELTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, ICDELTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(CType(_container, ICDELTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, ICDELTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)(CType(_container, ICDELTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, ICDELTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class  ' ICDELTable

    ''' <summary>
    ''' BETRCDELTable has the same eight columns, two constructors, keying and row pattern as
    ''' ICDELTable, under the table name BETRCDEL.
    ''' </summary>
    Public Class BETRCDELTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' ReadOnly column fields. Only the two constructors below assign them, each assigning all
      ''' eight before AddColumns.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless, parent-less constructor used by Clone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BETRCDEL")

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

        VALUEColumn = New ModelColumn(Of String)("VALUE")

        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")

        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")

        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")


        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Parent-linked constructor. It must mirror the parameterless one column for column, since
      ''' both feed the same AddColumns.
      ''' </summary>
      Sub New(ByVal parentTable As BV_SECIDELTable)
        MyBase.New("BETRCDEL", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

        VALUEColumn = New ModelColumn(Of String)("VALUE")

        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")

        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")

        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")


        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds the clone on a parent-less BETRCDELTable and returns InitClone's result.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BETRCDELTable)
      End Function

      ''' <summary>
      ''' Registers the eight fields in the fixed order shared by every table in this class.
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

      End Sub

      ''' <summary>
      ''' Primary key seeded from RowIdentifier. The row itself is returned unchanged otherwise.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Constructs a BETRCDELRow for this table and keys it through InitRow before returning it.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New BETRCDELRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BETRCDELRow)
        End Get
      End Property

      ''' <summary>
      ''' ChildTable, as for the other three tables here.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row for BETRCDELTable. Each property casts _container to BETRCDELTable before
      ''' reaching its column.
      ''' </summary>
      Public Class BETRCDELRow
        Inherits ObroFen.Data.ModelRow


        Public Sub New(table As BETRCDELTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return [Get](Of String)(CType(_container, BETRCDELTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BETRCDELTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(CType(_container, BETRCDELTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BETRCDELTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The IDX accessor uses Integer on both get and set, matching the constructor's Integer
        ''' column.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return [Get](Of Integer)(CType(_container, BETRCDELTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, BETRCDELTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return [Get](Of String)(CType(_container, BETRCDELTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BETRCDELTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)(CType(_container, BETRCDELTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BETRCDELTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)(CType(_container, BETRCDELTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BETRCDELTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(CType(_container, BETRCDELTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BETRCDELTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)(CType(_container, BETRCDELTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BETRCDELTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class  ' BETRCDELTable

    Partial Public Class WÄHRELTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The WÄHREL table declares the same eight ReadOnly column fields as the other tables.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless, parent-less constructor, needed by Clone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("WÄHREL")

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

        VALUEColumn = New ModelColumn(Of String)("VALUE")

        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")

        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")

        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")


        ' Same ordering rule as the other tables: fields assigned, then added, then InitClass.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Parent-linked constructor. Its column setup duplicates the parameterless constructor and
      ''' must stay identical to it.
      ''' </summary>
      Sub New(ByVal parentTable As BV_SECIDELTable)
        MyBase.New("WÄHREL", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

        VALUEColumn = New ModelColumn(Of String)("VALUE")

        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")

        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")

        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")


        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clone starts from a parent-less WÄHRELTable.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New WÄHRELTable)
      End Function

      ''' <summary>
      ''' Adds the eight columns in the shared order. The row class below exposes only PKEY by
      ''' property.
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

      End Sub

      ''' <summary>
      ''' Copies RowIdentifier into the primary key column of each new row.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' New WÄHRELRow instances are keyed by InitRow before callers see them.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New WÄHRELRow(Me))
      End Function

      ''' <summary>
      ''' Matches the WÄHRELRow type created in NewRow.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(WÄHRELRow)
        End Get
      End Property

      ''' <summary>
      ''' Child kind, consistent with the BV_SECIDELTable parent accepted by the linking
      ''' constructor.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.ChildTable
        End Get
      End Property

      Partial Public Class WÄHRELRow
        Inherits ObroFen.Data.ModelRow


        Public Sub New(table As WÄHRELTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' The only typed accessor on WÄHRELRow. It casts _container to WÄHRELTable and reads or
        ''' writes PKEYColumn through [Get] and [Set].
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return [Get](Of String)(CType(_container, WÄHRELTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, WÄHRELTable).PKEYColumn, value)
          End Set
        End Property

      End Class

    End Class  ' WÄHRELTable

  End Class

End Namespace
