' Defines the column layouts and typed rows for four child tables (ADRSID, FUNKTION, KSTNR and
' RANGKE) nested in K067View, and adds an Author pair of properties to K067Row. Each table follows
' one pattern: read-only ModelColumn fields, constructors that register those columns through
' AddColumns before calling InitClass, and, for the first three tables, a NewRow that builds a
' typed row and stamps its primary key. Each typed row reaches its values by casting its container
' back to its own table type and reading or writing through that table's column objects. Author
' reads and writes the VALUEDB and VALUE fields of the row returned by USERDATZUIDBER_Row.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.P6.K067
Partial Public Class K067View
  Inherits ObroFen.Data.Specialized.ModelView

#Region "K067Table - Part"

  Partial Public Class K067Table
    Inherits ObroFen.Data.Specialized.ModelTable

#Region "K067Row - Part"

    Partial Public Class K067Row
      Inherits ObroFen.Data.ModelRow

#Region "TitelSuch properties"

      ''' <summary>
      ''' Reads the stored value from VALUEDB of the row returned by USERDATZUIDBER_Row; the setter
      ''' writes to that same row, so Author and Author_DESC always refer to one shared row.
      ''' </summary>
      Public Property Author() As String
        Get
          Return Me.USERDATZUIDBER_Row.VALUEDB
        End Get
        Set(Value As String)
          With Me.USERDATZUIDBER_Row
            ' Skips both writes when Compare.String reports the new value equal to the current
            ' VALUEDB, so setting an unchanged author leaves the row untouched.
            If Compare.String(.VALUEDB, Value) = False Then
              .VALUEDB = Value
              ' VALUE receives the same string as VALUEDB, so right after a changed Author is set,
              ' Author_DESC returns that string until something else writes VALUE.
              .VALUE = Value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE rather than VALUEDB, so it can differ from Author when VALUE is written on
      ''' its own.
      ''' </summary>
      Public ReadOnly Property Author_DESC() As String
        Get
          Return Me.USERDATZUIDBER_Row.VALUE
        End Get
      End Property

#End Region

    End Class

#End Region

  End Class

#End Region

