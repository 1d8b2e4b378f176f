' Describes two tables that hang under a VGARTable, USERDATAENIDBER and USERDATZUIDBER, as typed
' column sets with matching row classes, and adds typed accessors for VGAR columns to VGARRowView.
' Both tables share one schema of thirteen columns: a key, a reference key, an Integer index, and
' two parallel groups (ID and VALUE) of five String columns each. In a constructor the column
' objects are built, AddColumns registers them in a fixed order, and then InitClass runs. NewRow
' wraps the table in its typed row and passes it through InitRow, which stamps the primary key.
' Every row property then finds its column again through the owning table's fields, so the columns
' made once per table are shared by all of that table's rows.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.VGAR
Partial Public Class VGARView
  Inherits ObroFen.Data.Specialized.ModelView

  Partial Public Class USERDATAENIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Builds a table bound to a parent VGARTable. Every column object is created here, before
    ''' AddColumns and InitClass run, because AddColumns registers whatever the column fields hold
    ''' at that moment. Each table instance therefore owns its own column set, and all of its rows
    ''' read through it.
    ''' </summary>
    Public Sub New(parentTable As VGARTable)
      MyBase.New("USERDATAENIDBER", parentTable)
      ' PKEY is the only column created with IsPKey set. The other twelve carry no key flag, and
      ' every column gets Nothing as its second argument.
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      ' IDX is the only Integer column; the other twelve are Strings. The row properties below
      ' mirror this with Get(Of Integer) and Get(Of String), and the two must agree.
      IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
      IDColumn = New ModelColumn(Of String)("ID", Nothing)
      IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
      IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
      IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
      ' The columns are registered first so that InitClass runs against the complete column set.
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Makes a fresh instance through the parameterless constructor and returns whatever the base
    ''' InitClone produces from it.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New USERDATAENIDBERTable())
    End Function

    ''' <summary>
    ''' Registers the thirteen columns in a fixed order: PKEY, REFPKEY, IDX, then the ID group and
    ''' the VALUE group. Each group has its base column followed by FIC, QMODE, INFOCONDPARAM and DB
    ''' variants. Anything that reads Columns by position depends on this order, and the sibling
    ''' table uses the same one.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
      Columns.Add(IDColumn)
      Columns.Add(IDFICColumn)
      Columns.Add(IDQMODEColumn)
      Columns.Add(IDINFOCONDPARAMColumn)
      Columns.Add(IDDBColumn)
      Columns.Add(VALUEColumn)
      Columns.Add(VALUEFICColumn)
      Columns.Add(VALUEQMODEColumn)
      Columns.Add(VALUEINFOCONDPARAMColumn)
      Columns.Add(VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Writes the row's RowIdentifier into the primary-key cell before the base InitRow runs, so
    ''' the base step already sees a row that carries its key. Only PKEY is flagged IsPKey in this
    ''' table.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return MyBase.InitRow(result)
    End Function


    ''' <summary>
    ''' Factory for typed rows: wraps this table in a USERDATAENIDBERRow and routes it through
    ''' InitRow, so each row created here leaves with its key stamped.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New USERDATAENIDBERRow(Me))
    End Function


    ''' <summary>
    ''' Names the concrete class that NewRow produces, so callers can learn the row type without
    ''' creating a row.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(USERDATAENIDBERRow)
      End Get
    End Property


    ''' <summary>
    ''' Both tables in this file report ViewTable as their kind.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.ViewTable
      End Get
    End Property

    ''' <summary>
    ''' Typed row wrapper with no state of its own. Each property looks up its column on the owning
    ''' table every time it is accessed and reads or writes the cell through the base Get and Set.
    ''' </summary>
    Public Class USERDATAENIDBERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As USERDATAENIDBERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY() As String
        Get
          ' DirectCast requires the row's container to be a USERDATAENIDBERTable. A row held by
          ' any other table type throws InvalidCastException here and in every other property of
          ' this class.
          Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
        End Set
      End Property
      Public Property REFPKEY() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Typed as Integer to match the ModelColumn(Of Integer) built for IDX. If the property and
      ''' column types diverged, the generic Get and Set calls would no longer fit the column.
      ''' </summary>
      Public Property IDX() As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
        End Set
      End Property
      Public Property ID() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
        End Set
      End Property
      Public Property IDFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
        End Set
      End Property
      Public Property IDQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
        End Set
      End Property
      Public Property IDINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
      End Property
      Public Property IDDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' VALUE heads the second group, which mirrors the ID group column for column with the same
      ''' FIC, QMODE, INFOCONDPARAM and DB suffixes.
      ''' </summary>
      Public Property VALUE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
        End Get
        Set(newValue As String)
          Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, newValue)
        End Set
      End Property
      Public Property VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
        End Set
      End Property
      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
        End Set
      End Property
      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Last column of the VALUE group and last in the registration order.
      ''' </summary>
      Public Property VALUEDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
        End Set
      End Property
    End Class

  End Class

  ''' <summary>
  ''' Same thirteen-column schema as USERDATAENIDBERTable under the table name USERDATZUIDBER. It
  ''' declares its own column fields and both of its constructors in full.
  ''' </summary>
  Public Class USERDATZUIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' These fields are ReadOnly, so they can be assigned only inside a constructor. That is why
    ''' both constructors repeat the full set of assignments. A new column has to be added to both
    ''' constructors, to AddColumns, and as a row property.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer)
    Public ReadOnly IDColumn As ModelColumn(Of String)
    Public ReadOnly IDFICColumn As ModelColumn(Of String)
    Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
    Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly IDDBColumn As ModelColumn(Of String)
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

    ''' <summary>
    ''' Parameterless constructor, reachable only from this class and derived ones. Clone uses it,
    ''' and it gives the base only the table name, with no parent table.
    ''' </summary>
    Protected Sub New()
      MyBase.New("USERDATZUIDBER")
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
      IDColumn = New ModelColumn(Of String)("ID", Nothing)
      IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
      IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
      IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Public constructor for use under a VGARTable. Apart from the parent argument, it builds and
    ''' registers the columns exactly as the protected constructor does.
    ''' </summary>
    Public Sub New(parentTable As VGARTable)
      MyBase.New("USERDATZUIDBER", parentTable)
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
      IDColumn = New ModelColumn(Of String)("ID", Nothing)
      IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
      IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
      IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Goes through the protected constructor, so the new instance starts without a parent before
    ''' InitClone does the rest.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New USERDATZUIDBERTable())
    End Function

    ''' <summary>
    ''' Same order as the sibling table, so position-based code sees identical layouts in both.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
      Columns.Add(IDColumn)
      Columns.Add(IDFICColumn)
      Columns.Add(IDQMODEColumn)
      Columns.Add(IDINFOCONDPARAMColumn)
      Columns.Add(IDDBColumn)
      Columns.Add(VALUEColumn)
      Columns.Add(VALUEFICColumn)
      Columns.Add(VALUEQMODEColumn)
      Columns.Add(VALUEINFOCONDPARAMColumn)
      Columns.Add(VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Stamps the primary-key cell with the row's RowIdentifier before base initialization, as the
    ''' sibling table does.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return MyBase.InitRow(result)
    End Function

    ''' <summary>
    ''' Every USERDATZUIDBERRow made here passes through InitRow and so leaves with its key stamped.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New USERDATZUIDBERRow(Me))
    End Function


    ''' <summary>
    ''' Reports the same row class that NewRow instantiates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(USERDATZUIDBERRow)
      End Get
    End Property


    ''' <summary>
    ''' Reports ViewTable, the same kind as USERDATAENIDBERTable.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.ViewTable
      End Get
    End Property

    ''' <summary>
    ''' Stateless typed wrapper. Each access resolves its column through the container's fields
    ''' instead of caching it.
    ''' </summary>
    Public Class USERDATZUIDBERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As USERDATZUIDBERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY() As String
        Get
          ' Requires the container to be a USERDATZUIDBERTable. A row from the sibling table has
          ' the same column names but fails this cast with InvalidCastException.
          Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
        End Set
      End Property
      Public Property REFPKEY() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The Integer accessor pairs with the ModelColumn(Of Integer) created for IDX in both
      ''' constructors.
      ''' </summary>
      Public Property IDX() As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
        End Set
      End Property
      Public Property ID() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
        End Set
      End Property
      Public Property IDFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
        End Set
      End Property
      Public Property IDQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
        End Set
      End Property
      Public Property IDINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
      End Property
      Public Property IDDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' First column of the VALUE group, which parallels the ID group.
      ''' </summary>
      Public Property VALUE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
        End Get
        Set(newValue As String)
          Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, newValue)
        End Set
      End Property
      Public Property VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
        End Set
      End Property
      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
        End Set
      End Property
      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Closes the accessor set; there is one property for each column added in AddColumns.
      ''' </summary>
      Public Property VALUEDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
        End Set
      End Property
    End Class

  End Class


  Partial Public Class VGARRowView
    Inherits ModelRowView

    ''' <summary>
    ''' DisplayName gives each property the bare column name without the VGAR_ prefix. Components
    ''' that read System.ComponentModel attributes show that name instead of the property name.
    ''' </summary>
    <DisplayName("AKTSTBLATTDLG")>
    Public Property VGAR_AKTSTBLATTDLG() As Integer
      Get
        ' The outer cast needs the row's container to be a VGARView. The inner cast narrows the
        ' column to ModelColumn(Of Integer) for Get(Of Integer) and throws InvalidCastException if
        ' the column holds another type argument.
        Return Me.Get(Of Integer)(DirectCast(DirectCast(_container, VGARView).VGAR_AKTSTBLATTDLGColumn, ModelColumn(Of Integer)))
      End Get
      Set(value As Integer)
        Me.Set(Of Integer)(DirectCast(DirectCast(_container, VGARView).VGAR_AKTSTBLATTDLGColumn, ModelColumn(Of Integer)), value)
      End Set
    End Property
    <DisplayName("AKTYOPTVART")>
    Public Property VGAR_AKTYOPTVART() As Integer
      Get
        Return Me.Get(Of Integer)(DirectCast(DirectCast(_container, VGARView).VGAR_AKTYOPTVARTColumn, ModelColumn(Of Integer)))
      End Get
      Set(value As Integer)
        Me.Set(Of Integer)(DirectCast(DirectCast(_container, VGARView).VGAR_AKTYOPTVARTColumn, ModelColumn(Of Integer)), value)
      End Set
    End Property
    ''' <summary>
    ''' String-valued VGAR columns cast to ModelColumn(Of String), so the generic argument of Get
    ''' and Set must match the column's.
    ''' </summary>
    <DisplayName("ANSCHLTXVW")>
    Public Property VGAR_ANSCHLTXVW() As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, VGARView).VGAR_ANSCHLTXVWColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, VGARView).VGAR_ANSCHLTXVWColumn, ModelColumn(Of String)), value)
      End Set
    End Property
    <DisplayName("BEZEICHNUNG")>
    Public Property VGAR_BEZEICHNUNG() As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, VGARView).VGAR_BEZEICHNUNGColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, VGARView).VGAR_BEZEICHNUNGColumn, ModelColumn(Of String)), value)
      End Set
    End Property
    ''' <summary>
    ''' DATUMÄN1 through DATUMÄN3 and DATUMZU are the Date-typed accessors and cast their columns to
    ''' ModelColumn(Of Date).
    ''' </summary>
    <DisplayName("DATUMÄN1")>
    Public Property VGAR_DATUMÄN1() As Date
      Get
        Return Me.Get(Of Date)(DirectCast(DirectCast(_container, VGARView).VGAR_DATUMÄN1Column, ModelColumn(Of Date)))
      End Get
      Set(value As Date)
        Me.Set(Of Date)(DirectCast(DirectCast(_container, VGARView).VGAR_DATUMÄN1Column, ModelColumn(Of Date)), value)
      End Set
    End Property
    <DisplayName("DATUMÄN2")>
    Public Property VGAR_DATUMÄN2() As Date
      Get
        Return Me.Get(Of Date)(DirectCast(DirectCast(_container, VGARView).VGAR_DATUMÄN2Column, ModelColumn(Of Date)))
      End Get
      Set(value As Date)
        Me.Set(Of Date)(DirectCast(DirectCast(_container, VGARView).VGAR_DATUMÄN2Column, ModelColumn(Of Date)), value)
      End Set
    End Property
    <DisplayName("DATUMÄN3")>
    Public Property VGAR_DATUMÄN3() As Date
      Get
        Return Me.Get(Of Date)(DirectCast(DirectCast(_container, VGARView).VGAR_DATUMÄN3Column, ModelColumn(Of Date)))
      End Get
      Set(value As Date)
        Me.Set(Of Date)(DirectCast(DirectCast(_container, VGARView).VGAR_DATUMÄN3Column, ModelColumn(Of Date)), value)
      End Set
    End Property
    <DisplayName("DATUMZU")>
    Public Property VGAR_DATUMZU() As Date
      Get
        Return Me.Get(Of Date)(DirectCast(DirectCast(_container, VGARView).VGAR_DATUMZUColumn, ModelColumn(Of Date)))
      End Get
      Set(value As Date)
        Me.Set(Of Date)(DirectCast(DirectCast(_container, VGARView).VGAR_DATUMZUColumn, ModelColumn(Of Date)), value)
      End Set
    End Property
    ''' <summary>
    ''' An Integer accessor like AKTSTBLATTDLG; the same two-step cast rules apply.
    ''' </summary>
    <DisplayName("FOBRDLG")>
    Public Property VGAR_FOBRDLG() As Integer
      Get
        Return Me.Get(Of Integer)(DirectCast(DirectCast(_container, VGARView).VGAR_FOBRDLGColumn, ModelColumn(Of Integer)))
      End Get
      Set(value As Integer)
        Me.Set(Of Integer)(DirectCast(DirectCast(_container, VGARView).VGAR_FOBRDLGColumn, ModelColumn(Of Integer)), value)
      End Set
    End Property
    <DisplayName("PAVISBLATTDLG")>
    Public Property VGAR_PAVISBLATTDLG() As Integer
      Get
        Return Me.Get(Of Integer)(DirectCast(DirectCast(_container, VGARView).VGAR_PAVISBLATTDLGColumn, ModelColumn(Of Integer)))
      End Get
      Set(value As Integer)
        Me.Set(Of Integer)(DirectCast(DirectCast(_container, VGARView).VGAR_PAVISBLATTDLGColumn, ModelColumn(Of Integer)), value)
      End Set
    End Property
    ''' <summary>
    ''' Typed access to the VGAR key column through the same pattern. The key-stamping logic shown
    ''' in this file belongs only to the two nested tables.
    ''' </summary>
    <DisplayName("PKEY")>
    Public Property VGAR_PKEY() As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, VGARView).VGAR_PKEYColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, VGARView).VGAR_PKEYColumn, ModelColumn(Of String)), value)
      End Set
    End Property
    <DisplayName("RABATTGRU")>
    Public Property VGAR_RABATTGRU() As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, VGARView).VGAR_RABATTGRUColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, VGARView).VGAR_RABATTGRUColumn, ModelColumn(Of String)), value)
      End Set
    End Property
    <DisplayName("SORTGRU")>
    Public Property VGAR_SORTGRU() As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, VGARView).VGAR_SORTGRUColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, VGARView).VGAR_SORTGRUColumn, ModelColumn(Of String)), value)
      End Set
    End Property
    <DisplayName("SSTVERKN")>
    Public Property VGAR_SSTVERKN() As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, VGARView).VGAR_SSTVERKNColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, VGARView).VGAR_SSTVERKNColumn, ModelColumn(Of String)), value)
      End Set
    End Property
    ''' <summary>
    ''' Declared as Integer, so its column must be a ModelColumn(Of Integer) for the inner cast to
    ''' succeed.
    ''' </summary>
    <DisplayName("SSTWENNNURDATUM")>
    Public Property VGAR_SSTWENNNURDATUM() As Integer
      Get
        Return Me.Get(Of Integer)(DirectCast(DirectCast(_container, VGARView).VGAR_SSTWENNNURDATUMColumn, ModelColumn(Of Integer)))
      End Get
      Set(value As Integer)
        Me.Set(Of Integer)(DirectCast(DirectCast(_container, VGARView).VGAR_SSTWENNNURDATUMColumn, ModelColumn(Of Integer)), value)
      End Set
    End Property
    ''' <summary>
    ''' Last accessor. Like all the others, it reads and writes through the base Get and Set with
    ''' the column found on the container VGARView.
    ''' </summary>
    <DisplayName("TEXTERM")>
    Public Property VGAR_TEXTERM() As String
      Get
        Return Me.Get(Of String)(DirectCast(DirectCast(_container, VGARView).VGAR_TEXTERMColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(DirectCast(_container, VGARView).VGAR_TEXTERMColumn, ModelColumn(Of String)), value)
      End Set
    End Property
  End Class
End Class
End Namespace
