' Defines two table types nested in ADRSView, BABREDETable and BANREDETable, with the same
' thirteen typed columns, the same ColFunction tags and the same MatRif table kind; only their
' table names and row classes differ. Each constructor passes the table name to the base,
' registers the columns in a fixed order through AddColumns, then calls InitClass. NewRow builds a
' typed row bound to its table, and InitRow copies the row's RowIdentifier into the primary-key
' column. Each row property reaches its value through the owning table's column field. BULATable
' gets a protected constructor that follows the same name, AddColumns, InitClass order.
Option Strict Off
Option Explicit On

Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.ADRS

Partial Public Class ADRSView : Inherits ObroFen.Data.Specialized.ModelView

  '''
  ''' BABR
  '''
  Public Class BABREDETable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Parameterless and protected, so outside code cannot call it; Clone uses it to get an empty
    ''' instance with no parent table. AddColumns runs before InitClass, so the full column set
    ''' already exists when InitClass runs.
    ''' </summary>
    Protected Sub New()
      MyBase.New("BABREDE")
      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' Public constructor that links the table to its ADRSTable parent through the base
    ''' constructor. It must pass the same "BABREDE" name as the protected constructor, or a clone
    ''' would carry a different table name than its source.
    ''' </summary>
    Public Sub New(parentTable As ADRSTable)
      MyBase.New("BABREDE", parentTable)
      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' The new instance already has every column from its own constructor, so InitClone gets a
    ''' table with the same layout as this one; its result is returned as the clone.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New BABREDETable())
    End Function

    ''' <summary>
    ''' VB runs field initializers right after MyBase.New, so the column fields below already exist
    ''' when the constructors call this. The order of Columns.Add sets the column order. Each table
    ''' instance adds its own column objects, because the fields are instance members and not
    ''' Shared.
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
      ' Each ColFunction tag is set just after its column is added. Tags are looked up by the text
      ' key "ColFunction", so the key and the values GALBETO, QMODE, INFOCONDPARAM and TOOLTIP must
      ' match exactly where they are read. VALUE4 and the columns before VALUE1 get no tag.
      VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
      Columns.Add(VALUE2Column)
      VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
      Columns.Add(VALUE3Column)
      VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
      Columns.Add(VALUE4Column)
      Columns.Add(VALUE5Column)
      VALUE5Column.ExtendedProperties("ColFunction") = "TOOLTIP"

    End Sub

    ''' <summary>
    ''' Every row from NewRow goes through InitRow, so its primary key is set before the caller sees
    ''' it. Creating a BABREDERow directly skips that step and leaves the key unset.
    ''' </summary>
    Public Overloads Overrides Function NewRow() As ModelRowBase

      Return InitRow(New BABREDERow(Me))

    End Function

    ''' <summary>
    ''' PrimaryKeyColumn comes from the base class, and PKEYColumn is the only column here flagged
    ''' IsPKey. A row with RowIdentifier R comes back with R stored as its key, so the key is never
    ''' left empty on rows made by NewRow.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Must name the same class that NewRow creates, so base-class code that builds or checks rows
    ''' by type matches the rows this table produces.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(BABREDERow)
      End Get
    End Property

    ''' <summary>
    ''' Both tables in this file report MatRif, so any code that branches on TableKind treats them
    ''' alike.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return PatConstants.enumTableKind.MatRif
      End Get
    End Property

    ''' <summary>
    ''' IsPKey is set in the initializer, so the flag is already in place when AddColumns adds the
    ''' column.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
    ''' <summary>
    ''' IDX is the only Integer column; every other column is String, and the row properties use the
    ''' matching Get and Set type.
    ''' </summary>
    Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
    Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
    Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1")
    Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2")
    Public ReadOnly VALUE3Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE3")
    Public ReadOnly VALUE4Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE4")
    Public ReadOnly VALUE5Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE5")

    ''' <summary>
    ''' Typed row for BABREDETable. Each accessor casts _container to BABREDETable and reads or
    ''' writes through that table's column field, so the row works only inside a BABREDETable. CType
    ''' throws InvalidCastException if the container is some other table type.
    ''' </summary>
    Public Class BABREDERow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As BABREDETable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return [Get](Of String)(CType(_container, BABREDETable).PKEYColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, BABREDETable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return [Get](Of String)(CType(_container, BABREDETable).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, BABREDETable).REFPKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Reads through Get(Of Integer), matching the Integer type of IDXColumn; a String accessor
      ''' here would not match the column's type.
      ''' </summary>
      Public Property IDX As Integer
        Get
          Return [Get](Of Integer)(CType(_container, BABREDETable).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](Of Integer)(CType(_container, BABREDETable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE As String
        Get
          Return [Get](Of String)(CType(_container, BABREDETable).VALUEColumn)
        End Get
        Set(newValue As String)
          [Set](Of String)(CType(_container, BABREDETable).VALUEColumn, newValue)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return [Get](Of String)(CType(_container, BABREDETable).VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, BABREDETable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return [Get](Of String)(CType(_container, BABREDETable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, BABREDETable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(CType(_container, BABREDETable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, BABREDETable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return [Get](Of String)(CType(_container, BABREDETable).VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, BABREDETable).VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE1, VALUE2, VALUE3 and VALUE5 are the columns tagged GALBETO, QMODE, INFOCONDPARAM and
      ''' TOOLTIP. The row accessors ignore those tags and read and write the raw string.
      ''' </summary>
      Public Property VALUE1 As String
        Get
          Return [Get](Of String)(CType(_container, BABREDETable).VALUE1Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, BABREDETable).VALUE1Column, value)
        End Set
      End Property

      Public Property VALUE2 As String
        Get
          Return [Get](Of String)(CType(_container, BABREDETable).VALUE2Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, BABREDETable).VALUE2Column, value)
        End Set
      End Property

      Public Property VALUE3 As String
        Get
          Return [Get](Of String)(CType(_container, BABREDETable).VALUE3Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, BABREDETable).VALUE3Column, value)
        End Set
      End Property

      Public Property VALUE4 As String
        Get
          Return [Get](Of String)(CType(_container, BABREDETable).VALUE4Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, BABREDETable).VALUE4Column, value)
        End Set
      End Property

      Public Property VALUE5 As String
        Get
          Return [Get](Of String)(CType(_container, BABREDETable).VALUE5Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, BABREDETable).VALUE5Column, value)
        End Set
      End Property

    End Class

  End Class

  '''
  ''' BANR
  '''
  Public Class BANREDETable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' BANREDETable repeats the BABREDETable layout column for column, including the tags and
    ''' TableKind, but uses the name "BANREDE" and its own row class. The two share no code, so a
    ''' change to one layout does not reach the other.
    ''' </summary>
    Protected Sub New()
      MyBase.New("BANREDE")
      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' Same pattern as the BABREDE parent constructor; the "BANREDE" string must match the
    ''' protected constructor so clones keep the same name.
    ''' </summary>
    Public Sub New(parentTable As ADRSTable)
      MyBase.New("BANREDE", parentTable)
      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' Uses the protected constructor, so the clone starts with the full BANREDE column set before
    ''' InitClone handles it.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New BANREDETable())
    End Function

    ''' <summary>
    ''' Field initializers have already run when this is called, so no column field is Nothing here.
    ''' The add order fixes the column positions and matches the order in BABREDETable.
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
      ' Uses the same "ColFunction" key and tag values as BABREDETable, and VALUE4 again gets no
      ' tag; the strings must match exactly wherever the tags are read.
      VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
      Columns.Add(VALUE2Column)
      VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
      Columns.Add(VALUE3Column)
      VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
      Columns.Add(VALUE4Column)
      Columns.Add(VALUE5Column)
      VALUE5Column.ExtendedProperties("ColFunction") = "TOOLTIP"

    End Sub

    ''' <summary>
    ''' Passes the row through InitRow so its key is filled, as in BABREDETable.
    ''' </summary>
    Public Overloads Overrides Function NewRow() As ModelRowBase

      Return InitRow(New BANREDERow(Me))

    End Function

    ''' <summary>
    ''' Copies the row's RowIdentifier into the base PrimaryKeyColumn; PKEYColumn is the only column
    ''' marked IsPKey in this table.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Must agree with the BANREDERow type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(BANREDERow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return PatConstants.enumTableKind.MatRif
      End Get
    End Property

    ''' <summary>
    ''' A separate set of column objects from BABREDETable's, even though the column names are the
    ''' same.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
    Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
    Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
    Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1")
    Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2")
    Public ReadOnly VALUE3Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE3")
    Public ReadOnly VALUE4Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE4")
    Public ReadOnly VALUE5Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE5")

    ''' <summary>
    ''' Each accessor casts _container to BANREDETable. A row built for BABREDETable cannot be used
    ''' here, since the cast throws for that container type.
    ''' </summary>
    Public Class BANREDERow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As BANREDETable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return [Get](Of String)(CType(_container, BANREDETable).PKEYColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, BANREDETable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return [Get](Of String)(CType(_container, BANREDETable).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, BANREDETable).REFPKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Integer accessor matching IDXColumn, the only non-String column.
      ''' </summary>
      Public Property IDX As Integer
        Get
          Return [Get](Of Integer)(CType(_container, BANREDETable).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](Of Integer)(CType(_container, BANREDETable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE As String
        Get
          Return [Get](Of String)(CType(_container, BANREDETable).VALUEColumn)
        End Get
        Set(newValue As String)
          [Set](Of String)(CType(_container, BANREDETable).VALUEColumn, newValue)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return [Get](Of String)(CType(_container, BANREDETable).VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, BANREDETable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return [Get](Of String)(CType(_container, BANREDETable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, BANREDETable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(CType(_container, BANREDETable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, BANREDETable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return [Get](Of String)(CType(_container, BANREDETable).VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, BANREDETable).VALUEDBColumn, value)
        End Set
      End Property

      Public Property VALUE1 As String
        Get
          Return [Get](Of String)(CType(_container, BANREDETable).VALUE1Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, BANREDETable).VALUE1Column, value)
        End Set
      End Property

      Public Property VALUE2 As String
        Get
          Return [Get](Of String)(CType(_container, BANREDETable).VALUE2Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, BANREDETable).VALUE2Column, value)
        End Set
      End Property

      Public Property VALUE3 As String
        Get
          Return [Get](Of String)(CType(_container, BANREDETable).VALUE3Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, BANREDETable).VALUE3Column, value)
        End Set
      End Property

      Public Property VALUE4 As String
        Get
          Return [Get](Of String)(CType(_container, BANREDETable).VALUE4Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, BANREDETable).VALUE4Column, value)
        End Set
      End Property

      Public Property VALUE5 As String
        Get
          Return [Get](Of String)(CType(_container, BANREDETable).VALUE5Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, BANREDETable).VALUE5Column, value)
        End Set
      End Property

    End Class

  End Class

  Partial Public Class BULATable : Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Protected, so only this type and types derived from it can call it. It follows the same
    ''' order as the other tables: pass the "BULA" name to the base, then AddColumns, then
    ''' InitClass.
    ''' </summary>
    Protected Sub New()
      MyBase.New("BULA")
      AddColumns()

      InitClass()
    End Sub


  End Class

End Class

End Namespace
