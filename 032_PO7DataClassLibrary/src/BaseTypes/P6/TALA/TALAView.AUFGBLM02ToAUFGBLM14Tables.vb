' Defines typed table and row classes nested in TALAView for four tables: AUFGBLM02, AUFGBLM06,
' AUFGBLM07 and AUFGBLM14. They share one eight-column layout of PKEY, REFPKEY, the integer IDX
' and five VALUE string columns. A table's constructor builds its column objects, registers them
' in a fixed order through AddColumns and then calls InitClass. NewRow creates the matching nested
' row type and passes it through InitRow, which copies the row's RowIdentifier into the
' primary-key column. Each row's typed properties cast the row's _container back to the owning
' table and read or write through that table's column objects with the inherited Get and Set.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.TALA
#Region "Views"
Partial Public Class TALAView
    Inherits ObroFen.Data.Specialized.ModelView
#Region "ModelTables"
    Partial Public Class AUFGBLM02Table
        Inherits ObroFen.Data.Specialized.ModelTable
        ' -------------------------------------------------
        Protected Sub AddColumns()
            ' Registers the column objects in a fixed order. It reads the column fields, so it
            ' must run only after they have been assigned; called earlier, it would hand Nothing
            ' to Columns.Add. Anything that walks Columns by position sees PKEY first and VALUEDB
            ' last.
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
        End Sub
        ' -------------------------------------------------
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Stamps the new row's key. The column that the inherited PrimaryKeyColumn refers to
            ' receives the row's own RowIdentifier, so the key is already filled when NewRow hands
            ' the row out. The same row object is returned so that NewRow can return the call's
            ' result directly.
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ModelRowBase
            ' The row is created with Me as its table, which is what its properties later rely on
            ' when they cast _container back to AUFGBLM02Table. InitRow then assigns the key.
            Return InitRow(New AUFGBLM02Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Reports the nested row class; it has to agree with the type that NewRow
                ' constructs, or callers checking RowType would expect a different row than they
                ' receive.
                Return GetType(AUFGBLM02Row)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As patConstants.enumTableKind
            Get
                ' All four tables in this file return tkTemp here.
                Return patConstants.enumTableKind.tkTemp
            End Get
        End Property


        ''' <summary>
        ''' Typed row for AUFGBLM02Table. Every property is a thin wrapper: it casts the inherited
        ''' _container to AUFGBLM02Table to reach a column object and then calls the inherited Get
        ''' or Set with it. This class holds no value fields of its own.
        ''' </summary>
        Public Class AUFGBLM02Row
            Inherits ObroFen.Data.ModelRow
            Public Sub New(table As AUFGBLM02Table)
                ' The table is passed on to the base constructor; the properties below cast the
                ' row's _container to AUFGBLM02Table.
                MyBase.New(table)
            End Sub
            Public Property PKEY As String
                Get
                    ' CType on _container throws InvalidCastException when the container is not an
                    ' AUFGBLM02Table. These accessors therefore work for rows whose container is
                    ' that table, such as rows built by NewRow, which passes the table to the row
                    ' constructor.
                    Return Me.Get(CType(Me._container, AUFGBLM02Table).PKEYColumn)
                End Get
                Set(value As String)
                    ' Writes go through the inherited Set with the same column object the getter
                    ' reads. If PKEY is the primary-key column, a value set here replaces the
                    ' RowIdentifier that InitRow stored.
                    Me.Set(CType(Me._container, AUFGBLM02Table).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    ' Same pattern as PKEY, but REFPKEY is an ordinary string column without the
                    ' IsPKey flag. InitRow does not touch it.
                    Return Me.Get(CType(Me._container, AUFGBLM02Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM02Table).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    ' IDX is the only Integer column of the table; every other column, both key
                    ' columns included, is a string.
                    Return Me.Get(CType(Me._container, AUFGBLM02Table).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(CType(Me._container, AUFGBLM02Table).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM02Table).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM02Table).VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The remaining VALUE properties repeat the same cast-and-delegate pattern, each
            ''' against its own column field. Renaming or retyping a column field means updating the
            ''' matching property here as well.
            ''' </summary>
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM02Table).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM02Table).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM02Table).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM02Table).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM02Table).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM02Table).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM02Table).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM02Table).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    ''' <summary>
    ''' Table class for AUFGBLM06 with the shared eight-column layout. Apart from its type names, it
    ''' differs from AUFGBLM07Table and AUFGBLM14Table only in the name string it gives to the base
    ''' constructors.
    ''' </summary>
    Public Class AUFGBLM06Table
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' The column objects are ReadOnly, so they can be assigned only inside a constructor. That
        ''' is why each constructor below repeats the same eight assignments rather than calling a
        ''' shared helper. Rows reach these fields through their _container.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        ' -------------------------------------------------
        Protected Sub New()
            ' Protected, parameterless constructor, used by Clone. It passes only the table name
            ' to the base and no parent table.
            MyBase.New("AUFGBLM06")
            ' PKEY is the only column created with IsPKey set to True.
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            ' IDX is created with 0 as its second argument, where the string columns get Nothing.
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            ' Order matters here. AddColumns reads the column fields, so all eight assignments
            ' must come first, and InitClass runs last, once Columns holds every column.
            Me.AddColumns()
            Me.InitClass()
        End Sub
        Public Sub New(ByVal parentTable As TALATable)
            ' Used when the table belongs to a TALATable: the parent is passed to the base
            ' together with the name, and then the same columns as in the protected constructor
            ' are built.
            MyBase.New("AUFGBLM06", parentTable)
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            ' Same closing sequence as the protected constructor, and for the same reason: the
            ' fields are filled before AddColumns reads them.
            Me.AddColumns()
            Me.InitClass()
        End Sub
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Builds an empty AUFGBLM06Table through the protected constructor, so the copy gets
            ' its own fresh column objects and no parent table argument. It hands that table to
            ' the inherited InitClone and returns the result.
            Return MyBase.InitClone(New AUFGBLM06Table())
        End Function
        ' -------------------------------------------------
        Protected Sub AddColumns()
            ' Same order as in AUFGBLM02Table. Keeping the orders identical keeps the four tables'
            ' Columns collections aligned position for position.
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
        End Sub
        ' -------------------------------------------------
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Same key stamping as in AUFGBLM02Table: the row's RowIdentifier goes into the
            ' primary-key column before the row leaves NewRow.
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ModelRowBase
            ' The new row gets this table as its container, so its typed properties can cast back
            ' to AUFGBLM06Table.
            Return InitRow(New AUFGBLM06Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Must stay in step with the row type created in NewRow above.
                Return GetType(AUFGBLM06Row)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As patConstants.enumTableKind
            Get
                ' Reports tkTemp, like the other tables in this file.
                Return patConstants.enumTableKind.tkTemp
            End Get
        End Property


        ''' <summary>
        ''' Typed row for AUFGBLM06Table. Each property casts _container to AUFGBLM06Table and
        ''' delegates to the inherited Get or Set with the matching column object.
        ''' </summary>
        Public Class AUFGBLM06Row
            Inherits ObroFen.Data.ModelRow
            Public Sub New(table As AUFGBLM06Table)
                MyBase.New(table)
            End Sub
            Public Property PKEY As String
                Get
                    ' The cast succeeds only when the row's container is an AUFGBLM06Table;
                    ' otherwise CType raises InvalidCastException before Get is reached.
                    Return Me.Get(CType(Me._container, AUFGBLM06Table).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM06Table).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM06Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM06Table).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Integer accessor for the IDX column, the only non-string column.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM06Table).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(CType(Me._container, AUFGBLM06Table).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM06Table).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM06Table).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM06Table).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM06Table).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM06Table).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM06Table).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM06Table).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM06Table).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is the last column registered by AddColumns; its accessor follows the same
            ''' pattern as the other VALUE properties.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM06Table).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM06Table).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    ''' <summary>
    ''' Same structure as AUFGBLM06Table, except for the name "AUFGBLM07" passed to both base
    ''' constructors and the row type it produces.
    ''' </summary>
    Public Class AUFGBLM07Table
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' ReadOnly column objects assigned only in the two constructors below. The rows of this
        ''' table read them through their _container.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        ' -------------------------------------------------
        Protected Sub New()
            ' Protected constructor used by Clone; it creates the table by name without a parent
            ' table.
            MyBase.New("AUFGBLM07")
            ' PKEY is again the only column flagged with IsPKey.
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            ' The fields must be assigned before AddColumns, which reads them; InitClass comes
            ' after registration.
            Me.AddColumns()
            Me.InitClass()
        End Sub
        Public Sub New(ByVal parentTable As TALATable)
            ' Constructor for a table owned by a TALATable; the parent is passed to the base along
            ' with the name.
            MyBase.New("AUFGBLM07", parentTable)
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            Me.AddColumns()
            Me.InitClass()
        End Sub
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The copy starts from the protected constructor with fresh column objects and is then
            ' passed to the inherited InitClone.
            Return MyBase.InitClone(New AUFGBLM07Table())
        End Function
        ' -------------------------------------------------
        Protected Sub AddColumns()
            ' Registration order is identical to the other tables, with PKEY first and VALUEDB
            ' last.
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
        End Sub
        ' -------------------------------------------------
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Copies the row's RowIdentifier into the primary-key column, so a row from NewRow
            ' already carries its key.
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ModelRowBase
            ' Passing Me ties the new row to this table, which its properties depend on for their
            ' cast.
            Return InitRow(New AUFGBLM07Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Kept consistent with NewRow, which constructs AUFGBLM07Row.
                Return GetType(AUFGBLM07Row)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As patConstants.enumTableKind
            Get
                ' Reports tkTemp, as every table in this file does.
                Return patConstants.enumTableKind.tkTemp
            End Get
        End Property


        ''' <summary>
        ''' Typed row for AUFGBLM07Table, using the same cast-and-delegate accessors as the other
        ''' row classes.
        ''' </summary>
        Public Class AUFGBLM07Row
            Inherits ObroFen.Data.ModelRow
            Public Sub New(table As AUFGBLM07Table)
                MyBase.New(table)
            End Sub
            Public Property PKEY As String
                Get
                    ' Throws InvalidCastException if the row's container is not an AUFGBLM07Table.
                    Return Me.Get(CType(Me._container, AUFGBLM07Table).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM07Table).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM07Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM07Table).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' IDX is the only Integer column; its setter accepts an Integer and passes it to the
            ''' inherited Set.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM07Table).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(CType(Me._container, AUFGBLM07Table).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM07Table).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM07Table).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM07Table).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM07Table).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM07Table).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM07Table).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM07Table).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM07Table).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM07Table).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM07Table).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    ''' <summary>
    ''' Last of the four tables. Apart from its type names, it differs from the others only in the
    ''' name "AUFGBLM14" given to the base constructors.
    ''' </summary>
    Public Class AUFGBLM14Table
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' The eight ReadOnly column objects, assignable only in the constructors that follow.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        ' -------------------------------------------------
        Protected Sub New()
            ' Protected constructor without a parent table; Clone relies on it.
            MyBase.New("AUFGBLM14")
            ' PKEY is created as the key column; every other column here is created without
            ' IsPKey.
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            ' The assignments above have to precede AddColumns, and InitClass follows once all
            ' columns are registered.
            Me.AddColumns()
            Me.InitClass()
        End Sub
        Public Sub New(ByVal parentTable As TALATable)
            ' Constructor for use under a TALATable parent; the remaining steps mirror the
            ' protected constructor.
            MyBase.New("AUFGBLM14", parentTable)
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            Me.AddColumns()
            Me.InitClass()
        End Sub
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Builds a fresh AUFGBLM14Table and lets the inherited InitClone complete the copy,
            ' whose result is returned.
            Return MyBase.InitClone(New AUFGBLM14Table())
        End Function
        ' -------------------------------------------------
        Protected Sub AddColumns()
            ' Same registration order as the other three tables, so positional access to Columns
            ' lines up across all of them.
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
        End Sub
        ' -------------------------------------------------
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Stores the new row's RowIdentifier in the primary-key column before NewRow returns
            ' the row.
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ModelRowBase
            ' The row is created with this table as its container, so its property casts to
            ' AUFGBLM14Table succeed.
            Return InitRow(New AUFGBLM14Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Must name the same row class that NewRow constructs.
                Return GetType(AUFGBLM14Row)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As patConstants.enumTableKind
            Get
                ' Reports tkTemp, matching the other three tables.
                Return patConstants.enumTableKind.tkTemp
            End Get
        End Property


        ''' <summary>
        ''' Typed row for AUFGBLM14Table; each accessor casts _container to this table and delegates
        ''' to the inherited Get or Set.
        ''' </summary>
        Public Class AUFGBLM14Row
            Inherits ObroFen.Data.ModelRow
            Public Sub New(table As AUFGBLM14Table)
                MyBase.New(table)
            End Sub
            Public Property PKEY As String
                Get
                    ' Raises InvalidCastException when the row's container is not an
                    ' AUFGBLM14Table.
                    Return Me.Get(CType(Me._container, AUFGBLM14Table).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM14Table).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM14Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM14Table).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The IDX accessor is typed Integer, unlike the seven string accessors of this row.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM14Table).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(CType(Me._container, AUFGBLM14Table).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM14Table).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM14Table).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM14Table).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM14Table).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM14Table).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM14Table).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM14Table).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM14Table).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Final accessor of the final row class, following the same pattern against
            ''' VALUEDBColumn.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(Me._container, AUFGBLM14Table).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(Me._container, AUFGBLM14Table).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
#End Region ' ModelTables
End Class
#End Region ' Views
End Namespace
