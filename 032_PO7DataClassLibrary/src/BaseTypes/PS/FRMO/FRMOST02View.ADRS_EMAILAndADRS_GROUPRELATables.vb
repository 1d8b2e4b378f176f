' Defines three typed tables nested in FRMOST02View, each a ModelTable reporting itself as a VIEW,
' with ADRS_EMAILTable and ADRS_GROUPRELATable also carrying their typed row classes. A table is
' built by a constructor that calls AddColumns and then InitClass, in that order. NewRow creates a
' typed row bound to the table and runs InitRow, which stamps the row's identifier into the
' primary-key column. Each typed row property casts its container back to the owning table and
' reads or writes through the generic Get/Set, keyed by that table's column object rather than by
' name. ADRS_GROUPRELATable also tags its VALUE1 to VALUE8 columns with a "ColFunction" extended
' property that other code can read.
Option Strict Off
Option Explicit On

Imports PatConstants
Imports ObroFen.Data

Namespace BaseTypes.PS.FRMO

Partial Public Class FRMOST02View
	Inherits ObroFen.Data.Specialized.ModelView


#Region " ADRS_EMAILTable "

	Partial Public Class ADRS_EMAILTable
    Inherits ObroFen.Data.Specialized.ModelTable

#Region " Column Definitions "

#End Region

    ''' <summary>
    ''' Registers the eight column objects on Columns in this fixed order. Each ADRS_EMAILRow
    ''' accessor reads and writes by one of these same column objects, so every column a property
    ''' uses must be added here.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(Me.PKEYColumn)
      Columns.Add(Me.REFPKEYColumn)
      Columns.Add(Me.IDXColumn)
      Columns.Add(Me.VALUEColumn)
      Columns.Add(Me.VALUEFICColumn)
      Columns.Add(Me.VALUEQMODEColumn)
      Columns.Add(Me.VALUEINFOCONDPARAMColumn)
      Columns.Add(Me.VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Runs for every row made by NewRow. It copies the row's RowIdentifier into whichever column
    ''' the base table reports as PrimaryKeyColumn, so a new row already has a key before the caller
    ''' sets any field.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Factory for rows of this table: builds an ADRS_EMAILRow bound to this table, then passes it
    ''' through InitRow. A row created with New directly skips InitRow and gets no key.
    ''' </summary>
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(New ADRS_EMAILRow(Me))
    End Function

    ''' <summary>
    ''' Tells the base table which row class it produces; it must stay in step with the class that
    ''' NewRow builds.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(ADRS_EMAILRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.VIEW
      End Get
    End Property


#Region " Row Definition "

    ''' <summary>
    ''' Typed view over one row. Every property casts _container with DirectCast, so if the
    ''' container is not an ADRS_EMAILTable, the cast throws InvalidCastException.
    ''' </summary>
    Public Class ADRS_EMAILRow
      Inherits ObroFen.Data.ModelRow


      ''' <summary>
      ''' This constructor does not set the primary key; get rows through the table's NewRow so that
      ''' InitRow runs.
      ''' </summary>
      Sub New(table As ADRS_EMAILTable)
        MyBase.New(table)
      End Sub


#Region " Accessors "

      ''' <summary>
      ''' Holds the key written by InitRow; setting it replaces the RowIdentifier value that was
      ''' stamped there.
      ''' </summary>
      Public Property PKEY() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRS_EMAILTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, ADRS_EMAILTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRS_EMAILTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, ADRS_EMAILTable).REFPKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Integer column read with Get(Of Integer), unlike the string-typed accessors around it.
      ''' </summary>
      Public Property IDX() As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, ADRS_EMAILTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, ADRS_EMAILTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRS_EMAILTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, ADRS_EMAILTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRS_EMAILTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, ADRS_EMAILTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRS_EMAILTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, ADRS_EMAILTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRS_EMAILTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, ADRS_EMAILTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRS_EMAILTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, ADRS_EMAILTable).VALUEDBColumn, value)
        End Set
      End Property

#End Region

      End Class

#End Region

  End Class

#End Region