#Region "ADRSIDTable - Class"

  Partial Public Class ADRSIDTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' PKEYColumn is the only column in this table flagged IsPKey, and InitRow fills it for each
    ''' row created through NewRow; string columns here default to Nothing.
    ''' </summary>
    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

    ''' <summary>
    ''' REFKondParam
    ''' </summary>
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)

    ''' <summary>
    ''' Index
    ''' </summary>
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

    Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)

    Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)

    Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)

    Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

    ''' <summary>
    ''' Declared last and added last in AddColumns, so it sits at the end of the Columns collection.
    ''' </summary>
    Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

    ''' <summary>
    ''' The parameterless constructor passes no parent table; Clone uses it to get an empty instance
    ''' of the same shape.
    ''' </summary>
    Protected Sub New()
      MyBase.New("ADRSID")
      ' Columns are added before InitClass runs, so they are already in the collection by the time
      ' InitClass is called.
      Me.AddColumns()
      Me.InitClass()
    End Sub

    ''' <summary>
    ''' Binds the table to a K067Table parent under the name "ADRSID", which matches TableKind
    ''' reporting Child.
    ''' </summary>
    Public Sub New(parentTable As K067Table)
      MyBase.New("ADRSID", parentTable)
      Me.AddColumns()
      Me.InitClass()
    End Sub

    ''' <summary>
    ''' Builds a fresh ADRSIDTable through the protected constructor and hands it to InitClone, so
    ''' the result keeps the concrete type and full column set.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return Me.InitClone(New ADRSIDTable)
    End Function

    ''' <summary>
    ''' The order of Add calls sets the column order: PKEY first, then REFPKEY, IDX, and the five
    ''' VALUE columns.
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
    ''' Runs the base initialization first and then writes the key, so the key is set on the row as
    ''' the base left it.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      MyBase.InitRow(result)
      ' The primary key is taken from the row's RowIdentifier; two rows get distinct keys only as
      ' far as their RowIdentifier values differ.
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Rows made here go through InitRow, so a row created any other way does not get the automatic
    ''' key stamp.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return Me.InitRow(New ADRSIDRow(Me))
    End Function

    ''' <summary>
    ''' Names ADRSIDRow, the same type NewRow builds, so code that checks RowType finds what NewRow
    ''' returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(ADRSIDRow)
      End Get
    End Property

    ''' <summary>
    ''' The Kind of the Table
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As enumTableKind
      Get
        ' Marks this table as a child table, in line with the constructor that takes a K067Table
        ' parent.
        Return enumTableKind.Child
      End Get
    End Property

#Region "ADRSIDDok - New Class"

    Partial Public Class ADRSIDRow
      Inherits ObroFen.Data.ModelRow

      ''' <summary>
      ''' The row keeps its table as _container, and each accessor below depends on that container
      ''' being an ADRSIDTable.
      ''' </summary>
      Public Sub New(table As ADRSIDTable)
        MyBase.New(table)
      End Sub

#Region "PKEY"

      ''' <summary>
      ''' Gets or sets the Matchcode for ADRSIDKey.
      ''' </summary>
      ''' <value>The value as String.</value>
      Public Property PKEY() As String
        Get
          ' Each accessor casts _container to ADRSIDTable to reach its column object; if the
          ' container is another table type, CType throws InvalidCastException.
          Return Me.Get(Of String)(CType(Me._container, ADRSIDTable).PKEYColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, ADRSIDTable).PKEYColumn, Value)
        End Set
      End Property

#End Region

#Region "REFPKEY"

      ''' <summary>
      ''' Gets or sets the value of REFKondParam.
      ''' </summary>
      ''' <value>The value as String.</value>
      Public Property REFPKEY() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ADRSIDTable).REFPKEYColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, ADRSIDTable).REFPKEYColumn, Value)
        End Set
      End Property

#End Region

#Region "IDX"

      ''' <summary>
      ''' Gets or sets the value of List Indexmember.
      ''' </summary>
      ''' <value>The value as Integer.</value>
      Public Property IDX() As Integer
        Get
          ' IDX reads as 0 for a row where it was never set, because IDXColumn was declared with 0
          ' as its default.
          Return Me.Get(Of Integer)(CType(Me._container, ADRSIDTable).IDXColumn)
        End Get
        Set(Value As Integer)
          Me.Set(Of Integer)(CType(Me._container, ADRSIDTable).IDXColumn, Value)
        End Set
      End Property

#End Region

#Region "VALUE"

      ''' <value>The value as String.</value>
      Public Property VALUE() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ADRSIDTable).VALUEColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, ADRSIDTable).VALUEColumn, Value)
        End Set
      End Property

#End Region

#Region "VALUEFIC"

      ''' <value>The value as String.</value>
      Public Property VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ADRSIDTable).VALUEFICColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, ADRSIDTable).VALUEFICColumn, Value)
        End Set
      End Property

#End Region

#Region "VALUEQMODE"

      ''' <value>The value as String.</value>
      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ADRSIDTable).VALUEQMODEColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, ADRSIDTable).VALUEQMODEColumn, Value)
        End Set
      End Property

#End Region

#Region "VALUEINFOCONDPARAM"

      ''' <value>The value as String.</value>
      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ADRSIDTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, ADRSIDTable).VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

#End Region

#Region "VALUEDB"

      ''' <value>The value as String.</value>
      Public Property VALUEDB() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ADRSIDTable).VALUEDBColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, ADRSIDTable).VALUEDBColumn, Value)
        End Set
      End Property

#End Region

    End Class

#End Region

  End Class

#End Region

