' Builds the in-memory schemas of DOVEView for the BELEGART, BEREICH, DOMEART and KATEG tables.
' Each is a ModelTable whose core columns are a string PKEY flagged as primary key, REFPKEY, an
' Int32 IDX, VALUE and the four VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB strings.
' BELEGART also has VALUE1 and VALUE2, tagged through a ColFunction extended property. Every
' constructor first creates the column objects, then registers them with AddColumns, and only then
' calls InitClass. NewRow passes each new typed row through InitRow, so the row is keyed by its
' RowIdentifier. Typed rows reach their cells by casting their container back to their own table
' type, so a row works only inside the table type that built it.
Imports ObroFen
Imports ObroFen.Data
Imports PatConstants

Namespace BaseTypes.P6.DOVE

  Partial Public Class DOVEView : Inherits Specialized.ModelView


#Region "[Table-Definitions]"


    Partial Public Class BELEGARTTable : Inherits Specialized.ModelTable

      ''' <summary>
      ''' Binds the table to its DOVETable parent under the name BELEGART. The column fields must be
      ''' assigned before AddColumns runs because AddColumns reads them; a field left unset would
      ''' reach Columns.Add as Nothing.
      ''' </summary>
      Public Sub New(ByVal parentTable As DOVETable)
        MyBase.New("BELEGART", parentTable)

        ' PKEY is the only column created with IsPKey set. InitRow later writes the row identifier
        ' into the table's PrimaryKeyColumn.
        Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")

        ' In VB, Integer and Int32 are the same type, so this column matches the Int32 that the
        ' row's IDX property reads and writes.
        Me.IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX")
        Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")

        Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")

        Me.VALUE1Column = New Data.Generic.ModelColumn(Of String)("VALUE1")
        Me.VALUE2Column = New Data.Generic.ModelColumn(Of String)("VALUE2")

        ' Define columns, relations and constraints
        AddColumns()

        ' InitClass is called last, so by then every column, including VALUE1 and VALUE2, is
        ' already in Columns.
        InitClass()

      End Sub

      ''' <summary>
      ''' Creates a new BELEGARTTable with no constructor arguments and hands it to InitClone;
      ''' whatever InitClone returns is the clone.
      ''' </summary>
      Public Overrides Function Clone() As Data.ModelTable
        Return InitClone(New BELEGARTTable())
      End Function

      ''' <summary>
      ''' Registers the columns in a fixed order: PKEY, REFPKEY, IDX, VALUE, the four VALUE* detail
      ''' columns, then VALUE1 and VALUE2. Every column field must already be assigned when this
      ''' runs.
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

        Columns.Add(VALUE1Column)
        ' Sets the ColFunction extended property on the VALUE1 column object itself, after the
        ' column is added, so any code that reads ColFunction from this column gets the marker
        ' REGEX.
        Me.VALUE1Column.ExtendedProperties("ColFunction") = "REGEX"
        Columns.Add(VALUE2Column)
        ' VALUE2 gets ColFunction RANK the same way. These two are the only columns in this file
        ' that carry an extended property.
        Me.VALUE2Column.ExtendedProperties("ColFunction") = "RANK"

      End Sub

      ''' <summary>
      ''' Seeds a new row by writing its RowIdentifier into the table's PrimaryKeyColumn, then
      ''' returns the same row object. A row therefore has a key before the caller fills any other
      ''' cell, and two rows share a key only if they report the same identifier.
      ''' </summary>
      Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Row factory for BELEGART. Because it goes through InitRow, every row created here already
      ''' carries its key value.
      ''' </summary>
      Public Overrides Function NewRow() As Data.ModelRowBase
        Return InitRow(New BELEGARTRow(Me))
      End Function

      ''' <summary>
      ''' Reports BELEGARTRow, the same type that NewRow constructs, so the declared row type and
      ''' the rows actually produced agree.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(BELEGARTRow)
        End Get
      End Property

      ''' <summary>
      ''' BaseFactData is the table kind returned by BELEGART, BEREICH and DOMEART in this file.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.BaseFactData
        End Get
      End Property

      ''' <summary>
      ''' Typed row for BELEGART. Each property reads or writes a cell through ModelRow Get or Set,
      ''' finding the column on _container cast to BELEGARTTable, so the cast throws
      ''' InvalidCastException if the container is any other table type.
      ''' </summary>
      Public Class BELEGARTRow : Inherits Data.ModelRow

        Public Sub New(ByVal table As BELEGARTTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            ' The row is cast to ModelRow to call the base generic Get with the strongly typed
            ' column taken from the owning table; the setters use the same path with Set.
            Return CType(Me, Data.ModelRow).Get(Of String)(CType(Me._container, BELEGARTTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            CType(Me, Data.ModelRow).[Set](Of String)(CType(Me._container, BELEGARTTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return CType(Me, Data.ModelRow).Get(Of String)(CType(Me._container, BELEGARTTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            CType(Me, Data.ModelRow).[Set](Of String)(CType(Me._container, BELEGARTTable).REFPKEYColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' IDX uses Int32 in both accessors, matching the IDX column's type, so Get and Set need no
        ''' conversion.
        ''' </summary>
        Public Property IDX() As Int32
          Get
            Return CType(Me, Data.ModelRow).Get(Of Int32)(CType(Me._container, BELEGARTTable).IDXColumn)
          End Get
          Set(ByVal value As Int32)
            CType(Me, Data.ModelRow).[Set](Of Int32)(CType(Me._container, BELEGARTTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return CType(Me, Data.ModelRow).Get(Of String)(CType(Me._container, BELEGARTTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            CType(Me, Data.ModelRow).[Set](Of String)(CType(Me._container, BELEGARTTable).VALUEColumn, value)
          End Set
        End Property


        Public Property VALUEFIC() As String
          Get
            Return CType(Me, Data.ModelRow).Get(Of String)(CType(Me._container, BELEGARTTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            CType(Me, Data.ModelRow).[Set](Of String)(CType(Me._container, BELEGARTTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return CType(Me, Data.ModelRow).Get(Of String)(CType(Me._container, BELEGARTTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            CType(Me, Data.ModelRow).[Set](Of String)(CType(Me._container, BELEGARTTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return CType(Me, Data.ModelRow).Get(Of String)(CType(Me._container, BELEGARTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            CType(Me, Data.ModelRow).[Set](Of String)(CType(Me._container, BELEGARTTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return CType(Me, Data.ModelRow).Get(Of String)(CType(Me._container, BELEGARTTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            CType(Me, Data.ModelRow).[Set](Of String)(CType(Me._container, BELEGARTTable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE1 and VALUE2 exist only on BELEGART rows. The ColFunction markers set in AddColumns
        ''' belong to the columns, and these accessors read and write plain strings regardless of
        ''' them.
        ''' </summary>
        Public Property VALUE1() As String
          Get
            Return CType(Me, Data.ModelRow).Get(Of String)(CType(Me._container, BELEGARTTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            CType(Me, Data.ModelRow).[Set](Of String)(CType(Me._container, BELEGARTTable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2() As String
          Get
            Return CType(Me, Data.ModelRow).Get(Of String)(CType(Me._container, BELEGARTTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            CType(Me, Data.ModelRow).[Set](Of String)(CType(Me._container, BELEGARTTable).VALUE2Column, value)
          End Set
        End Property


      End Class

    End Class


    ''' <summary>
    ''' Same eight-column schema as BELEGART without VALUE1 and VALUE2. Its column fields are
    ''' ReadOnly, which VB lets only constructors assign, so both constructors repeat the same
    ''' assignments.
    ''' </summary>
    Public Class BEREICHTable : Inherits Specialized.ModelTable

      ''' <summary>
      ''' The column fields are public so that the typed row accessors can reach each column object
      ''' directly through the container.
      ''' </summary>
      Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Int32)
      Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)

      Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

      ''' <summary>
      ''' This ctor is used by TMP tables with no relation to other tables (i.e. just used to hold queried data)
      ''' </summary>
      Protected Sub New()
        ' The base call names the table BEREICH and passes no parent table; Clone builds its new
        ' instance through this form.
        MyBase.New("BEREICH")

        Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")

        Me.IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX")
        Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")

        Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")

        ' Define columns, relations and constraints
        AddColumns()

        InitClass()

      End Sub

      ''' <summary>
      ''' Parented constructor. It repeats every assignment of the parameterless one because
      ''' ReadOnly fields cannot be set from a shared helper method, so any change to a column must
      ''' be made in both constructors.
      ''' </summary>
      Public Sub New(ByVal parentTable As DOVETable)
        MyBase.New("BEREICH", parentTable)

        Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")

        Me.IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX")
        Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")

        Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")

        ' Define columns, relations and constraints
        AddColumns()

        ' In both constructors InitClass follows AddColumns, so column registration always comes
        ' first.
        InitClass()

      End Sub

      Public Overrides Function Clone() As Data.ModelTable
        ' Uses the protected parameterless constructor, so the table handed to InitClone is built
        ' without a DOVETable parent.
        Return InitClone(New BEREICHTable())
      End Function

      ''' <summary>
      ''' Adds the eight columns in field declaration order, the same order as BELEGART's first
      ''' eight columns.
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
      ''' Whatever RowIdentifier the new BEREICH row reports is stored in its primary-key cell
      ''' before NewRow hands the row back.
      ''' </summary>
      Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Always yields a BEREICHRow that InitRow has already keyed, typed as ModelRowBase to match
      ''' the base signature.
      ''' </summary>
      Public Overrides Function NewRow() As Data.ModelRowBase
        Return InitRow(New BEREICHRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(BEREICHRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.BaseFactData
        End Get
      End Property

      ''' <summary>
      ''' Typed row for BEREICH, with the same properties as the first eight of BELEGARTRow. Each
      ''' accessor casts _container to BEREICHTable to find its column, so the row must live in a
      ''' BEREICHTable.
      ''' </summary>
      Public Class BEREICHRow : Inherits Data.ModelRow

        Public Sub New(ByVal table As BEREICHTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return CType(Me, Data.ModelRow).Get(Of String)(CType(Me._container, BEREICHTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            CType(Me, Data.ModelRow).[Set](Of String)(CType(Me._container, BEREICHTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return CType(Me, Data.ModelRow).Get(Of String)(CType(Me._container, BEREICHTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            CType(Me, Data.ModelRow).[Set](Of String)(CType(Me._container, BEREICHTable).REFPKEYColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' The IDX accessors pair the Int32 generic argument with the Int32 column, so a value
        ''' round-trips without conversion.
        ''' </summary>
        Public Property IDX() As Int32
          Get
            Return CType(Me, Data.ModelRow).Get(Of Int32)(CType(Me._container, BEREICHTable).IDXColumn)
          End Get
          Set(ByVal value As Int32)
            CType(Me, Data.ModelRow).[Set](Of Int32)(CType(Me._container, BEREICHTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return CType(Me, Data.ModelRow).Get(Of String)(CType(Me._container, BEREICHTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            CType(Me, Data.ModelRow).[Set](Of String)(CType(Me._container, BEREICHTable).VALUEColumn, value)
          End Set
        End Property


        Public Property VALUEFIC() As String
          Get
            Return CType(Me, Data.ModelRow).Get(Of String)(CType(Me._container, BEREICHTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            CType(Me, Data.ModelRow).[Set](Of String)(CType(Me._container, BEREICHTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return CType(Me, Data.ModelRow).Get(Of String)(CType(Me._container, BEREICHTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            CType(Me, Data.ModelRow).[Set](Of String)(CType(Me._container, BEREICHTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return CType(Me, Data.ModelRow).Get(Of String)(CType(Me._container, BEREICHTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            CType(Me, Data.ModelRow).[Set](Of String)(CType(Me._container, BEREICHTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return CType(Me, Data.ModelRow).Get(Of String)(CType(Me._container, BEREICHTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            CType(Me, Data.ModelRow).[Set](Of String)(CType(Me._container, BEREICHTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class

    End Class

    ''' <summary>
    ''' Third table with the identical eight-column layout and two constructors, differing from
    ''' BEREICH only in the name DOMEART and its row type.
    ''' </summary>
    Public Class DOMEARTTable : Inherits Specialized.ModelTable

      ''' <summary>
      ''' ReadOnly column fields that only the two constructors below assign; the row accessors read
      ''' them through the container.
      ''' </summary>
      Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Int32)
      Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)

      Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

      ''' <summary>
      ''' This ctor is used by TMP tables with no relation to other tables (i.e. just used to hold queried data)
      ''' </summary>
      Protected Sub New()
        ' Unparented form named DOMEART. Clone relies on it, and it must build exactly the same
        ' columns as the parented constructor or clones would differ in shape.
        MyBase.New("DOMEART")

        Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")

        Me.IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX")
        Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")

        Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")

        ' Define columns, relations and constraints
        AddColumns()

        InitClass()

      End Sub

      ''' <summary>
      ''' Attaches the table to its DOVETable parent. The column set is the same as the unparented
      ''' constructor's, column for column.
      ''' </summary>
      Public Sub New(ByVal parentTable As DOVETable)
        MyBase.New("DOMEART", parentTable)

        Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")

        Me.IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX")
        Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")

        Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")

        ' Define columns, relations and constraints
        AddColumns()

        ' InitClass is called only once every column has been added through AddColumns.
        InitClass()

      End Sub

      Public Overrides Function Clone() As Data.ModelTable
        ' The clone starts from an unparented DOMEARTTable that InitClone then completes and
        ' returns.
        Return InitClone(New DOMEARTTable())
      End Function

      ''' <summary>
      ''' PKEY must be among the added columns, since InitRow writes into the table's
      ''' PrimaryKeyColumn on every new row.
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
      ''' Same keying rule as the other tables: the primary-key cell of each new DOMEART row
      ''' receives that row's RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As Data.ModelRowBase
        ' Wraps the new DOMEARTRow in InitRow, so callers never receive an unkeyed row.
        Return InitRow(New DOMEARTRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          ' Matches the concrete type that NewRow creates.
          Return GetType(DOMEARTRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.BaseFactData
        End Get
      End Property

      ''' <summary>
      ''' Typed DOMEART row. The getters and setters cast _container to DOMEARTTable, so the row is
      ''' usable only inside such a table.
      ''' </summary>
      Public Class DOMEARTRow : Inherits Data.ModelRow

        Public Sub New(ByVal table As DOMEARTTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return CType(Me, Data.ModelRow).Get(Of String)(CType(Me._container, DOMEARTTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            CType(Me, Data.ModelRow).[Set](Of String)(CType(Me._container, DOMEARTTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return CType(Me, Data.ModelRow).Get(Of String)(CType(Me._container, DOMEARTTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            CType(Me, Data.ModelRow).[Set](Of String)(CType(Me._container, DOMEARTTable).REFPKEYColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' IDX is the only non-string property; Get and Set use Int32, the same type the column was
        ''' created with.
        ''' </summary>
        Public Property IDX() As Int32
          Get
            Return CType(Me, Data.ModelRow).Get(Of Int32)(CType(Me._container, DOMEARTTable).IDXColumn)
          End Get
          Set(ByVal value As Int32)
            CType(Me, Data.ModelRow).[Set](Of Int32)(CType(Me._container, DOMEARTTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return CType(Me, Data.ModelRow).Get(Of String)(CType(Me._container, DOMEARTTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            CType(Me, Data.ModelRow).[Set](Of String)(CType(Me._container, DOMEARTTable).VALUEColumn, value)
          End Set
        End Property


        Public Property VALUEFIC() As String
          Get
            Return CType(Me, Data.ModelRow).Get(Of String)(CType(Me._container, DOMEARTTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            CType(Me, Data.ModelRow).[Set](Of String)(CType(Me._container, DOMEARTTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return CType(Me, Data.ModelRow).Get(Of String)(CType(Me._container, DOMEARTTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            CType(Me, Data.ModelRow).[Set](Of String)(CType(Me._container, DOMEARTTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return CType(Me, Data.ModelRow).Get(Of String)(CType(Me._container, DOMEARTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            CType(Me, Data.ModelRow).[Set](Of String)(CType(Me._container, DOMEARTTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return CType(Me, Data.ModelRow).Get(Of String)(CType(Me._container, DOMEARTTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            CType(Me, Data.ModelRow).[Set](Of String)(CType(Me._container, DOMEARTTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class

    End Class


    Partial Public Class KATEGTable : Inherits Specialized.ModelTable

      ''' <summary>
      ''' KATEG declares the same eight ReadOnly column fields as BEREICH and DOMEART; they can be
      ''' assigned only in its constructors.
      ''' </summary>
      Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Int32)
      Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)

      Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

      ''' <summary>
      ''' This ctor is used by TMP tables with no relation to other tables (i.e. just used to hold queried data)
      ''' </summary>
      Protected Sub New()
        ' Unparented constructor named KATEG, used by Clone; its column setup must stay identical
        ' to the parented constructor's.
        MyBase.New("KATEG")

        Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")

        Me.IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX")
        Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")

        Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")

        ' Define columns, relations and constraints
        AddColumns()

        InitClass()

      End Sub

      ''' <summary>
      ''' Parented constructor for KATEG. It repeats the column assignments because ReadOnly fields
      ''' accept assignment only inside a constructor.
      ''' </summary>
      Public Sub New(ByVal parentTable As DOVETable)
        MyBase.New("KATEG", parentTable)

        Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Me.REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")

        Me.IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX")
        Me.VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")

        Me.VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")

        ' Define columns, relations and constraints
        AddColumns()

        ' Called after AddColumns, following the same order as the other tables.
        InitClass()

      End Sub

      Public Overrides Function Clone() As Data.ModelTable
        ' Hands a new KATEGTable built by the parameterless constructor to InitClone and returns
        ' InitClone's result.
        Return InitClone(New KATEGTable())
      End Function

      ''' <summary>
      ''' Adds the eight columns in the same order as BEREICH and DOMEART, with PKEY first.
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
      ''' A new KATEG row takes its RowIdentifier as its primary-key value before any other cell is
      ''' set.
      ''' </summary>
      Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As Data.ModelRowBase
        ' Builds a KATEGRow bound to this table and keys it through InitRow before returning it.
        Return InitRow(New KATEGRow(Me))
      End Function

      ''' <summary>
      ''' Reports KATEGRow, the type NewRow constructs, so the declared row type and the rows
      ''' actually produced stay in step.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(KATEGRow)
        End Get
      End Property


    End Class

#End Region ' [Table-Definitions]

  End Class

End Namespace
