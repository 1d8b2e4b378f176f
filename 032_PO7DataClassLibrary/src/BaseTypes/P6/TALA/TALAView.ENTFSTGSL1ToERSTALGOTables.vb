' Defines four typed tables nested in the TALA view, each with the same eight columns: a string
' primary key PKEY, REFPKEY, an integer IDX, and five string value columns. Every table follows
' the same sequence: a constructor creates the column objects, AddColumns registers them in
' Columns, and InitClass runs last. NewRow wraps a new typed row in InitRow, which puts the row's
' RowIdentifier into the primary key column. Typed row properties read and write their value by
' casting the row's container back to the owning table and passing that table's column object to
' Get or Set.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.TALA

  Partial Public Class TALAView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class ENTFSTGSL1Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Used when the table belongs to a TALATable; the name and parent go to the base class
      ''' before any columns exist.
      ''' </summary>
      Public Sub New(parentTable As TALATable)
        MyBase.New("ENTFSTGSL1", parentTable)
        ' PKEY is the only column here built with IsPKey set; it and the string columns default to
        ' Nothing.
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        ' IDX is the only non-string column, so an unset IDX reads as 0 rather than Nothing.
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' The column fields must all be assigned before AddColumns runs, because AddColumns passes
        ' the field references to Columns.Add; any field still unassigned at that point would be
        ' added as Nothing.
        Me.AddColumns()
        ' InitClass is called last, after all eight columns are registered.
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' The copy comes from the parameterless constructor, so it gets its own new column objects
      ''' and no parent table; InitClone then receives that instance.
      ''' </summary>
      Public Overrides Function Clone() As ModelTable
        Return InitClone(New ENTFSTGSL1Table())
      End Function

      ''' <summary>
      ''' Registers the columns in a fixed order from PKEY to VALUEDB; the same list and order are
      ''' repeated in each table below.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' A row created through NewRow gets a primary key value without the caller setting one: the
      ''' row's RowIdentifier is written into PrimaryKeyColumn before the row is returned.
      ''' </summary>
      Protected Overrides Function InitRow(result As ModelRow) As ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' The row is created with this table as its container, which the typed properties rely on
      ''' for their casts; callers receive it as ModelRowBase and cast it to ENTFSTGSL1Row to use
      ''' those properties.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New ENTFSTGSL1Row(Me))
      End Function

      ''' <summary>
      ''' Reports the concrete row class that NewRow produces.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(ENTFSTGSL1Row)
        End Get
      End Property

      ''' <summary>
      ''' All four tables in this file report EnumTable as their kind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.EnumTable
        End Get
      End Property

      ''' <summary>
      ''' Holds no values of its own; each property passes through to the base Get and Set for one
      ''' column.
      ''' </summary>
      Public Class ENTFSTGSL1Row
        Inherits ModelRow

        Public Sub New(table As ENTFSTGSL1Table)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' This cast only succeeds when the row's container is an ENTFSTGSL1Table; the constructor
        ''' accepts only that type, so a row built there satisfies it.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(CType(Me._container, ENTFSTGSL1Table).PKEYColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ENTFSTGSL1Table).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(CType(Me._container, ENTFSTGSL1Table).REFPKEYColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ENTFSTGSL1Table).REFPKEYColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' Exposed as Integer to match IDXColumn, which is declared with Integer and a default of
        ''' 0.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(CType(Me._container, ENTFSTGSL1Table).IDXColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ENTFSTGSL1Table).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(CType(Me._container, ENTFSTGSL1Table).VALUEColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ENTFSTGSL1Table).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(CType(Me._container, ENTFSTGSL1Table).VALUEFICColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ENTFSTGSL1Table).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(CType(Me._container, ENTFSTGSL1Table).VALUEQMODEColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ENTFSTGSL1Table).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(CType(Me._container, ENTFSTGSL1Table).VALUEINFOCONDPARAMColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ENTFSTGSL1Table).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the last column registered by AddColumns.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(CType(Me._container, ENTFSTGSL1Table).VALUEDBColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ENTFSTGSL1Table).VALUEDBColumn, Value)
          End Set
        End Property
      End Class
    End Class
    ''' <summary>
    ''' Has the same columns and behaviour as ENTFSTGSL1Table under the table name ENTFSTGSL2, but
    ''' declares its column fields here as ReadOnly. They can therefore be assigned only inside a
    ''' constructor, which is why both constructors build every column.
    ''' </summary>
    Public Class ENTFSTGSL2Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Each row property casts to this table and reads these public fields, so the field names
      ''' are part of the row's access path.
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
      ''' Protected and without a parent; Clone is its only caller shown here.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ENTFSTGSL2")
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

      ''' <summary>
      ''' Apart from passing parentTable to the base, builds exactly the same columns as the
      ''' protected constructor; a column added to one constructor must also be added to the other
      ''' and to AddColumns.
      ''' </summary>
      Public Sub New(parentTable As TALATable)
        MyBase.New("ENTFSTGSL2", parentTable)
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

      ''' <summary>
      ''' Each call builds a new, separate table instance with its own column objects.
      ''' </summary>
      Public Overrides Function Clone() As ModelTable
        Return InitClone(New ENTFSTGSL2Table())
      End Function

      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' For example, a row whose RowIdentifier is R comes back from NewRow with R in its primary
      ''' key column, and it can be read later through the PKEY property.
      ''' </summary>
      Protected Overrides Function InitRow(result As ModelRow) As ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' The returned row is already keyed by InitRow, so callers that only set the value columns
      ''' still get a keyed row.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New ENTFSTGSL2Row(Me))
      End Function

      ''' <summary>
      ''' Must stay in step with the row class that NewRow constructs.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(ENTFSTGSL2Row)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.EnumTable
        End Get
      End Property

      ''' <summary>
      ''' Each property casts the container to ENTFSTGSL2Table, so a row of this class works only
      ''' inside that table.
      ''' </summary>
      Public Class ENTFSTGSL2Row
        Inherits ModelRow

        Public Sub New(table As ENTFSTGSL2Table)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' The setter passes the value to the base Set with the PKEY column object, so it replaces
        ''' the key that InitRow assigned.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(CType(Me._container, ENTFSTGSL2Table).PKEYColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ENTFSTGSL2Table).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(CType(Me._container, ENTFSTGSL2Table).REFPKEYColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ENTFSTGSL2Table).REFPKEYColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' An IDX that was never set reads as 0 because of the column default.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(CType(Me._container, ENTFSTGSL2Table).IDXColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ENTFSTGSL2Table).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(CType(Me._container, ENTFSTGSL2Table).VALUEColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ENTFSTGSL2Table).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(CType(Me._container, ENTFSTGSL2Table).VALUEFICColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ENTFSTGSL2Table).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(CType(Me._container, ENTFSTGSL2Table).VALUEQMODEColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ENTFSTGSL2Table).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(CType(Me._container, ENTFSTGSL2Table).VALUEINFOCONDPARAMColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ENTFSTGSL2Table).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' Reads and writes go through the same column object that AddColumns registered, so the
        ''' property and Columns always refer to the same column.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(CType(Me._container, ENTFSTGSL2Table).VALUEDBColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ENTFSTGSL2Table).VALUEDBColumn, Value)
          End Set
        End Property
      End Class
    End Class
    ''' <summary>
    ''' Uses the table name ERSTALGO; its layout, constructors and row handling match the two tables
    ''' above.
    ''' </summary>
    Public Class ERSTALGOTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Assigned in both constructors and never replaced afterwards, because they are ReadOnly.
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
      ''' Builds a standalone table under the name ERSTALGO, used only by Clone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ERSTALGO")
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

      ''' <summary>
      ''' The parent is a TALATable, the same parent type used by the other tables in this view.
      ''' </summary>
      Public Sub New(parentTable As TALATable)
        MyBase.New("ERSTALGO", parentTable)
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

      ''' <summary>
      ''' The copy is built without a parent by the protected constructor before InitClone receives
      ''' it.
      ''' </summary>
      Public Overrides Function Clone() As ModelTable
        Return InitClone(New ERSTALGOTable())
      End Function

      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Runs for every row produced by NewRow and returns the same row object it was given.
      ''' </summary>
      Protected Overrides Function InitRow(result As ModelRow) As ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Walk-through: NewRow creates an ERSTALGORow with this table as its container, InitRow
      ''' stores its RowIdentifier in the primary key column, and the row is returned as
      ''' ModelRowBase.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New ERSTALGORow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(ERSTALGORow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.EnumTable
        End Get
      End Property

      ''' <summary>
      ''' Typed access to the eight ERSTALGO columns, each through a cast of the container to
      ''' ERSTALGOTable.
      ''' </summary>
      Public Class ERSTALGORow
        Inherits ModelRow

        Public Sub New(table As ERSTALGOTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(CType(Me._container, ERSTALGOTable).PKEYColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ERSTALGOTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(CType(Me._container, ERSTALGOTable).REFPKEYColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ERSTALGOTable).REFPKEYColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' The Integer type here must match IDXColumn; if the column's type changes, this property
        ''' must change with it.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(CType(Me._container, ERSTALGOTable).IDXColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ERSTALGOTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(CType(Me._container, ERSTALGOTable).VALUEColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ERSTALGOTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(CType(Me._container, ERSTALGOTable).VALUEFICColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ERSTALGOTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(CType(Me._container, ERSTALGOTable).VALUEQMODEColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ERSTALGOTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(CType(Me._container, ERSTALGOTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ERSTALGOTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' Writes go through the base Set with VALUEDBColumn; nothing else happens in this
        ''' property.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(CType(Me._container, ERSTALGOTable).VALUEDBColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ERSTALGOTable).VALUEDBColumn, Value)
          End Set
        End Property
      End Class
    End Class
    Partial Public Class ERSTLZYTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Same eight columns as the other tables, declared in this part of the partial ERSTLZYTable
      ''' class.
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
      ''' Uses the table name ERSTLZY; Clone calls this constructor.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ERSTLZY")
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

      ''' <summary>
      ''' Both constructors must build columns in the same order as AddColumns so that a table and
      ''' its clone have the same column list.
      ''' </summary>
      Public Sub New(parentTable As TALATable)
        MyBase.New("ERSTLZY", parentTable)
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

      ''' <summary>
      ''' Each clone gets its own new column objects, as with the other tables.
      ''' </summary>
      Public Overrides Function Clone() As ModelTable
        Return InitClone(New ERSTLZYTable())
      End Function

      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' The primary key is seeded from RowIdentifier, so a newly created ERSTLZY row already has a
      ''' key value.
      ''' </summary>
      Protected Overrides Function InitRow(result As ModelRow) As ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' The row is constructed with this table so that ERSTLZYRow can cast its container back to
      ''' ERSTLZYTable.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New ERSTLZYRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(ERSTLZYRow)
        End Get
      End Property

      ''' <summary>
      ''' Like the other three tables, reports EnumTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.EnumTable
        End Get
      End Property

      Partial Public Class ERSTLZYRow
        Inherits ModelRow

        ''' <summary>
        ''' The base constructor receives this table, and the property below later casts that
        ''' container back to ERSTLZYTable.
        ''' </summary>
        Public Sub New(table As ERSTLZYTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Here the only typed property is PKEY; other columns are reached through their column
        ''' objects on the table.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(CType(Me._container, ERSTLZYTable).PKEYColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ERSTLZYTable).PKEYColumn, Value)
          End Set
        End Property
      End Class
    End Class
  End Class
End Namespace
