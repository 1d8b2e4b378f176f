' Defines typed in-memory tables for a model view. Each nested table declares its columns as
' read-only ModelColumn fields, registers them in a fixed order in its constructor, and hands out
' typed row objects whose properties read and write values through those same column instances.
' Construction runs the base constructor with the table name (and, where given, a parent
' P5ADRSTable), then AddColumns, then InitClass. NewRow builds a typed row bound to the table, and
' InitRow copies that row's RowIdentifier into the primary key, so new rows arrive already keyed.
' GESCHLECHTTable extends the shared column set with three string columns, each tagged by a
' ColFunction extended property.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Imports PO7DataClassLibrary.BaseTypes
Imports ObroFen

Imports PatConstants

Namespace BaseTypes.PW.ADRS

Partial Public Class P5ADRSView
  Inherits ObroFen.Data.Specialized.ModelView

  Partial Public Class BABREDETable
    Inherits ObroFen.Data.Specialized.ModelTable


    ''' <summary>
    ''' PKEYColumn is the only column in this table flagged IsPKey. Because the field is ReadOnly,
    ''' the instance registered in Columns is the same one every row accessor passes to Get and Set,
    ''' so the two cannot drift apart.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
    ''' <summary>
    ''' REFPKEY is a plain string column; nothing in this table links it to another table or checks
    ''' its value.
    ''' </summary>
    Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("REFPKEY", Nothing)
    ''' <summary>
    ''' IDX is the only Integer column; its second constructor argument is 0, where the string
    ''' columns pass Nothing.
    ''' </summary>
    Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
    Public ReadOnly VALUEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEDB", Nothing)
    ''' <summary>
    ''' VB runs the field initializers above after MyBase.New returns and before AddColumns, so
    ''' every column object already exists when it is added.
    ''' </summary>
    Public Sub New(parentTable As P5ADRSTable)
      MyBase.New("BABREDE", parentTable)
      AddColumns()
      ' InitClass is called only after AddColumns, so it runs with the full column set already
      ' registered.
      InitClass()
    End Sub

    ''' <summary>
    ''' Creates a new table of the same type and copies only its Expressions and ExtendedProperties
    ''' onto it. This method does not transfer rows or column values, and it does not pass on the
    ''' parent table.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Dim result As ObroFen.Data.ModelTable = New BABREDETable
      Expressions.CopyTo(result.Expressions)
      Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
      Return result
    End Function

    ''' <summary>
    ''' The registration order fixes column positions in Columns: PKEY comes first and VALUEDB last.
    ''' Code that addresses columns by position depends on this order.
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
    ''' Writes the row's RowIdentifier into the inherited PrimaryKeyColumn; PKEYColumn is the only
    ''' column here marked IsPKey. The method returns the same row object so NewRow can chain the
    ''' call.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Without this assignment, a row from NewRow would carry no key value until a caller set
      ' PKEY itself.
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    'Neue Zeile aufbauen
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      ' A BABREDERow constructed directly does not pass through InitRow; only rows obtained here
      ' get the key filled from RowIdentifier.
      Return Me.InitRow(New BABREDERow(Me))
    End Function

    ''' <summary>
    ''' Contains the type of a table row 
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        ' Reports the nested row class, matching the object NewRow creates.
        Return GetType(BABREDERow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        ' This table reports itself as enumTableKind.Value; BULATable and GESCHLECHTTable return
        ' the same kind.
        Return enumTableKind.Value
      End Get
    End Property

  
    ''' <summary>
    ''' A typed row whose properties are thin wrappers over the base Get and Set methods, each keyed
    ''' by a column field of the owning BABREDETable.
    ''' </summary>
    Public Class BABREDERow
      Inherits ObroFen.Data.ModelRow
      ''' <summary>
      ''' The DirectCast in every accessor below relies on the constructor accepting only a
      ''' BABREDETable; if _container held any other table type, DirectCast would throw
      ''' InvalidCastException.
      ''' </summary>
      Public Sub New(table As BABREDETable)
        MyBase.New(table)
      End Sub

    #Region "Columns"
    'Id
      Public Property PKEY As System.String
        Get
          ' Each getter casts _container to the owning table type to reach the shared column
          ' object, then reads the value typed as String. The same pattern repeats for every
          ' property in this region.
          Return Me.Get(Of System.String)(DirectCast(_container, BABREDETable).PKEYColumn)
        End Get
        Set (value As System.String)
          ' Each setter routes through the base Set with the column object, so the write lands in
          ' the column registered by AddColumns.
          Me.Set(Of System.String)(DirectCast(_container, BABREDETable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, BABREDETable).REFPKEYColumn)
        End Get
        Set (value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, BABREDETable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          ' IDX reads through Get(Of Integer), so the value comes back as an Integer rather than a
          ' String.
          Return Me.Get(Of Integer)(DirectCast(_container, BABREDETable).IDXColumn)
        End Get
        Set (value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, BABREDETable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, BABREDETable).VALUEColumn)
        End Get
        Set (newValue As System.String)
          ' The setter argument is named newValue here instead of value; it is still the ordinary
          ' property setter argument.
          Me.Set(Of System.String)(DirectCast(_container, BABREDETable).VALUEColumn, newValue)
        End Set
      End Property

      Public Property VALUEFIC As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, BABREDETable).VALUEFICColumn)
        End Get
        Set (value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, BABREDETable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, BABREDETable).VALUEQMODEColumn)
        End Get
        Set (value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, BABREDETable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, BABREDETable).VALUEINFOCONDPARAMColumn)
        End Get
        Set (value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, BABREDETable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, BABREDETable).VALUEDBColumn)
        End Get
        Set (value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, BABREDETable).VALUEDBColumn, value)
        End Set
      End Property

    #End Region
    End Class
  End Class

  ''' <summary>
  ''' Mirrors BABREDETable column for column and adds a protected parameterless constructor that
  ''' creates the table by name alone, without a parent.
  ''' </summary>
  Public Class BULATable
    Inherits ObroFen.Data.Specialized.ModelTable


    Public ReadOnly PKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("REFPKEY", Nothing)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
    Public ReadOnly VALUEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEDB", Nothing)
    ''' <summary>
    ''' Clone below uses this form, so a cloned BULATable is built without a parent P5ADRSTable but
    ''' with all columns registered and InitClass applied.
    ''' </summary>
    Protected Sub New()
      MyBase.New("BULA")
      AddColumns()
      InitClass()
    End Sub
    ''' <summary>
    ''' Follows the same sequence as the parameterless form: base construction with the name and
    ''' parent, then the field initializers, AddColumns and InitClass.
    ''' </summary>
    Public Sub New(parentTable As P5ADRSTable)
      MyBase.New("BULA", parentTable)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' The copy comes from the parameterless constructor, so it already holds the eight columns.
    ''' Only the table-level expressions and extended properties are copied over afterward.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Dim result As ObroFen.Data.ModelTable = New BULATable
      Expressions.CopyTo(result.Expressions)
      Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
      Return result
    End Function

    ''' <summary>
    ''' Uses the same column order as BABREDETable, so PKEY sits first and VALUEDB last.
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
    ''' Keys each new row the same way as BABREDETable, writing its RowIdentifier into the primary
    ''' key value.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    'Neue Zeile aufbauen
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      ' Builds a BULARow bound to this table, then keys it through InitRow.
      Return Me.InitRow(New BULARow(Me))
    End Function

    ''' <summary>
    ''' Contains the type of a table row 
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BULARow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.Value
      End Get
    End Property

  
    ''' <summary>
    ''' Typed row for BULATable; every accessor casts _container to BULATable, so the row must
    ''' belong to a BULATable.
    ''' </summary>
    Public Class BULARow
      Inherits ObroFen.Data.ModelRow
      Public Sub New(table As BULATable)
        MyBase.New(table)
      End Sub

    #Region "Columns"
    'Id
      Public Property PKEY As System.String
        Get
          ' Reads through the BULATable column object; the remaining properties follow the same
          ' cast-then-Get pattern.
          Return Me.Get(Of System.String)(DirectCast(_container, BULATable).PKEYColumn)
        End Get
        Set (value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, BULATable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, BULATable).REFPKEYColumn)
        End Get
        Set (value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, BULATable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, BULATable).IDXColumn)
        End Get
        Set (value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, BULATable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, BULATable).VALUEColumn)
        End Get
        Set (newValue As System.String)
          Me.Set(Of System.String)(DirectCast(_container, BULATable).VALUEColumn, newValue)
        End Set
      End Property

      Public Property VALUEFIC As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, BULATable).VALUEFICColumn)
        End Get
        Set (value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, BULATable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, BULATable).VALUEQMODEColumn)
        End Get
        Set (value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, BULATable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, BULATable).VALUEINFOCONDPARAMColumn)
        End Get
        Set (value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, BULATable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, BULATable).VALUEDBColumn)
        End Get
        Set (value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, BULATable).VALUEDBColumn, value)
        End Set
      End Property

    #End Region
    End Class
  End Class

  ''' <summary>
  ''' Carries the eight shared columns plus VALUE1 to VALUE3. Each extra column is tagged with a
  ''' ColFunction entry in its extended properties.
  ''' </summary>
  Public Class GESCHLECHTTable
    Inherits ObroFen.Data.Specialized.ModelTable


    Public ReadOnly PKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("REFPKEY", Nothing)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
    Public ReadOnly VALUEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEDB", Nothing)
    ''' <summary>
    ''' VALUE1Column, VALUE2Column and VALUE3Column start as plain string columns and are tagged
    ''' only when AddColumns runs.
    ''' </summary>
    Public ReadOnly VALUE1Column As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUE1", Nothing)
    Public ReadOnly VALUE2Column As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUE2", Nothing)
    Public ReadOnly VALUE3Column As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUE3", Nothing)
    ''' <summary>
    ''' Clone uses this constructor, so the copy runs AddColumns and picks up the three ColFunction
    ''' tags again.
    ''' </summary>
    Protected Sub New()
      MyBase.New("GESCHLECHT")
      AddColumns()
      InitClass()
    End Sub
    Public Sub New(parentTable As P5ADRSTable)
      MyBase.New("GESCHLECHT", parentTable)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Because the copy runs AddColumns, it carries the same three ColFunction tags; only
    ''' table-level expressions and extended properties are copied after that.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Dim result As ObroFen.Data.ModelTable = New GESCHLECHTTable
      Expressions.CopyTo(result.Expressions)
      Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
      Return result
    End Function

    ''' <summary>
    ''' The eight shared columns come first and keep the same positions as in the other tables;
    ''' VALUE1, VALUE2 and VALUE3 follow in that order.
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
      ' Each tag is a fixed string stored on the column object, so every GESCHLECHTTable instance
      ' carries the same three tags: GALBETO on VALUE1, QMODE on VALUE2 and INFOCONDPARAM on
      ' VALUE3.
      VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
      Columns.Add(VALUE2Column)
      VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
      Columns.Add(VALUE3Column)
      VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
    End Sub

    ''' <summary>
    ''' Keys each new GESCHLECHTRow with its RowIdentifier, the same as in the other tables.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    'Neue Zeile aufbauen
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      ' Builds a GESCHLECHTRow bound to this table, so its accessors can reach all eleven columns
      ' through the cast.
      Return Me.InitRow(New GESCHLECHTRow(Me))
    End Function

    ''' <summary>
    ''' Contains the type of a table row 
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        ' Reports GESCHLECHTRow as the row class, matching what NewRow creates.
        Return GetType(GESCHLECHTRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.Value
      End Get
    End Property

  
    ''' <summary>
    ''' Typed row for GESCHLECHTTable with eleven properties: the eight shared ones plus VALUE1 to
    ''' VALUE3.
    ''' </summary>
    Public Class GESCHLECHTRow
      Inherits ObroFen.Data.ModelRow
      Public Sub New(table As GESCHLECHTTable)
        MyBase.New(table)
      End Sub

    #Region "Columns"
    'Id
      Public Property PKEY As System.String
        Get
          ' Casts _container to GESCHLECHTTable before each read. The extra VALUE1 to VALUE3
          ' properties below depend on that cast, because only GESCHLECHTTable declares those
          ' columns.
          Return Me.Get(Of System.String)(DirectCast(_container, GESCHLECHTTable).PKEYColumn)
        End Get
        Set (value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, GESCHLECHTTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, GESCHLECHTTable).REFPKEYColumn)
        End Get
        Set (value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, GESCHLECHTTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, GESCHLECHTTable).IDXColumn)
        End Get
        Set (value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, GESCHLECHTTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, GESCHLECHTTable).VALUEColumn)
        End Get
        Set (newValue As System.String)
          Me.Set(Of System.String)(DirectCast(_container, GESCHLECHTTable).VALUEColumn, newValue)
        End Set
      End Property

      Public Property VALUEFIC As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, GESCHLECHTTable).VALUEFICColumn)
        End Get
        Set (value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, GESCHLECHTTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, GESCHLECHTTable).VALUEQMODEColumn)
        End Get
        Set (value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, GESCHLECHTTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, GESCHLECHTTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set (value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, GESCHLECHTTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, GESCHLECHTTable).VALUEDBColumn)
        End Get
        Set (value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, GESCHLECHTTable).VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE1 goes through the column tagged ColFunction "GALBETO".
      ''' </summary>
      Public Property VALUE1 As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, GESCHLECHTTable).VALUE1Column)
        End Get
        Set (value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, GESCHLECHTTable).VALUE1Column, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE2 reads and writes the column tagged QMODE in AddColumns.
      ''' </summary>
      Public Property VALUE2 As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, GESCHLECHTTable).VALUE2Column)
        End Get
        Set (value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, GESCHLECHTTable).VALUE2Column, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE3 reads and writes the column tagged INFOCONDPARAM in AddColumns.
      ''' </summary>
      Public Property VALUE3 As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, GESCHLECHTTable).VALUE3Column)
        End Get
        Set (value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, GESCHLECHTTable).VALUE3Column, value)
        End Set
      End Property

    #End Region
    End Class
  End Class

  Partial Public Class LANDSLTable
    Inherits ObroFen.Data.Specialized.ModelTable


    ''' <summary>
    ''' Declares the same eight shared columns, with PKEY as the IsPKey column.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("REFPKEY", Nothing)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
    Public ReadOnly VALUEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEDB", Nothing)
    ''' <summary>
    ''' Builds the table by name without a parent and registers the columns before InitClass,
    ''' following the same order as the other tables.
    ''' </summary>
    Protected Sub New()
      MyBase.New("LANDSL")
      AddColumns()
      InitClass()
    End Sub

  End Class

End Class

End Namespace