#Region " ADRS_GROUPRELATable "

  ''' <summary>
  ''' Full table definition: two constructors, a Clone, sixteen columns and a typed row class. The
  ''' first eight columns match ADRS_EMAILTable; VALUE1 to VALUE8 are added on top, each carrying a
  ''' ColFunction tag.
  ''' </summary>
  Public Class ADRS_GROUPRELATable
    Inherits ObroFen.Data.Specialized.ModelTable

#Region " Construction "

    ''' <summary>
    ''' Builds a table named "ADRS_GROUPRELA" with no parent table; Clone uses it. AddColumns runs
    ''' before InitClass, so the columns are in place by the time InitClass is called.
    ''' </summary>
    Protected Sub New()
      MyBase.New("ADRS_GROUPRELA")
      Me.AddColumns()
      Me.InitClass()
    End Sub

    ''' <summary>
    ''' Same setup as the parameterless constructor, but passes the owning FRMOST02Table to the base
    ''' along with the table name.
    ''' </summary>
    Sub New(parentTable As FRMOST02Table)
      MyBase.New("ADRS_GROUPRELA", parentTable)
      Me.AddColumns()
      Me.InitClass()
    End Sub

    ''' <summary>
    ''' Starts from a fresh table made by the protected constructor, which has its own column
    ''' objects and ColFunction tags, then hands it to InitClone. The result has no parent table,
    ''' because that constructor passes none.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return Me.InitClone(New ADRS_GROUPRELATable())
    End Function

#End Region

#Region " Column Definitions "

		''' <summary>
		''' The column fields are instance fields whose initializers run before any constructor
		''' body, so each table instance gets its own column objects before AddColumns adds them.
		''' PKEY is the only column flagged IsPKey.
		''' </summary>
		Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = _
			New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = _
			New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
		''' <summary>
		''' IDX is the only integer column here; it is created with a default of 0, while every
		''' string column is created with Nothing.
		''' </summary>
		Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = _
			New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = _
      New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = _
      New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = _
      New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = _
      New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = _
      New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
    ''' <summary>
    ''' VALUE1 to VALUE8 are plain string columns; the only thing that sets them apart is the
    ''' ColFunction tag each gets in AddColumns.
    ''' </summary>
    Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String) = _
      New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
    Public ReadOnly VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String) = _
      New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
    Public ReadOnly VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String) = _
      New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)
    Public ReadOnly VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String) = _
      New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4", Nothing)
    Public ReadOnly VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String) = _
      New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)
    Public ReadOnly VALUE6Column As ObroFen.Data.Generic.ModelColumn(Of String) = _
      New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE6", Nothing)
    Public ReadOnly VALUE7Column As ObroFen.Data.Generic.ModelColumn(Of String) = _
      New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE7", Nothing)
    Public ReadOnly VALUE8Column As ObroFen.Data.Generic.ModelColumn(Of String) = _
      New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE8", Nothing)

#End Region

    ''' <summary>
    ''' Adds the sixteen columns in declaration order. Each VALUE1 to VALUE8 column gets its
    ''' ColFunction tag right after it is added, so every table instance, clones included, carries
    ''' the same tags.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(Me.PKEYColumn)
      Columns.Add(Me.REFPKEYColumn)
      Columns.Add(Me.IDXColumn)
      Columns.Add(Me.VALUEColumn)
      Columns.Add(Me.VALUEFICColumn)
      Columns.Add(Me.VALUEQMODEColumn)
      Columns.Add(Me.VALUEINFOCONDPARAMColumn)
      Columns.Add(Me.VALUEDBColumn)
      Columns.Add(Me.VALUE1Column)
      ' Code that reads these tags looks up the literal key "ColFunction" and compares the stored
      ' string. Keep the key and each value spelled exactly as they are, because a changed
      ' spelling would no longer match.
      Me.VALUE1Column.ExtendedProperties("ColFunction") = "DESCBW"
      Columns.Add(Me.VALUE2Column)
      Me.VALUE2Column.ExtendedProperties("ColFunction") = "BIDI"
      Columns.Add(Me.VALUE3Column)
      Me.VALUE3Column.ExtendedProperties("ColFunction") = "ICOIDX"
      Columns.Add(Me.VALUE4Column)
      Me.VALUE4Column.ExtendedProperties("ColFunction") = "ICOREV"
      Columns.Add(Me.VALUE5Column)
      Me.VALUE5Column.ExtendedProperties("ColFunction") = "EQAL"
      Columns.Add(Me.VALUE6Column)
      Me.VALUE6Column.ExtendedProperties("ColFunction") = "UP"
      Columns.Add(Me.VALUE7Column)
      Me.VALUE7Column.ExtendedProperties("ColFunction") = "DOWN"
      Columns.Add(Me.VALUE8Column)
      Me.VALUE8Column.ExtendedProperties("ColFunction") = "DIRECT"

    End Sub

    ''' <summary>
    ''' Same key stamping as in ADRS_EMAILTable: the row's RowIdentifier goes into PrimaryKeyColumn,
    ''' so each new row starts with a key.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Returns an ADRS_GROUPRELARow that has already been through InitRow, with its primary key set
    ''' from its RowIdentifier.
    ''' </summary>
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			Return InitRow(New ADRS_GROUPRELARow(Me))
    End Function

    ''' <summary>
    ''' Must name the same row class that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(ADRS_GROUPRELARow)
			End Get
		End Property

		''' <summary>
		''' Reports VIEW, the same kind that the other tables in this view report.
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.VIEW
			End Get
		End Property


#Region " Row Definition "

		''' <summary>
		''' Typed row over all sixteen columns. Each accessor casts _container to
		''' ADRS_GROUPRELATable, so the row only works while that cast succeeds.
		''' </summary>
		Public Class ADRS_GROUPRELARow
			Inherits ObroFen.Data.ModelRow


      ''' <summary>
      ''' This constructor does not set the key; NewRow is the path that applies InitRow.
      ''' </summary>
      Sub New(table As ADRS_GROUPRELATable)
        MyBase.New(table)
      End Sub