#Region "FUNKTIONTable - Class"

  Partial Public Class FUNKTIONTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' FUNKTIONTable repeats the ADRSID layout column for column; only the table name and row type
    ''' differ, so a change to one table's columns does not reach the others.
    ''' </summary>
    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

    ''' <summary>
    ''' REFKondParam
    ''' </summary>
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)

    ''' <summary>
    ''' Index
    ''' </summary>
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

    Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)

    Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)

    Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)

    Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

    Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

    ''' <summary>
    ''' Used by Clone; it sets the table name "FUNKTION" but no parent.
    ''' </summary>
    Protected Sub New()
      MyBase.New("FUNKTION")
      Me.AddColumns()
      Me.InitClass()
    End Sub

    ''' <summary>
    ''' The parent must be a K067Table; AddColumns has to run before InitClass here as in the other
    ''' tables.
    ''' </summary>
    Public Sub New(parentTable As K067Table)
      MyBase.New("FUNKTION", parentTable)
      Me.AddColumns()
      Me.InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' Creating a FUNKTIONTable rather than a base table keeps the clone's typed columns and
      ' NewRow override.
      Return Me.InitClone(New FUNKTIONTable)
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

    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      MyBase.InitRow(result)
      ' As in ADRSIDTable, each new FUNKTION row gets its RowIdentifier as PKEY right after base
      ' initialization.
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      ' Pairs with RowType, which names FUNKTIONRow, the type created here.
      Return Me.InitRow(New FUNKTIONRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(FUNKTIONRow)
      End Get
    End Property

    ''' <summary>
    ''' The Kind of the Table
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As enumTableKind
      Get
        Return enumTableKind.Child
      End Get
    End Property

#Region "FUNKTIONDok - New Class"

    Partial Public Class FUNKTIONRow
      Inherits ObroFen.Data.ModelRow

      ''' <summary>
      ''' Accessors on this row cast _container to FUNKTIONTable, so the row must belong to that
      ''' table type.
      ''' </summary>
      Public Sub New(table As FUNKTIONTable)
        MyBase.New(table)
      End Sub

#Region "PKEY"

      ''' <summary>
      ''' Gets or sets the Matchcode for FUNKTIONKey.
      ''' </summary>
      ''' <value>The value as String.</value>
      Public Property PKEY() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, FUNKTIONTable).PKEYColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, FUNKTIONTable).PKEYColumn, Value)
        End Set
      End Property

#End Region

#Region "REFPKEY"

      ''' <summary>
      ''' Gets or sets the value of REFKondParam.
      ''' </summary>
      ''' <value>The value as String.</value>
      Public Property REFPKEY() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, FUNKTIONTable).REFPKEYColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, FUNKTIONTable).REFPKEYColumn, Value)
        End Set
      End Property

#End Region

#Region "IDX"

      ''' <summary>
      ''' Gets or sets the value of List Indexmember.
      ''' </summary>
      ''' <value>The value as Integer.</value>
      Public Property IDX() As Integer
        Get
          ' Returns 0 when IDX was never written, through the column's declared default.
          Return Me.Get(Of Integer)(CType(Me._container, FUNKTIONTable).IDXColumn)
        End Get
        Set(Value As Integer)
          Me.Set(Of Integer)(CType(Me._container, FUNKTIONTable).IDXColumn, Value)
        End Set
      End Property

#End Region

#Region "VALUE"

      ''' <value>The value as String.</value>
      Public Property VALUE() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, FUNKTIONTable).VALUEColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, FUNKTIONTable).VALUEColumn, Value)
        End Set
      End Property

#End Region

#Region "VALUEFIC"

      ''' <value>The value as String.</value>
      Public Property VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, FUNKTIONTable).VALUEFICColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, FUNKTIONTable).VALUEFICColumn, Value)
        End Set
      End Property

#End Region

#Region "VALUEQMODE"

      ''' <value>The value as String.</value>
      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, FUNKTIONTable).VALUEQMODEColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, FUNKTIONTable).VALUEQMODEColumn, Value)
        End Set
      End Property

#End Region

#Region "VALUEINFOCONDPARAM"

      ''' <value>The value as String.</value>
      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, FUNKTIONTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, FUNKTIONTable).VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

#End Region

#Region "VALUEDB"

      ''' <value>The value as String.</value>
      Public Property VALUEDB() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, FUNKTIONTable).VALUEDBColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, FUNKTIONTable).VALUEDBColumn, Value)
        End Set
      End Property

#End Region

    End Class

#End Region

  End Class

#End Region

#Region "KSTNRTable - Class"

  Partial Public Class KSTNRTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' KSTNRTable uses the same eight columns in the same order; PKEY is again the only column
    ''' flagged IsPKey.
    ''' </summary>
    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

    ''' <summary>
    ''' REFKondParam
    ''' </summary>
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)

    ''' <summary>
    ''' Index
    ''' </summary>
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

    Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)

    Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)

    Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)

    Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

    Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

    ''' <summary>
    ''' The protected constructor serves Clone and gives the table the name "KSTNR" with no parent.
    ''' </summary>
    Protected Sub New()
      MyBase.New("KSTNR")
      Me.AddColumns()
      Me.InitClass()
    End Sub

    ''' <summary>
    ''' Attaches the table to its K067Table parent before the columns are registered and InitClass
    ''' runs.
    ''' </summary>
    Public Sub New(parentTable As K067Table)
      MyBase.New("KSTNR", parentTable)
      Me.AddColumns()
      Me.InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' Clone relies on the parameterless constructor to rebuild the column set before InitClone
      ' is called.
      Return Me.InitClone(New KSTNRTable)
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

    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      MyBase.InitRow(result)
      ' Keys each new KSTNR row with its RowIdentifier.
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      ' Creates a KSTNRRow and sends it through InitRow, so it comes back with its key already
      ' set.
      Return Me.InitRow(New KSTNRRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(KSTNRRow)
      End Get
    End Property

    ''' <summary>
    ''' The Kind of the Table
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As enumTableKind
      Get
        Return enumTableKind.Child
      End Get
    End Property

#Region "KSTNRDok - New Class"

    Partial Public Class KSTNRRow
      Inherits ObroFen.Data.ModelRow

      ''' <summary>
      ''' The row is tied to its KSTNRTable, which the accessors below cast _container to.
      ''' </summary>
      Public Sub New(table As KSTNRTable)
        MyBase.New(table)
      End Sub

