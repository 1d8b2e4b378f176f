' Defines typed table and row classes nested in TALAView, each fixing a column schema of a key, a
' parent reference key, an integer index and several string value columns. Each table builds its
' columns in its constructor by calling AddColumns and then InitClass, and a table created with a
' parent TALATable passes that parent to the base constructor. NewRow creates a row of the
' matching typed class and runs it through InitRow, which seeds the primary key from the row's
' RowIdentifier. Each typed row property reads and writes through the column fields of the table
' that owns the row, reached by casting _container. BNLNDSLTable, BNLNDSTATUSTable and
' ENDELZYTable report enumTableKind.Query as their kind.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Generic.Validators
Namespace BaseTypes.P6.TALA
Partial Public Class TALAView : Inherits ObroFen.Data.Specialized.ModelView


  ''' <summary>
  ''' Table with ten columns: the eight shared with BNLNDSTATUSTable and ENDELZYTable, plus VALUE1
  ''' and VALUE2, which are tagged through ExtendedProperties.
  ''' </summary>
  Public Class BNLNDSLTable : Inherits ObroFen.Data.Specialized.ModelTable
    ''' <summary>
    ''' Builds the table without a parent; Clone uses it, which is why it can stay Protected and
    ''' still be reached from inside the class.
    ''' </summary>
    Protected Sub New()
      MyBase.New("BNLNDSL")
      ' AddColumns runs before InitClass, so the Columns collection is already filled when
      ' InitClass is called; keep this order if either call changes.
      AddColumns()
      InitClass()
    End Sub
    ''' <summary>
    ''' Passes the parent TALATable with the same "BNLNDSL" name so the table is tied to that
    ''' parent.
    ''' </summary>
    Public Sub New(ByVal parentTable As TALATable)
      MyBase.New("BNLNDSL", parentTable)
      AddColumns()
      InitClass()
    End Sub
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' The copy starts from the parentless constructor, which already has its full column set,
      ' and InitClone then fills it from this instance; the result comes back typed as the base
      ' ModelTable.
      Return InitClone(New BNLNDSLTable)
    End Function
    ''' <summary>
    ''' These are field initializers, which VB runs after MyBase.New returns and before the
    ''' constructor's next statement, so every column object exists by the time AddColumns adds it;
    ''' only PKEY is marked IsPKey.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
    ''' <summary>
    ''' IDX is the only column typed Integer; the rest are String.
    ''' </summary>
    Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
    Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
    Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)
    Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2", Nothing)

    ''' <summary>
    ''' Adds each column field exactly once, and the order of the calls sets the order of the
    ''' Columns collection: PKEY first, VALUE2 last.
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
      ' The tag goes on after the column has been added; only VALUE1 and VALUE2 carry a
      ' ColFunction entry, each with its own value, and no other table in this class sets one.
      VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
      Columns.Add(VALUE2Column)
      VALUE2Column.ExtendedProperties("ColFunction") = "BULAANZ"
    End Sub

    ''' <summary>
    ''' Writes the row's RowIdentifier into the column the base exposes as PrimaryKeyColumn, so
    ''' every row from NewRow has a key before any caller sets PKEY.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function
    ''' <summary>
    ''' Returns the row typed as ModelRowBase; callers cast it to BNLNDSLRow to use the typed
    ''' properties.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New BNLNDSLRow(Me))
    End Function
    ''' <summary>
    ''' Must name the same class NewRow creates, so that code working from RowType and code working
    ''' from NewRow agree on the row type.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(BNLNDSLRow)
      End Get
    End Property
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return enumTableKind.Query
      End Get
    End Property


    ''' <summary>
    ''' Each property casts _container to BNLNDSLTable to reach the column fields; DirectCast throws
    ''' InvalidCastException if the row belongs to any other table type.
    ''' </summary>
    Public Class BNLNDSLRow : Inherits ObroFen.Data.ModelRow
      Public Sub New(ByVal table As BNLNDSLTable)
        MyBase.New(table)
      End Sub
      ''' <summary>
      ''' Setting PKEY overwrites the key InitRow copied from RowIdentifier.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return Me.Get(DirectCast(_container, BNLNDSLTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BNLNDSLTable).PKEYColumn, value)
        End Set
      End Property
      Public Property REFPKEY As String
        Get
          Return Me.Get(DirectCast(_container, BNLNDSLTable).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BNLNDSLTable).REFPKEYColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Goes through the Integer-typed IDXColumn, so values read and written here stay typed as
      ''' Integer.
      ''' </summary>
      Public Property IDX As Integer
        Get
          Return Me.Get(DirectCast(_container, BNLNDSLTable).IDXColumn)
        End Get
        Set(ByVal value As Integer)
          [Set](DirectCast(_container, BNLNDSLTable).IDXColumn, value)
        End Set
      End Property
      Public Property VALUE As String
        Get
          Return Me.Get(DirectCast(_container, BNLNDSLTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BNLNDSLTable).VALUEColumn, value)
        End Set
      End Property
      Public Property VALUEFIC As String
        Get
          Return Me.Get(DirectCast(_container, BNLNDSLTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BNLNDSLTable).VALUEFICColumn, value)
        End Set
      End Property
      Public Property VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(_container, BNLNDSLTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BNLNDSLTable).VALUEQMODEColumn, value)
        End Set
      End Property
      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, BNLNDSLTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BNLNDSLTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      Public Property VALUEDB As String
        Get
          Return Me.Get(DirectCast(_container, BNLNDSLTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BNLNDSLTable).VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Writes go to the column tagged "GALBETO" in AddColumns.
      ''' </summary>
      Public Property VALUE1 As String
        Get
          Return Me.Get(DirectCast(_container, BNLNDSLTable).VALUE1Column)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BNLNDSLTable).VALUE1Column, value)
        End Set
      End Property
      ''' <summary>
      ''' Writes go to the column tagged "BULAANZ" in AddColumns.
      ''' </summary>
      Public Property VALUE2 As String
        Get
          Return Me.Get(DirectCast(_container, BNLNDSLTable).VALUE2Column)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BNLNDSLTable).VALUE2Column, value)
        End Set
      End Property
    End Class
  End Class

  ''' <summary>
  ''' Same construction, cloning, key seeding and Query kind as BNLNDSLTable, but with eight
  ''' columns: no VALUE1, no VALUE2 and no ExtendedProperties tags.
  ''' </summary>
  Public Class BNLNDSTATUSTable : Inherits ObroFen.Data.Specialized.ModelTable
    ''' <summary>
    ''' Used by Clone to build a parentless copy whose columns are already added.
    ''' </summary>
    Protected Sub New()
      MyBase.New("BNLNDSTATUS")
      AddColumns()
      InitClass()
    End Sub
    Public Sub New(ByVal parentTable As TALATable)
      ' Registers the table under "BNLNDSTATUS" together with its parent TALATable.
      MyBase.New("BNLNDSTATUS", parentTable)
      AddColumns()
      InitClass()
    End Sub
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' Builds the copy from the protected constructor, so it arrives with all eight columns
      ' before InitClone fills it.
      Return InitClone(New BNLNDSTATUSTable)
    End Function
    ''' <summary>
    ''' Field initializers run right after MyBase.New, so none of these fields is Nothing when
    ''' AddColumns runs.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
    Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

    ''' <summary>
    ''' Adds the eight fields once each, in declaration order; a new column needs both a field and
    ''' an Add call here.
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
    ''' Seeds the primary key with RowIdentifier so that a new row is keyed before PKEY is ever
    ''' assigned.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function
    ''' <summary>
    ''' Creates a row bound to this table, so the casts in BNLNDSTATUSRow succeed for it.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New BNLNDSTATUSRow(Me))
    End Function
    ''' <summary>
    ''' Kept in step with NewRow, which creates BNLNDSTATUSRow.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(BNLNDSTATUSRow)
      End Get
    End Property
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return enumTableKind.Query
      End Get
    End Property


    ''' <summary>
    ''' Properties cast _container to BNLNDSTATUSTable; a row attached to a different table type
    ''' makes each getter and setter throw.
    ''' </summary>
    Public Class BNLNDSTATUSRow : Inherits ObroFen.Data.ModelRow
      Public Sub New(ByVal table As BNLNDSTATUSTable)
        MyBase.New(table)
      End Sub
      ''' <summary>
      ''' Assigning here replaces the RowIdentifier value InitRow stored as the key.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return Me.Get(DirectCast(_container, BNLNDSTATUSTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BNLNDSTATUSTable).PKEYColumn, value)
        End Set
      End Property
      Public Property REFPKEY As String
        Get
          Return Me.Get(DirectCast(_container, BNLNDSTATUSTable).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BNLNDSTATUSTable).REFPKEYColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Reads and writes IDXColumn, the only Integer column of this table.
      ''' </summary>
      Public Property IDX As Integer
        Get
          Return Me.Get(DirectCast(_container, BNLNDSTATUSTable).IDXColumn)
        End Get
        Set(ByVal value As Integer)
          [Set](DirectCast(_container, BNLNDSTATUSTable).IDXColumn, value)
        End Set
      End Property
      Public Property VALUE As String
        Get
          Return Me.Get(DirectCast(_container, BNLNDSTATUSTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BNLNDSTATUSTable).VALUEColumn, value)
        End Set
      End Property
      Public Property VALUEFIC As String
        Get
          Return Me.Get(DirectCast(_container, BNLNDSTATUSTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BNLNDSTATUSTable).VALUEFICColumn, value)
        End Set
      End Property
      Public Property VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(_container, BNLNDSTATUSTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BNLNDSTATUSTable).VALUEQMODEColumn, value)
        End Set
      End Property
      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, BNLNDSTATUSTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BNLNDSTATUSTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      Public Property VALUEDB As String
        Get
          Return Me.Get(DirectCast(_container, BNLNDSTATUSTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BNLNDSTATUSTable).VALUEDBColumn, value)
        End Set
      End Property
    End Class
  End Class

  ''' <summary>
  ''' Same eight-column layout and behaviour as BNLNDSTATUSTable, registered under the name
  ''' "ENDELZY".
  ''' </summary>
  Public Class ENDELZYTable : Inherits ObroFen.Data.Specialized.ModelTable
    ''' <summary>
    ''' Gives Clone a parentless instance with columns added and InitClass already called.
    ''' </summary>
    Protected Sub New()
      MyBase.New("ENDELZY")
      AddColumns()
      InitClass()
    End Sub
    Public Sub New(ByVal parentTable As TALATable)
      ' Ties the table to its parent TALATable under the name "ENDELZY".
      MyBase.New("ENDELZY", parentTable)
      AddColumns()
      InitClass()
    End Sub
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' InitClone receives a fresh ENDELZYTable that already has its columns, so only the contents
      ' come from this instance.
      Return InitClone(New ENDELZYTable)
    End Function
    ''' <summary>
    ''' Initialized before the constructor body reaches AddColumns, so each Add receives a live
    ''' column object.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
    Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

    ''' <summary>
    ''' The call order fixes the column order, with PKEY first and VALUEDB last.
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
    ''' Copies RowIdentifier into the primary key column, so rows from NewRow never start without a
    ''' key.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function
    ''' <summary>
    ''' Hands back an ENDELZYRow typed as ModelRowBase, already keyed by InitRow.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New ENDELZYRow(Me))
    End Function
    ''' <summary>
    ''' Must match the class created in NewRow.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(ENDELZYRow)
      End Get
    End Property
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return enumTableKind.Query
      End Get
    End Property


    ''' <summary>
    ''' Each accessor casts _container to ENDELZYTable and throws InvalidCastException when the row
    ''' is attached to another table type.
    ''' </summary>
    Public Class ENDELZYRow : Inherits ObroFen.Data.ModelRow
      Public Sub New(ByVal table As ENDELZYTable)
        MyBase.New(table)
      End Sub
      ''' <summary>
      ''' Setting PKEY replaces the key seeded by InitRow.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return Me.Get(DirectCast(_container, ENDELZYTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, ENDELZYTable).PKEYColumn, value)
        End Set
      End Property
      Public Property REFPKEY As String
        Get
          Return Me.Get(DirectCast(_container, ENDELZYTable).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, ENDELZYTable).REFPKEYColumn, value)
        End Set
      End Property
      Public Property IDX As Integer
        Get
          Return Me.Get(DirectCast(_container, ENDELZYTable).IDXColumn)
        End Get
        Set(ByVal value As Integer)
          [Set](DirectCast(_container, ENDELZYTable).IDXColumn, value)
        End Set
      End Property
      Public Property VALUE As String
        Get
          Return Me.Get(DirectCast(_container, ENDELZYTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, ENDELZYTable).VALUEColumn, value)
        End Set
      End Property
      Public Property VALUEFIC As String
        Get
          Return Me.Get(DirectCast(_container, ENDELZYTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, ENDELZYTable).VALUEFICColumn, value)
        End Set
      End Property
      Public Property VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(_container, ENDELZYTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, ENDELZYTable).VALUEQMODEColumn, value)
        End Set
      End Property
      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, ENDELZYTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, ENDELZYTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      Public Property VALUEDB As String
        Get
          Return Me.Get(DirectCast(_container, ENDELZYTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, ENDELZYTable).VALUEDBColumn, value)
        End Set
      End Property
    End Class
  End Class

  Partial Public Class ENTFSTGSL1Table : Inherits ObroFen.Data.Specialized.ModelTable
    ''' <summary>
    ''' Calls AddColumns and then InitClass in the same order as the other tables, under the name
    ''' "ENTFSTGSL1" and without a parent table.
    ''' </summary>
    Protected Sub New()
      MyBase.New("ENTFSTGSL1")
      AddColumns()
      InitClass()
    End Sub
    ''' <summary>
    ''' Declares the same eight columns as BNLNDSTATUSTable, with PKEY as key and IDX as the only
    ''' Integer column; being field initializers, they exist before the constructor body runs.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
    Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

  End Class

End Class
End Namespace