#Region " Accessors "

			''' <summary>
			''' Holds the value InitRow copied from RowIdentifier; assigning to it replaces that
			''' key.
			''' </summary>
			Public Property PKEY() As String
				Get
          Return Me.Get(Of String)(DirectCast(_container, ADRS_GROUPRELATable).PKEYColumn)
				End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, ADRS_GROUPRELATable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY() As String
				Get
          Return Me.Get(Of String)(DirectCast(_container, ADRS_GROUPRELATable).REFPKEYColumn)
				End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, ADRS_GROUPRELATable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' Reads and writes through Get/Set(Of Integer); the column's default is 0.
			''' </summary>
			Public Property IDX() As Integer
				Get
          Return Me.Get(Of Integer)(DirectCast(_container, ADRS_GROUPRELATable).IDXColumn)
				End Get
        Set(value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, ADRS_GROUPRELATable).IDXColumn, value)
				End Set
			End Property

      Public Property VALUE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUEColumn, value)
        End Set
      End Property
      Public Property VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUEFICColumn, value)
        End Set
      End Property
      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUEQMODEColumn, value)
        End Set
      End Property
      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      Public Property VALUEDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' VALUE1 to VALUE8 each map one-to-one to the matching VALUEnColumn. The ColFunction tag
      ''' sits on the column object, not on the row, so it does not change what these properties
      ''' return.
      ''' </summary>
      Public Property VALUE1() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUE1Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUE1Column, value)
        End Set
      End Property
      Public Property VALUE2() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUE2Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUE2Column, value)
        End Set
      End Property
      Public Property VALUE3() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUE3Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUE3Column, value)
        End Set
      End Property
      Public Property VALUE4() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUE4Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUE4Column, value)
        End Set
      End Property
      Public Property VALUE5() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUE5Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUE5Column, value)
        End Set
      End Property
      Public Property VALUE6() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUE6Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUE6Column, value)
        End Set
      End Property
      Public Property VALUE7() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUE7Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUE7Column, value)
        End Set
      End Property
      Public Property VALUE8() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUE8Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, ADRS_GROUPRELATable).VALUE8Column, value)
        End Set
      End Property

#End Region

    End Class

#End Region

  End Class

#End Region

#Region " KOMU_CHKIDLINKTable "

  Partial Public Class KOMU_CHKIDLINKTable
    Inherits ObroFen.Data.Specialized.ModelTable

#Region " Column Definitions "

		''' <summary>
		''' These ReadOnly fields have no initializer. Visual Basic allows ReadOnly fields to be
		''' assigned only in their declaration or in a constructor of this class, so each one stays
		''' Nothing until such a constructor sets it.
		''' </summary>
		Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		''' <summary>
		''' The columns up to VALUEDB match the other two tables; VALUE1 onward extends the set past
		''' the eight VALUE columns of ADRS_GROUPRELATable.
		''' </summary>
		Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE6Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE7Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE8Column As ObroFen.Data.Generic.ModelColumn(Of String)
		''' <summary>
		''' VALUE9 to VALUE23 have no counterpart in either of the other tables, so this table
		''' carries thirty-one column fields in all.
		''' </summary>
		Public ReadOnly VALUE9Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE10Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE11Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE12Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE13Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE14Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE15Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE16Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE17Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE18Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE19Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE20Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE21Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE22Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE23Column As ObroFen.Data.Generic.ModelColumn(Of String)

#End Region


	End Class

#End Region

End Class

End Namespace
