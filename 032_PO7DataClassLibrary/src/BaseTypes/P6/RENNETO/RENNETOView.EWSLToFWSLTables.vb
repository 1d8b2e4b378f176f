' Defines the table types nested in the RENNETOView model view: EWSLTable, FOERDERAKTETable and
' FWSLTable, plus an empty partial declaration of GEBONRTable. Each table's constructor passes a
' table name to the base class, registers its typed ModelColumn fields through AddColumns and then
' calls InitClass. NewRow creates the table's own row class and passes it through InitRow, which
' writes the row's RowIdentifier into the primary key column before base initialisation runs. Each
' nested row class exposes one typed property per column, reading and writing through its
' container table's column objects. EWSLTable and FWSLTable register the same eight columns, and
' FOERDERAKTETable adds VALUE1 to VALUE6.
Imports ObroFen
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.P6.RENNETO
    Partial Public Class RENNETOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class EWSLTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Takes the owning RENNETOTable as parent and names the table EWSL. Columns are added
            ''' before InitClass, so InitClass runs with the full column set already in place.
            ''' </summary>
            Public Sub New(ByVal parentTable As RENNETOTable)
                MyBase.New("EWSL", parentTable)
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Registers the eight columns in a fixed order: PKEY, REFPKEY and IDX, then the five
            ''' VALUE columns. The row properties below reach these same column objects through the
            ''' container, so a column added here has no typed accessor unless one is also written
            ''' in EWSLRow.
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
            ''' Creates an EWSLRow bound to this table rather than a plain ModelRow, because the
            ''' typed properties cast their container back to EWSLTable. InitRow then fills the key
            ''' before the row is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Dim result As EWSLRow = New EWSLRow(Me)
                Return InitRow(result)
            End Function

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Gives the primary key column the row's own RowIdentifier, so every row from
                ' NewRow starts with a key without the caller setting one. This happens before
                ' MyBase.InitRow, so base initialisation already sees the key.
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return MyBase.InitRow(result)
            End Function
            ''' <summary>
            ''' Builds a new EWSLTable through the parameterless constructor, which has no parent
            ''' table, and returns whatever InitClone makes of it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New EWSLTable())
            End Function
            ''' <summary>
            ''' Reports EWSLRow as the row class, matching the type NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(EWSLRow)
                End Get
            End Property
            ''' <summary>
            ''' All three tables here report ViewTable as their kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ViewTable
                End Get
            End Property
            ''' <summary>
            ''' Each property reads or writes exactly one column by handing the container's column
            ''' object to the inherited Get or Set. Every accessor casts _container with CType, so
            ''' the row must belong to an EWSLTable; any other table type raises
            ''' InvalidCastException on first access.
            ''' </summary>
            Public Class EWSLRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As EWSLTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' On a row from NewRow, the key written by InitRow is already present here, so
                ''' setting PKEY afterwards replaces that generated value.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, EWSLTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, EWSLTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' InitRow fills only the primary key, so REFPKEY keeps its column default until
                ''' something sets it.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, EWSLTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, EWSLTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The only Integer property; all the others in this row are strings.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, EWSLTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, EWSLTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, EWSLTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, EWSLTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, EWSLTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, EWSLTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, EWSLTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, EWSLTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, EWSLTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, EWSLTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, EWSLTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, EWSLTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class
        ''' <summary>
        ''' Follows the EWSLTable pattern but declares its column objects here as read-only instance
        ''' fields, so each table instance, clones included, owns its own column set of fourteen
        ''' columns.
        ''' </summary>
        Public Class FOERDERAKTETable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' Clone uses this constructor. It passes only the name, so the resulting table has no
            ''' parent, yet it registers the same columns as the public constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FOERDERAKTE")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' VB runs these field initialisers right after MyBase.New returns and before the rest
            ''' of the constructor body, so every column object exists by the time AddColumns adds
            ''' it. PKEY is the only column flagged IsPKey, and each string column defaults to
            ''' Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}   'Zeiger nach oben
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only Integer column and defaults to 0 rather than Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)   'zB 00000
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing) 'zB 00000-i
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing) 'Modus DVx
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing) 'Detailinfo
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing) 'Datenbit Position
            ''' <summary>
            ''' VALUE1 to VALUE6 appear only in this table; EWSL and FWSL stop at VALUEDB.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)
            Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3", Nothing)
            Public ReadOnly VALUE4Column As New ModelColumn(Of String)("VALUE4", Nothing)
            Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5", Nothing)
            Public ReadOnly VALUE6Column As New ModelColumn(Of String)("VALUE6", Nothing)
            ''' <summary>
            ''' Uses the same AddColumns then InitClass order as the parameterless constructor, so
            ''' an original and its clone end up with identical columns in identical order.
            ''' </summary>
            Public Sub New(ByVal parentTable As RENNETOTable)
                MyBase.New("FOERDERAKTE", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Registration order follows the field declarations above: the eight columns shared
            ''' with FWSL first, then VALUE1 to VALUE6.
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
                Columns.Add(VALUE2Column)
                Columns.Add(VALUE3Column)
                Columns.Add(VALUE4Column)
                Columns.Add(VALUE5Column)
                Columns.Add(VALUE6Column)
            End Sub
            ''' <summary>
            ''' Produces a FOERDERAKTERow, whose properties cast the container to FOERDERAKTETable,
            ''' so rows must come from this table type.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Dim result As FOERDERAKTERow = New FOERDERAKTERow(Me)
                Return InitRow(result)
            End Function
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The key column receives the RowIdentifier before the base InitRow runs. A later
                ' write to PKEY overwrites it.
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return MyBase.InitRow(result)
            End Function
            ''' <summary>
            ''' Starts from the parentless constructor, so the copy does not share this table's
            ''' parent through construction.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New FOERDERAKTETable())
            End Function
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(FOERDERAKTERow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ViewTable
                End Get
            End Property

            ''' <summary>
            ''' Typed accessors for one FOERDERAKTE row. Each goes through CType(_container,
            ''' FOERDERAKTETable), so the row only works while its container is a FOERDERAKTETable.
            ''' </summary>
            Public Class FOERDERAKTERow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As FOERDERAKTETable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, FOERDERAKTETable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FOERDERAKTETable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, FOERDERAKTETable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FOERDERAKTETable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX converts through Integer on both Get and Set, unlike the string properties
                ''' around it.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, FOERDERAKTETable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, FOERDERAKTETable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, FOERDERAKTETable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FOERDERAKTETable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, FOERDERAKTETable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FOERDERAKTETable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, FOERDERAKTETable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FOERDERAKTETable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, FOERDERAKTETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FOERDERAKTETable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, FOERDERAKTETable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FOERDERAKTETable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE1 to VALUE6 use the same Get and Set pattern as the earlier columns, each
                ''' tied to its own column field declared on the table.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return Me.Get(CType(_container, FOERDERAKTETable).VALUE1Column)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FOERDERAKTETable).VALUE1Column, value)
                    End Set
                End Property
                Public Property VALUE2() As String
                    Get
                        Return Me.Get(CType(_container, FOERDERAKTETable).VALUE2Column)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FOERDERAKTETable).VALUE2Column, value)
                    End Set
                End Property
                Public Property VALUE3() As String
                    Get
                        Return Me.Get(CType(_container, FOERDERAKTETable).VALUE3Column)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FOERDERAKTETable).VALUE3Column, value)
                    End Set
                End Property
                Public Property VALUE4() As String
                    Get
                        Return Me.Get(CType(_container, FOERDERAKTETable).VALUE4Column)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FOERDERAKTETable).VALUE4Column, value)
                    End Set
                End Property
                Public Property VALUE5() As String
                    Get
                        Return Me.Get(CType(_container, FOERDERAKTETable).VALUE5Column)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FOERDERAKTETable).VALUE5Column, value)
                    End Set
                End Property
                Public Property VALUE6() As String
                    Get
                        Return Me.Get(CType(_container, FOERDERAKTETable).VALUE6Column)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FOERDERAKTETable).VALUE6Column, value)
                    End Set
                End Property
            End Class

        End Class
        ''' <summary>
        ''' Same column names, types and order as EWSLTable; only the table name FWSL and the row
        ''' class differ. Column objects are per-instance read-only fields.
        ''' </summary>
        Public Class FWSLTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' Clone uses this parameterless constructor. With no parent argument it still adds the
            ''' same eight columns before InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FWSL")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' As in FOERDERAKTETable, only PKEY carries IsPKey. The other string columns default
            ''' to Nothing, and IDX defaults to 0.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}   'Zeiger nach oben
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)   'zB 00000
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing) 'zB 00000-i
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing) 'Modus DVx
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing) 'Detailinfo
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing) 'Datenbit Position

            ''' <summary>
            ''' Public constructor for a table owned by a RENNETOTable. Because the field
            ''' initialisers have already run, AddColumns finds every column object set.
            ''' </summary>
            Public Sub New(ByVal parentTable As RENNETOTable)
                MyBase.New("FWSL", parentTable)
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Eight columns in the same order as EWSLTable, so positions line up between the two
            ''' tables.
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
            ''' Creates an FWSLRow so the typed properties can cast their container to FWSLTable,
            ''' then lets InitRow stamp the key.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Dim result As FWSLRow = New FWSLRow(Me)
                Return InitRow(result)
            End Function
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Writes RowIdentifier into the primary key column before base initialisation, so
                ' each new FWSL row has a key from the start.
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return MyBase.InitRow(result)
            End Function
            ''' <summary>
            ''' Clones start as a parentless FWSLTable with the same columns before InitClone is
            ''' applied.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New FWSLTable())
            End Function
            ''' <summary>
            ''' Must agree with the row class NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(FWSLRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ViewTable
                End Get
            End Property
            ''' <summary>
            ''' Typed access to one FWSL row. Every accessor casts _container to FWSLTable, so
            ''' attaching the row to another table type makes each property throw
            ''' InvalidCastException.
            ''' </summary>
            Public Class FWSLRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As FWSLTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, FWSLTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FWSLTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, FWSLTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FWSLTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The only Integer property of the row; its column defaults to 0.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, FWSLTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, FWSLTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, FWSLTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FWSLTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, FWSLTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FWSLTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, FWSLTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FWSLTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, FWSLTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FWSLTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Last column of the row, matching the last entry added in AddColumns.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, FWSLTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FWSLTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class
        Partial Public Class GEBONRTable
            Inherits ObroFen.Data.Specialized.ModelTable
        End Class
    End Class
End Namespace
