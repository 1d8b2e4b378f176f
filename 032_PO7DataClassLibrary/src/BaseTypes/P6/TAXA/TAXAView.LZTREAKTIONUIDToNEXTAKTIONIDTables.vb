' Defines four child tables of the TAXA view: LZTREAKTIONUIDTable, NAMEAGANIDTable,
' NEXTAKTIONIDTable and TAXLDSLTable. Each declares its column objects as ReadOnly instance fields
' and registers them in AddColumns during construction, before InitClass runs. InitRow seeds the
' primary key column of each new row with that row's RowIdentifier. Three of the tables also
' supply a typed nested row class whose properties read and write values by casting the row's
' _container back to the owning table and passing that table's column field to the base Get and
' Set. Every table shown lays out the same key, parent key, index and value columns, and only
' LZTREAKTIONUIDTable adds VALUE1.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic


Namespace BaseTypes.P6.TAXA


Partial Public Class TAXAView
  Inherits ObroFen.Data.Specialized.ModelView

  Partial Public Class LZTREAKTIONUIDTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Only this column carries IsPKey = True, set through the With initializer after construction,
    ''' so PKEY is the single key column among these fields.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}

    Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})

    ''' <summary>
    ''' IDX is the only Integer column and receives 0 as its second constructor argument, while the
    ''' String columns receive Nothing.
    ''' </summary>
    Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})

    Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})

    Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})

    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})

    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})

    Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

    ''' <summary>
    ''' VALUE1 is declared only in this table; the other three tables stop at VALUEDB, so code that
    ''' handles these tables in common cannot rely on it.
    ''' </summary>
    Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})

    ''' <summary>
    ''' AddColumns runs before InitClass, so every column field is already in Columns when InitClass
    ''' executes; swapping the two calls would change what InitClass can see.
    ''' </summary>
    Public Sub New(parentTable As TAXATable)
      MyBase.New("LZTREAKTIONUID", parentTable)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Clone passes a new instance from the parameterless constructor to InitClone and returns
    ''' whatever InitClone gives back as the copy.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return Me.InitClone(New LZTREAKTIONUIDTable())
    End Function

    ''' <summary>
    ''' A column declared as a field but left out of this list would still be readable through the
    ''' row properties yet would not be part of this table's Columns collection.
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
      Me.Columns.Add(Me.VALUE1Column)
    End Sub

    ''' <summary>
    ''' Perform required initialization on the new row.
    ''' </summary>
    ''' <param name="result">The result being passed back to the caller when a new row has been created.</param>
    ''' <returns>The initialized row.</returns>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Writes the row's own RowIdentifier into the primary key column, so a row from NewRow
      ' already has a key before any caller sets PKEY.
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' The row is built against this table instance and then passed through InitRow, so the key
    ''' seeding happens on every call.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return Me.InitRow(New LZTREAKTIONUIDRow(Me))
    End Function

    ''' <summary>
    ''' Must match the class created in NewRow, since both describe the same row type for this
    ''' table.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(LZTREAKTIONUIDRow)
      End Get
    End Property

    ''' <summary>
    ''' Marks this table as a reference table; the two tables that follow return the same kind.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.ReferenceTable
      End Get
    End Property

    ''' <summary>
    ''' Strongly typed row for this table; each property maps to one column field of the owning
    ''' table instance.
    ''' </summary>
    Public Class LZTREAKTIONUIDRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As LZTREAKTIONUIDTable)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Setting PKEY replaces the RowIdentifier value that InitRow placed in the key column.
      ''' </summary>
      Public Property PKEY As String
        Get
          ' DirectCast requires _container to be an LZTREAKTIONUIDTable; any other container type
          ' makes this getter throw InvalidCastException. Because the column is looked up on the
          ' container, each row uses the column object of the table instance it belongs to.
          Return Me.Get(Of String)(DirectCast(Me._container, LZTREAKTIONUIDTable).PKEYColumn)
        End Get
        Set
          Me.Set(Of String)(DirectCast(Me._container, LZTREAKTIONUIDTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, LZTREAKTIONUIDTable).REFPKEYColumn)
        End Get
        Set
          Me.Set(Of String)(DirectCast(Me._container, LZTREAKTIONUIDTable).REFPKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' IDX is typed Integer, so both accessors go through Get(Of Integer) and Set(Of Integer)
      ''' against the Integer column.
      ''' </summary>
      Public Property IDX As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(Me._container, LZTREAKTIONUIDTable).IDXColumn)
        End Get
        Set
          Me.Set(Of Integer)(DirectCast(Me._container, LZTREAKTIONUIDTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, LZTREAKTIONUIDTable).VALUEColumn)
        End Get
        Set
          Me.Set(Of String)(DirectCast(Me._container, LZTREAKTIONUIDTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, LZTREAKTIONUIDTable).VALUEFICColumn)
        End Get
        Set
          Me.Set(Of String)(DirectCast(Me._container, LZTREAKTIONUIDTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, LZTREAKTIONUIDTable).VALUEQMODEColumn)
        End Get
        Set
          Me.Set(Of String)(DirectCast(Me._container, LZTREAKTIONUIDTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, LZTREAKTIONUIDTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set
          Me.Set(Of String)(DirectCast(Me._container, LZTREAKTIONUIDTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, LZTREAKTIONUIDTable).VALUEDBColumn)
        End Get
        Set
          Me.Set(Of String)(DirectCast(Me._container, LZTREAKTIONUIDTable).VALUEDBColumn, value)
        End Set
      End Property

      Public Property VALUE1 As String
        Get
          ' Reads the column that only this table defines; the matching setter below writes it the
          ' same way.
          Return Me.Get(Of String)(DirectCast(Me._container, LZTREAKTIONUIDTable).VALUE1Column)
        End Get
        Set
          Me.Set(Of String)(DirectCast(Me._container, LZTREAKTIONUIDTable).VALUE1Column, value)
        End Set
      End Property

    End Class

  End Class

  ''' <summary>
  ''' Same layout as LZTREAKTIONUIDTable without VALUE1, and this class is not declared Partial.
  ''' </summary>
  Public Class NAMEAGANIDTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}

    Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})

    Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})

    Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})

    Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})

    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})

    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})

    Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

    ''' <summary>
    ''' Protected constructor that names the table without a parent table; Clone uses it to create
    ''' the new instance.
    ''' </summary>
    Protected Sub New()
      MyBase.New("NAMEAGANID")
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Public constructor that attaches the table to its parent TAXATable, with the same column
    ''' setup as the protected one.
    ''' </summary>
    Public Sub New(parentTable As TAXATable)
      MyBase.New("NAMEAGANID", parentTable)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Creates a parentless instance through the protected constructor and lets InitClone fill it
    ''' in as the copy.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return Me.InitClone(New NAMEAGANIDTable())
    End Function

    ''' <summary>
    ''' Registers eight columns, one fewer than LZTREAKTIONUIDTable because VALUE1 is absent here.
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
    ''' Perform required initialization on the new row.
    ''' </summary>
    ''' <param name="result">The result being passed back to the caller when a new row has been created.</param>
    ''' <returns>The initialized row.</returns>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Seeds the key column with the row's RowIdentifier, matching what the other tables do for
      ' their new rows.
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      ' Every row built here goes through InitRow, so it already carries its RowIdentifier as its
      ' key when returned.
      Return Me.InitRow(New NAMEAGANIDRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(NAMEAGANIDRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        ' Reported as a reference table, the same kind as the other tables in this file that
        ' override TableKind.
        Return enumTableKind.ReferenceTable
      End Get
    End Property

    ''' <summary>
    ''' Typed row whose properties cast _container to NAMEAGANIDTable to find their columns.
    ''' </summary>
    Public Class NAMEAGANIDRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As NAMEAGANIDTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          ' Throws InvalidCastException if the row's container is not a NAMEAGANIDTable, since
          ' DirectCast does no conversion.
          Return Me.Get(Of String)(DirectCast(Me._container, NAMEAGANIDTable).PKEYColumn)
        End Get
        Set
          Me.Set(Of String)(DirectCast(Me._container, NAMEAGANIDTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, NAMEAGANIDTable).REFPKEYColumn)
        End Get
        Set
          Me.Set(Of String)(DirectCast(Me._container, NAMEAGANIDTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(Me._container, NAMEAGANIDTable).IDXColumn)
        End Get
        Set
          Me.Set(Of Integer)(DirectCast(Me._container, NAMEAGANIDTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, NAMEAGANIDTable).VALUEColumn)
        End Get
        Set
          Me.Set(Of String)(DirectCast(Me._container, NAMEAGANIDTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, NAMEAGANIDTable).VALUEFICColumn)
        End Get
        Set
          Me.Set(Of String)(DirectCast(Me._container, NAMEAGANIDTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, NAMEAGANIDTable).VALUEQMODEColumn)
        End Get
        Set
          Me.Set(Of String)(DirectCast(Me._container, NAMEAGANIDTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, NAMEAGANIDTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set
          Me.Set(Of String)(DirectCast(Me._container, NAMEAGANIDTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, NAMEAGANIDTable).VALUEDBColumn)
        End Get
        Set
          Me.Set(Of String)(DirectCast(Me._container, NAMEAGANIDTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

  ''' <summary>
  ''' Column layout and behaviour are the same as NAMEAGANIDTable; only the table name passed to the
  ''' base constructor and the row type differ.
  ''' </summary>
  Public Class NEXTAKTIONIDTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}

    Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})

    Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})

    Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})

    Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})

    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})

    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})

    Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

    ''' <summary>
    ''' Parentless constructor used by Clone; AddColumns still runs first so the copy has the full
    ''' column set before InitClass.
    ''' </summary>
    Protected Sub New()
      MyBase.New("NEXTAKTIONID")
      AddColumns()
      InitClass()
    End Sub

    Public Sub New(parentTable As TAXATable)
      MyBase.New("NEXTAKTIONID", parentTable)
      AddColumns()
      InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' Passes a parentless NEXTAKTIONIDTable to InitClone and returns the result as the copy.
      Return Me.InitClone(New NEXTAKTIONIDTable())
    End Function

    ''' <summary>
    ''' Eight columns registered, with PKEY first and VALUEDB last, the same as NAMEAGANIDTable.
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
    ''' Perform required initialization on the new row.
    ''' </summary>
    ''' <param name="result">The result being passed back to the caller when a new row has been created.</param>
    ''' <returns>The initialized row.</returns>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Gives the new row its RowIdentifier as the primary key value before NewRow returns it.
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      ' Creates the typed NEXTAKTIONIDRow bound to this table and initialises it through InitRow.
      Return Me.InitRow(New NEXTAKTIONIDRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(NEXTAKTIONIDRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.ReferenceTable
      End Get
    End Property

    ''' <summary>
    ''' Typed row for this table; all accessors resolve columns through the containing
    ''' NEXTAKTIONIDTable.
    ''' </summary>
    Public Class NEXTAKTIONIDRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As NEXTAKTIONIDTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          ' DirectCast fails with InvalidCastException if _container is not a NEXTAKTIONIDTable.
          Return Me.Get(Of String)(DirectCast(Me._container, NEXTAKTIONIDTable).PKEYColumn)
        End Get
        Set
          Me.Set(Of String)(DirectCast(Me._container, NEXTAKTIONIDTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, NEXTAKTIONIDTable).REFPKEYColumn)
        End Get
        Set
          Me.Set(Of String)(DirectCast(Me._container, NEXTAKTIONIDTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(Me._container, NEXTAKTIONIDTable).IDXColumn)
        End Get
        Set
          Me.Set(Of Integer)(DirectCast(Me._container, NEXTAKTIONIDTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, NEXTAKTIONIDTable).VALUEColumn)
        End Get
        Set
          Me.Set(Of String)(DirectCast(Me._container, NEXTAKTIONIDTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, NEXTAKTIONIDTable).VALUEFICColumn)
        End Get
        Set
          Me.Set(Of String)(DirectCast(Me._container, NEXTAKTIONIDTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, NEXTAKTIONIDTable).VALUEQMODEColumn)
        End Get
        Set
          Me.Set(Of String)(DirectCast(Me._container, NEXTAKTIONIDTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, NEXTAKTIONIDTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set
          Me.Set(Of String)(DirectCast(Me._container, NEXTAKTIONIDTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, NEXTAKTIONIDTable).VALUEDBColumn)
        End Get
        Set
          Me.Set(Of String)(DirectCast(Me._container, NEXTAKTIONIDTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

  Partial Public Class TAXLDSLTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Only the PKEY column is flagged IsPKey; the other seven columns follow the same layout as
    ''' the two tables above.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}

    Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})

    Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})

    Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})

    Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})

    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})

    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})

    Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

    ''' <summary>
    ''' Parentless constructor under the name TAXLDSL; Clone uses it to create the instance that
    ''' InitClone fills.
    ''' </summary>
    Protected Sub New()
      MyBase.New("TAXLDSL")
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Attaches the table to its parent TAXATable; columns are added before InitClass, as in the
    ''' other tables.
    ''' </summary>
    Public Sub New(parentTable As TAXATable)
      MyBase.New("TAXLDSL", parentTable)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Passes a fresh instance from the protected constructor to InitClone and returns the result
    ''' as the clone.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return Me.InitClone(New TAXLDSLTable())
    End Function

    ''' <summary>
    ''' Registers the eight column fields in the same order as the NAMEAGANID and NEXTAKTIONID
    ''' tables.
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
    ''' Perform required initialization on the new row.
    ''' </summary>
    ''' <param name="result">The result being passed back to the caller when a new row has been created.</param>
    ''' <returns>The initialized row.</returns>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Seeds the primary key column of each new row with its RowIdentifier, as the other three
      ' tables do.
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

  End Class

End Class

End Namespace
