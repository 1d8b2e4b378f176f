' Defines typed tables and rows for two parallel child data sets of an AKTETable, ERFVIELZW1ID and
' ERFVIELZW2ID, plus a row class nested in C01VIELZWIDTable and the constructor of
' ERFVIELZW3IDTable. Each ERFVIELZW table holds its columns as read-only ModelColumn fields and
' registers them in a fixed order in AddColumns. Each shown constructor runs the base constructor,
' then AddColumns, then InitClass. NewRow builds a typed row and passes it through InitRow, which
' seeds the primary key cell from the row's RowIdentifier. Every row property casts the row's
' _container to its own table type and reads or writes through that table's column field, so rows
' reach cells through the shared column objects rather than by name. The two ERFVIELZW tables
' match line for line apart from the table name and row type, so a change meant for both must be
' made in both.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.AKTE
Partial Public Class AKTEView
  Inherits ObroFen.Data.Specialized.ModelView

  Partial Public Class C01VIELZWIDTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Partial Public Class C01VIELZWIDRow
      Inherits ObroFen.Data.ModelRow

      ''' <summary>
      ''' The properties of this row reach their columns through a DirectCast of _container to
      ''' C01VIELZWIDTable, so the row works only while that table is its container; any other
      ''' container makes the cast throw InvalidCastException. It exposes the same value fields as
      ''' the ERFVIELZW rows below but has no PKEY or REFPKEY property.
      ''' </summary>
      Public Property IDX As Integer
        Get
          Return Me.Get(DirectCast(_container, C01VIELZWIDTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(_container, C01VIELZWIDTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE As String
        Get
          Return Me.Get(DirectCast(_container, C01VIELZWIDTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, C01VIELZWIDTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return Me.Get(DirectCast(_container, C01VIELZWIDTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, C01VIELZWIDTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(_container, C01VIELZWIDTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, C01VIELZWIDTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, C01VIELZWIDTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, C01VIELZWIDTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return Me.Get(DirectCast(_container, C01VIELZWIDTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, C01VIELZWIDTable).VALUEDBColumn, value)
        End Set
      End Property

      Public Property VALUE1 As String
        Get
          Return Me.Get(DirectCast(_container, C01VIELZWIDTable).VALUE1Column)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, C01VIELZWIDTable).VALUE1Column, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE2 is the only Double-typed property of this row; IDX is Integer and every other value
      ''' field is a String.
      ''' </summary>
      Public Property VALUE2 As Double
        Get
          Return Me.Get(DirectCast(_container, C01VIELZWIDTable).VALUE2Column)
        End Get
        Set(value As Double)
          Me.Set(DirectCast(_container, C01VIELZWIDTable).VALUE2Column, value)
        End Set
      End Property

      Public Property VALUE3 As String
        Get
          Return Me.Get(DirectCast(_container, C01VIELZWIDTable).VALUE3Column)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, C01VIELZWIDTable).VALUE3Column, value)
        End Set
      End Property


    End Class

  End Class

  'Spalten wie bei Frames !!
#Region "ERFVIELZW1ID"

  Partial Public Class ERFVIELZW1IDTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' IsPKey is set in the field initializer, and VB runs field initializers right after
    ''' MyBase.New, so the flag is already on the column when AddColumns registers it.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
    ''' <summary>
    ''' IDX and VALUE2 are value-type columns and receive 0 as their second argument, where the
    ''' String columns receive Nothing.
    ''' </summary>
    Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
    Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
    Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)
    Public ReadOnly VALUE2Column As ModelColumn(Of Double) = New ModelColumn(Of Double)("VALUE2", 0)
    Public ReadOnly VALUE3Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE3", Nothing)

    ''' <summary>
    ''' This Protected, parameterless constructor builds the table without a parent AKTETable;
    ''' within this file its one caller is Clone. Because field initializers have already run after
    ''' MyBase.New, the column fields exist when AddColumns reads them.
    ''' </summary>
    Protected Sub New()
      MyBase.New("ERFVIELZW1ID")
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' This is the public route for a table that belongs to an AKTETable. It passes the same table
    ''' name to the base as the protected constructor, so both routes produce the same name and
    ''' column set.
    ''' </summary>
    Public Sub New(ByVal parentTable As AKTETable)
      MyBase.New("ERFVIELZW1ID", parentTable)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' The copy is created through the protected constructor, so it already holds its eleven
    ''' columns before InitClone receives it. The return type is the base ModelTable, so a caller
    ''' needing the typed column fields must cast back to ERFVIELZW1IDTable.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New ERFVIELZW1IDTable)
    End Function

    ''' <summary>
    ''' The Add order fixes the column sequence in Columns: PKEY first, REFPKEY second, IDX third,
    ''' then the value columns in declaration order. Reordering these calls changes that sequence,
    ''' which both ERFVIELZW tables currently share.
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
      ' This tags VALUE1 with a ColFunction extended property, written right after the column is
      ' added. VALUE1 is the only column in this table given such a tag.
      VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
      Columns.Add(VALUE2Column)
      Columns.Add(VALUE3Column)
    End Sub

    ''' <summary>
    ''' This overrides the base row initialization and returns the same row object it receives, so
    ''' NewRow can hand it straight back.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Only the cell of the column the table reports as PrimaryKeyColumn is written here, from
      ' the row's RowIdentifier. REFPKEY, IDX and the value cells are left as they are.
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' This creates the row bound to this table, which its properties need for their cast, and runs
    ''' it through InitRow before returning it typed as ModelRowBase.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New ERFVIELZW1IDRow(Me))
    End Function

    ''' <summary>
    ''' This reports ERFVIELZW1IDRow, the same class NewRow instantiates; keep the two in step if
    ''' the row class is renamed or replaced.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(ERFVIELZW1IDRow)
      End Get
    End Property

    ''' <summary>
    ''' Both ERFVIELZW tables report the same BT_Daten kind.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.BT_Daten
      End Get
    End Property


    Partial Public Class ERFVIELZW1IDRow
      Inherits ObroFen.Data.ModelRow
      ''' <summary>
      ''' The row is bound to its table at construction. The typed properties below assume that
      ''' table is an ERFVIELZW1IDTable.
      ''' </summary>
      Public Sub New(ByVal table As ERFVIELZW1IDTable)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Each property follows one pattern: cast _container to ERFVIELZW1IDTable and pass the
      ''' matching column field to Get or Set. Adding a column therefore needs a field, a
      ''' Columns.Add call and a property here.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return Me.Get(DirectCast(_container, ERFVIELZW1IDTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, ERFVIELZW1IDTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return Me.Get(DirectCast(_container, ERFVIELZW1IDTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, ERFVIELZW1IDTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return Me.Get(DirectCast(_container, ERFVIELZW1IDTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(_container, ERFVIELZW1IDTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE As String
        Get
          Return Me.Get(DirectCast(_container, ERFVIELZW1IDTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, ERFVIELZW1IDTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return Me.Get(DirectCast(_container, ERFVIELZW1IDTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, ERFVIELZW1IDTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(_container, ERFVIELZW1IDTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, ERFVIELZW1IDTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, ERFVIELZW1IDTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, ERFVIELZW1IDTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return Me.Get(DirectCast(_container, ERFVIELZW1IDTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, ERFVIELZW1IDTable).VALUEDBColumn, value)
        End Set
      End Property

      Public Property VALUE1 As String
        Get
          Return Me.Get(DirectCast(_container, ERFVIELZW1IDTable).VALUE1Column)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, ERFVIELZW1IDTable).VALUE1Column, value)
        End Set
      End Property

      Public Property VALUE2 As Double
        Get
          Return Me.Get(DirectCast(_container, ERFVIELZW1IDTable).VALUE2Column)
        End Get
        Set(value As Double)
          Me.Set(DirectCast(_container, ERFVIELZW1IDTable).VALUE2Column, value)
        End Set
      End Property

      Public Property VALUE3 As String
        Get
          Return Me.Get(DirectCast(_container, ERFVIELZW1IDTable).VALUE3Column)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, ERFVIELZW1IDTable).VALUE3Column, value)
        End Set
      End Property


    End Class

  End Class

#End Region

#Region "ERFVIELZW2ID"

  Partial Public Class ERFVIELZW2IDTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' These fields repeat those of ERFVIELZW1IDTable one for one, with the same names, types,
    ''' second arguments and IsPKey flag on PKEY. They are separate instances, so the two tables
    ''' never share a column object.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
    Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
    Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)
    Public ReadOnly VALUE2Column As ModelColumn(Of Double) = New ModelColumn(Of Double)("VALUE2", 0)
    Public ReadOnly VALUE3Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE3", Nothing)

    ''' <summary>
    ''' This uses the same construction order as the ERFVIELZW1ID table; only the name passed to the
    ''' base differs.
    ''' </summary>
    Protected Sub New()
      MyBase.New("ERFVIELZW2ID")
      AddColumns()
      InitClass()
    End Sub

    Public Sub New(ByVal parentTable As AKTETable)
      MyBase.New("ERFVIELZW2ID", parentTable)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' The copy is created through the protected constructor, without a parent table argument but
    ''' with its columns in place, and is then handed to InitClone.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New ERFVIELZW2IDTable)
    End Function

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
      ' The VALUE1 ColFunction tag carries the same string as in ERFVIELZW1IDTable.
      VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
      Columns.Add(VALUE2Column)
      Columns.Add(VALUE3Column)
    End Sub

    ''' <summary>
    ''' This matches the ERFVIELZW1ID version: only the primary key cell is seeded from
    ''' RowIdentifier.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New ERFVIELZW2IDRow(Me))
    End Function

    ''' <summary>
    ''' This must name the same row class that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(ERFVIELZW2IDRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.BT_Daten
      End Get
    End Property


    Partial Public Class ERFVIELZW2IDRow
      Inherits ObroFen.Data.ModelRow
      Public Sub New(ByVal table As ERFVIELZW2IDTable)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' These properties mirror ERFVIELZW1IDRow but cast _container to ERFVIELZW2IDTable. A row
      ''' created by one ERFVIELZW table therefore cannot serve as a row of the other, because the
      ''' cast throws.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return Me.Get(DirectCast(_container, ERFVIELZW2IDTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, ERFVIELZW2IDTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return Me.Get(DirectCast(_container, ERFVIELZW2IDTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, ERFVIELZW2IDTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return Me.Get(DirectCast(_container, ERFVIELZW2IDTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(_container, ERFVIELZW2IDTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE As String
        Get
          Return Me.Get(DirectCast(_container, ERFVIELZW2IDTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, ERFVIELZW2IDTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return Me.Get(DirectCast(_container, ERFVIELZW2IDTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, ERFVIELZW2IDTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(_container, ERFVIELZW2IDTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, ERFVIELZW2IDTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, ERFVIELZW2IDTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, ERFVIELZW2IDTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return Me.Get(DirectCast(_container, ERFVIELZW2IDTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, ERFVIELZW2IDTable).VALUEDBColumn, value)
        End Set
      End Property

      Public Property VALUE1 As String
        Get
          Return Me.Get(DirectCast(_container, ERFVIELZW2IDTable).VALUE1Column)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, ERFVIELZW2IDTable).VALUE1Column, value)
        End Set
      End Property

      Public Property VALUE2 As Double
        Get
          Return Me.Get(DirectCast(_container, ERFVIELZW2IDTable).VALUE2Column)
        End Get
        Set(value As Double)
          Me.Set(DirectCast(_container, ERFVIELZW2IDTable).VALUE2Column, value)
        End Set
      End Property

      Public Property VALUE3 As String
        Get
          Return Me.Get(DirectCast(_container, ERFVIELZW2IDTable).VALUE3Column)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, ERFVIELZW2IDTable).VALUE3Column, value)
        End Set
      End Property


    End Class

  End Class

#End Region

#Region "ERFVIELZW3ID"

  Partial Public Class ERFVIELZW3IDTable
    Inherits ObroFen.Data.Specialized.ModelTable


    ''' <summary>
    ''' This uses the same sequence as the other tables: the name goes to the base constructor, then
    ''' AddColumns, then InitClass. Unlike their public constructors, it takes no parent AKTETable
    ''' argument.
    ''' </summary>
    Protected Sub New()
      MyBase.New("ERFVIELZW3ID")
      AddColumns()
      InitClass()
    End Sub

  End Class

#End Region

End Class
End Namespace
