' Defines typed child tables of RGPOST02View (BEAGRU, BTRCODE, FREMDWSL, IDCODE), each pairing a
' ModelTable subclass with a nested ModelRow subclass whose properties read and write cells
' through the owning table's column objects. BTRCODE, FREMDWSL and IDCODE are built in a fixed
' order: they pass their name (and optional parent RGPOST02Table) to the base, register their
' column objects with AddColumns, and then call InitClass. NewRow creates the matching row class
' and runs it through InitRow, which seeds the primary-key cell from the row's RowIdentifier. Each
' row finds its columns by casting its container back to its own table class, so rows must stay in
' a table of that exact class.
Namespace BaseTypes.P6.RGPO
Partial Public Class RGPOST02View
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class BEAGRUTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Seeds a new BEAGRU row. The base initialization runs first, and the primary-key cell is
        ''' written afterwards, so the RowIdentifier value replaces whatever the base left in that
        ''' cell. The same row object is returned, which lets NewRow hand it straight back to the
        ''' caller.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            MyBase.InitRow(result)
            ' Writes through Item with the base's PrimaryKeyColumn rather than through the typed
            ' PKEY property, so the key lands in whichever column the base reports as primary key.
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every row obtained here has already been through InitRow, so callers receive it with its
        ''' key cell filled. The BEAGRURow is returned as ModelRowBase, its ancestor type.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BEAGRURow(Me))
        End Function

        ''' <summary>
        ''' Names the same class that NewRow constructs; the two must change together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BEAGRURow)
            End Get
        End Property

        ''' <summary>
        ''' Reports Multi for this table; the other three tables below report the same kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Multi
            End Get
        End Property

        ''' <summary>
        ''' Typed row for BEAGRUTable. Every property casts _container to BEAGRUTable and passes
        ''' that table's column object to Get or Set, so a row held by any other table class would
        ''' throw InvalidCastException on first access.
        ''' </summary>
        Public Class BEAGRURow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Accepting only BEAGRUTable keeps the container casts in the properties valid for
            ''' rows created through this constructor.
            ''' </summary>
            Public Sub New(ByVal table As BEAGRUTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Writing PKEY after creation replaces the value InitRow seeded, if PKEY is the column
            ''' the base reports as primary key.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, BEAGRUTable).PKEYColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BEAGRUTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Same pattern as PKEY, a string cell reached through REFPKEYColumn of the owning
            ''' table.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, BEAGRUTable).REFPKEYColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BEAGRUTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Read and written as Integer through Get(Of Integer), so the column behind IDXColumn
            ''' must hold Integer values.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, BEAGRUTable).IDXColumn)
                End Get

                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(_container, BEAGRUTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VB is case-insensitive, so inside this setter the parameter value shadows the
            ''' property name VALUE; the call stores the incoming argument rather than reading the
            ''' property back.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BEAGRUTable).VALUEColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BEAGRUTable).VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Plain string accessor; like every property here, it goes through the container cast
            ''' on each get and set.
            ''' </summary>
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, BEAGRUTable).VALUEFICColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BEAGRUTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BEAGRUTable).VALUEQMODEColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BEAGRUTable).VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Same get/set pattern over VALUEINFOCONDPARAMColumn.
            ''' </summary>
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, BEAGRUTable).VALUEINFOCONDPARAMColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BEAGRUTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, BEAGRUTable).VALUEDBColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BEAGRUTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 appears only on BEAGRURow among the rows shown; it uses BEAGRUTable's
            ''' VALUE1Column.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return Me.Get(Of String)(CType(_container, BEAGRUTable).VALUE1Column)
                End Get

                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, BEAGRUTable).VALUE1Column, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Table named "BTRCODE" with eight columns. Each instance creates its own column objects as
    ''' ReadOnly fields, and rows reach them through their container, so a row reads columns of the
    ''' exact table instance that holds it.
    ''' </summary>
    Public Class BTRCODETable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' This is the only column here flagged IsPKey = True, so it is the key cell that InitRow
        ''' fills with the row identifier. Its default is Nothing until then.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' Defaults to 0, so an IDX cell has an integer value even when nothing has set it.
        ''' </summary>
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' The string value columns all default to Nothing. Their order in AddColumns, not here,
        ''' decides their order in Columns.
        ''' </summary>
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Parameterless and protected, so only this class or a subclass can use it; Clone relies
        ''' on it to get a table with no parent. VB runs field initializers right after MyBase.New,
        ''' so the column objects exist before AddColumns registers them.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BTRCODE")
            AddColumns()
            ' Runs only after all eight columns are in Columns, so whatever InitClass does sees
            ' the complete column set.
            InitClass()
        End Sub

        ''' <summary>
        ''' Ties the table to an RGPOST02Table parent and otherwise runs the same three steps in the
        ''' same order as the parameterless constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As RGPOST02Table)
            MyBase.New("BTRCODE", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Hands a fresh, parentless BTRCODETable, with its own new column objects, to the base
        ''' InitClone and returns whatever that produces.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BTRCODETable)
        End Function

        ''' <summary>
        ''' Registration order fixes the column positions in Columns: PKEY first, then REFPKEY, IDX,
        ''' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB last.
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
        ''' The base runs first and the key assignment comes last, so a new row's PKEY cell ends up
        ''' equal to its RowIdentifier.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            MyBase.InitRow(result)
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates a BTRCODERow bound to this table and seeds its key before returning it.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BTRCODERow(Me))
        End Function

        ''' <summary>
        ''' Must name the class NewRow builds, BTRCODERow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BTRCODERow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Multi
            End Get
        End Property

        ''' <summary>
        ''' Typed row for BTRCODETable. Each property casts _container to BTRCODETable, so the row
        ''' works only while it is held by a table of that class.
        ''' </summary>
        Public Class BTRCODERow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BTRCODETable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Assigning PKEY overwrites the identifier-derived key that InitRow wrote when the row
            ''' was created.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, BTRCODETable).PKEYColumn)
                End Get

                Set(value As String)
                    Me.Set(Of String)(CType(_container, BTRCODETable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, BTRCODETable).REFPKEYColumn)
                End Get

                Set(value As String)
                    Me.Set(Of String)(CType(_container, BTRCODETable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer accessor over IDXColumn; an unset cell reads as the column default of 0.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, BTRCODETable).IDXColumn)
                End Get

                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, BTRCODETable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' As in BEAGRURow, the setter parameter value shadows the property name VALUE, so the
            ''' argument is what gets stored.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BTRCODETable).VALUEColumn)
                End Get

                Set(value As String)
                    Me.Set(Of String)(CType(_container, BTRCODETable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, BTRCODETable).VALUEFICColumn)
                End Get

                Set(value As String)
                    Me.Set(Of String)(CType(_container, BTRCODETable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, BTRCODETable).VALUEQMODEColumn)
                End Get

                Set(value As String)
                    Me.Set(Of String)(CType(_container, BTRCODETable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, BTRCODETable).VALUEINFOCONDPARAMColumn)
                End Get

                Set(value As String)
                    Me.Set(Of String)(CType(_container, BTRCODETable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Last of the eight accessors. Each one maps one-to-one to a column registered in
            ''' AddColumns.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, BTRCODETable).VALUEDBColumn)
                End Get

                Set(value As String)
                    Me.Set(Of String)(CType(_container, BTRCODETable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Table named "FREMDWSL", built like BTRCODETable: eight column objects per instance, the same
    ''' constructor order, and rows that reach columns through a container cast.
    ''' </summary>
    Public Class FREMDWSLTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The only IsPKey column of this table. InitRow fills it from the row identifier.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' Integer column defaulting to 0; the string columns default to Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Protected, parentless constructor used by Clone. The column fields are already
        ''' initialized when AddColumns runs after MyBase.New.
        ''' </summary>
        Protected Sub New()
            MyBase.New("FREMDWSL")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Public constructor attaching the table to an RGPOST02Table parent before adding columns
        ''' and calling InitClass.
        ''' </summary>
        Public Sub New(ByVal parentTable As RGPOST02Table)
            MyBase.New("FREMDWSL", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Passes a new parentless FREMDWSLTable to InitClone; the clone gets its own column
        ''' objects, not this instance's.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New FREMDWSLTable)
        End Function

        ''' <summary>
        ''' The order here defines the column positions, with PKEY at the front and VALUEDB at the
        ''' end.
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
        ''' Overwrites the primary-key cell with RowIdentifier after base initialization, so the
        ''' base cannot leave a different key on new rows.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            MyBase.InitRow(result)
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Rows come back from NewRow with their key already seeded.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New FREMDWSLRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(FREMDWSLRow)
            End Get
        End Property

        ''' <summary>
        ''' Multi, matching the other tables in this view.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Multi
            End Get
        End Property

        ''' <summary>
        ''' Typed row for FREMDWSLTable; all accessors cast _container to FREMDWSLTable before using
        ''' its columns.
        ''' </summary>
        Public Class FREMDWSLRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As FREMDWSLTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Setting PKEY replaces the key seeded by InitRow.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, FREMDWSLTable).PKEYColumn)
                End Get

                Set(value As String)
                    Me.Set(Of String)(CType(_container, FREMDWSLTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, FREMDWSLTable).REFPKEYColumn)
                End Get

                Set(value As String)
                    Me.Set(Of String)(CType(_container, FREMDWSLTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Typed Integer access over IDXColumn.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, FREMDWSLTable).IDXColumn)
                End Get

                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, FREMDWSLTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The lowercase setter parameter value shadows the property VALUE, so the argument is
            ''' what gets stored.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, FREMDWSLTable).VALUEColumn)
                End Get

                Set(value As String)
                    Me.Set(Of String)(CType(_container, FREMDWSLTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, FREMDWSLTable).VALUEFICColumn)
                End Get

                Set(value As String)
                    Me.Set(Of String)(CType(_container, FREMDWSLTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, FREMDWSLTable).VALUEQMODEColumn)
                End Get

                Set(value As String)
                    Me.Set(Of String)(CType(_container, FREMDWSLTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, FREMDWSLTable).VALUEINFOCONDPARAMColumn)
                End Get

                Set(value As String)
                    Me.Set(Of String)(CType(_container, FREMDWSLTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Uses VALUEDBColumn, the last column AddColumns registers.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, FREMDWSLTable).VALUEDBColumn)
                End Get

                Set(value As String)
                    Me.Set(Of String)(CType(_container, FREMDWSLTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Table named "IDCODE", with the same eight-column layout, construction order and key seeding
    ''' as BTRCODETable and FREMDWSLTable.
    ''' </summary>
    Public Class IDCODETable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Flagged IsPKey = True; InitRow writes RowIdentifier into this column for each new row.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' IDX starts at 0 for rows that never set it.
        ''' </summary>
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Parentless protected constructor that Clone uses. Columns are registered before
        ''' InitClass runs.
        ''' </summary>
        Protected Sub New()
            MyBase.New("IDCODE")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Attaches to the RGPOST02Table parent, then registers columns and calls InitClass in that
        ''' order.
        ''' </summary>
        Public Sub New(ByVal parentTable As RGPOST02Table)
            MyBase.New("IDCODE", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The clone starts as a new IDCODETable with its own column objects; InitClone determines
        ''' what is carried over.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New IDCODETable)
        End Function

        ''' <summary>
        ''' Fixes column order from PKEY to VALUEDB. Each constructor calls it exactly once, before
        ''' InitClass.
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
        ''' Seeds each new row's primary-key cell with its RowIdentifier after base initialization.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            MyBase.InitRow(result)
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Builds an IDCODERow for this table and runs InitRow on it before returning.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New IDCODERow(Me))
        End Function

        ''' <summary>
        ''' Kept in step with NewRow, which creates IDCODERow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(IDCODERow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Multi
            End Get
        End Property

        ''' <summary>
        ''' Typed row for IDCODETable. A container of any other class makes every accessor throw
        ''' InvalidCastException.
        ''' </summary>
        Public Class IDCODERow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As IDCODETable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Writing PKEY changes the key that InitRow seeded from the row identifier.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, IDCODETable).PKEYColumn)
                End Get

                Set(value As String)
                    Me.Set(Of String)(CType(_container, IDCODETable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, IDCODETable).REFPKEYColumn)
                End Get

                Set(value As String)
                    Me.Set(Of String)(CType(_container, IDCODETable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer accessor; an unset cell yields the column default of 0.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, IDCODETable).IDXColumn)
                End Get

                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, IDCODETable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Inside the setter, value names the parameter, not the property VALUE.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, IDCODETable).VALUEColumn)
                End Get

                Set(value As String)
                    Me.Set(Of String)(CType(_container, IDCODETable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, IDCODETable).VALUEFICColumn)
                End Get

                Set(value As String)
                    Me.Set(Of String)(CType(_container, IDCODETable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, IDCODETable).VALUEQMODEColumn)
                End Get

                Set(value As String)
                    Me.Set(Of String)(CType(_container, IDCODETable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, IDCODETable).VALUEINFOCONDPARAMColumn)
                End Get

                Set(value As String)
                    Me.Set(Of String)(CType(_container, IDCODETable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB accessor, backed by the last column this table registers.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, IDCODETable).VALUEDBColumn)
                End Get

                Set(value As String)
                    Me.Set(Of String)(CType(_container, IDCODETable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class KNDAKTIVCDTable
        Inherits ObroFen.Data.Specialized.ModelTable

    End Class

End Class
End Namespace