#Region "PKEY"

      ''' <summary>
      ''' Gets or sets the Matchcode for KSTNRKey.
      ''' </summary>
      ''' <value>The value as String.</value>
      Public Property PKEY() As String
        Get
          ' Reads PKEY through the owning table's column object; the value is the RowIdentifier
          ' stamped by InitRow unless it was set later.
          Return Me.Get(Of String)(CType(Me._container, KSTNRTable).PKEYColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, KSTNRTable).PKEYColumn, Value)
        End Set
      End Property

#End Region

#Region "REFPKEY"

      ''' <summary>
      ''' Gets or sets the value of REFKondParam.
      ''' </summary>
      ''' <value>The value as String.</value>
      Public Property REFPKEY() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, KSTNRTable).REFPKEYColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, KSTNRTable).REFPKEYColumn, Value)
        End Set
      End Property

#End Region

#Region "IDX"

      ''' <summary>
      ''' Gets or sets the value of List Indexmember.
      ''' </summary>
      ''' <value>The value as Integer.</value>
      Public Property IDX() As Integer
        Get
          Return Me.Get(Of Integer)(CType(Me._container, KSTNRTable).IDXColumn)
        End Get
        Set(Value As Integer)
          Me.Set(Of Integer)(CType(Me._container, KSTNRTable).IDXColumn, Value)
        End Set
      End Property

#End Region

#Region "VALUE"

      ''' <value>The value as String.</value>
      Public Property VALUE() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, KSTNRTable).VALUEColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, KSTNRTable).VALUEColumn, Value)
        End Set
      End Property

#End Region

#Region "VALUEFIC"

      ''' <value>The value as String.</value>
      Public Property VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, KSTNRTable).VALUEFICColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, KSTNRTable).VALUEFICColumn, Value)
        End Set
      End Property

#End Region

#Region "VALUEQMODE"

      ''' <value>The value as String.</value>
      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, KSTNRTable).VALUEQMODEColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, KSTNRTable).VALUEQMODEColumn, Value)
        End Set
      End Property

#End Region

#Region "VALUEINFOCONDPARAM"

      ''' <value>The value as String.</value>
      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, KSTNRTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, KSTNRTable).VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

#End Region

#Region "VALUEDB"

      ''' <value>The value as String.</value>
      Public Property VALUEDB() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, KSTNRTable).VALUEDBColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, KSTNRTable).VALUEDBColumn, Value)
        End Set
      End Property

#End Region

    End Class

#End Region

  End Class

#End Region

#Region "RANGKETable - Class"

  Partial Public Class RANGKETable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' RANGKETable declares the same eight columns as the other three tables, with PKEY flagged
    ''' IsPKey.
    ''' </summary>
    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

    ''' <summary>
    ''' REFKondParam
    ''' </summary>
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)

    ''' <summary>
    ''' Index
    ''' </summary>
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

    Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)

    Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)

    Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)

    Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

    Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

    ''' <summary>
    ''' Sets the table name "RANGKE" with no parent, then registers the columns before InitClass.
    ''' </summary>
    Protected Sub New()
      MyBase.New("RANGKE")
      Me.AddColumns()
      Me.InitClass()
    End Sub

    ''' <summary>
    ''' Attaches the table to a K067Table parent and registers its columns in the same order as the
    ''' other tables.
    ''' </summary>
    Public Sub New(parentTable As K067Table)
      MyBase.New("RANGKE", parentTable)
      Me.AddColumns()
      Me.InitClass()
    End Sub

  End Class

#End Region

End Class
End Namespace
