' Defines three nested table classes with the same layout, plus the constructor of a fourth. Each
' table has eight columns: a string PKEY flagged as primary key, a string REFPKEY, an integer IDX
' and five string value columns. Every constructor first creates the column objects, then
' registers them in a fixed order through AddColumns, then calls InitClass. NewRow builds the
' table's own typed row and passes it through InitRow, which fills the primary-key cell with the
' row's RowIdentifier. The row properties read and write cells by casting the row's container back
' to its table class and using that table's column fields.
Option Strict Off
Option Explicit On

Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.ADRS

Partial Public Class BV_DTABANKBERView
  Inherits ObroFen.Data.Specialized.ModelView

	Partial Public Class DTAWEISUNGBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

    '** Columns 
    Public Shadows ReadOnly PKEYColumn As ModelColumn(Of String)
    ''' <summary>
    ''' The column fields are ReadOnly, so only a constructor can assign them. Shadows hides any
    ''' base-class member with the same name, so code that sees the table through its base type
    ''' never reaches these fields.
    ''' </summary>
    Public Shadows ReadOnly REFPKEYColumn As ModelColumn(Of String)
    ''' <summary>
    ''' IDX is the only Integer column here; the other seven columns hold strings.
    ''' </summary>
    Public Shadows ReadOnly IDXColumn As ModelColumn(Of Integer)
    Public Shadows ReadOnly VALUEColumn As ModelColumn(Of String)
    Public Shadows ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public Shadows ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public Shadows ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public Shadows ReadOnly VALUEDBColumn As ModelColumn(Of String)

#Region " constructor "

    ''' <summary>
    ''' Parameterless constructor, used by Clone. It passes only the table name and gives the base
    ''' no parent table.
    ''' </summary>
    Protected Sub New()
      MyBase.New("DTAWEISUNGBER")

      ' single columns
      PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      ' PKEY, created on the line above, is the only column given IsPKey = True; all the other
      ' columns are plain.
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
      IDXColumn = New ModelColumn(Of Integer)("IDX")
      VALUEColumn = New ModelColumn(Of String)("VALUE")
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

      ' Must come after every assignment above, because AddColumns adds the field values and any
      ' field not yet assigned would still be Nothing.
      AddColumns()

      ' Runs last, once all eight columns are already in Columns.
      InitClass()
    End Sub

    ''' <summary>
    ''' Builds a table attached to a BV_DTABANKBERTable parent. It repeats the whole column setup
    ''' because ReadOnly fields can only be assigned inside a constructor, not from a shared helper
    ''' method.
    ''' </summary>
    Public Sub New(ByVal parentTable As BV_DTABANKBERTable)
      MyBase.New("DTAWEISUNGBER", parentTable)

      ' single columns
      PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      ' Names, types and order here must match the parameterless constructor, so that clones and
      ' tables attached to a parent end up with identical layouts.
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
      IDXColumn = New ModelColumn(Of Integer)("IDX")
      VALUEColumn = New ModelColumn(Of String)("VALUE")
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' Creates an empty instance through the protected constructor and gives it to the base
    ''' InitClone. The result is typed as the base ModelTable, so a caller must cast it back to
    ''' reach the column fields.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New DTAWEISUNGBERTable())
    End Function

#End Region ' constructor


    ''' <summary>
    ''' Adds the columns in this order: PKEY, REFPKEY, IDX, then the five VALUE columns. Both
    ''' constructors call it exactly once.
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
    ''' Writes the row's own RowIdentifier into the primary-key cell. As a result, every row from
    ''' NewRow already has a key before any caller sets one.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Returns the row typed as ModelRowBase. Cast it to DTAWEISUNGBERRow to use the typed
    ''' properties below.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New DTAWEISUNGBERRow(Me))
    End Function

    ''' <summary>
    ''' Returns the same class that NewRow constructs.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(DTAWEISUNGBERRow)
      End Get
    End Property

		''' <summary>
		''' Fixed value that ignores instance state; the other two tables in this class return the
		''' same kind.
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
			Get
				' Achtung eigene Klasse
				Return PatConstants.enumTableKind.EAT_BereichsTabelle
			End Get
		End Property

		''' <summary>
		''' Typed row class. Every property casts _container to DTAWEISUNGBERTable to find its
		''' column. If the container is any other type, CType throws InvalidCastException.
		''' </summary>
		Public Class DTAWEISUNGBERRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' The constructor accepts only a DTAWEISUNGBERTable, so rows created here through
			''' NewRow are bound to the table type that the properties cast to.
			''' </summary>
			Public Sub New(ByVal table As DTAWEISUNGBERTable)
				MyBase.New(table)
			End Sub

      ''' <summary>
      ''' Reads and writes the column created with IsPKey = True. Assigning it replaces whatever is
      ''' in the cell, including a value InitRow may have put there.
      ''' </summary>
      Public Property PKEY() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, DTAWEISUNGBERTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, DTAWEISUNGBERTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, DTAWEISUNGBERTable).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, DTAWEISUNGBERTable).REFPKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Uses Integer for both Get and Set, matching the Integer type argument of IDXColumn.
      ''' </summary>
      Public Property IDX() As Integer
        Get
          Return Me.Get(Of Integer)(CType(Me._container, DTAWEISUNGBERTable).IDXColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(CType(Me._container, DTAWEISUNGBERTable).IDXColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VB identifiers ignore case, so inside this setter the name value means the parameter, not
      ''' the VALUE property.
      ''' </summary>
      Public Property VALUE() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, DTAWEISUNGBERTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, DTAWEISUNGBERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, DTAWEISUNGBERTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, DTAWEISUNGBERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, DTAWEISUNGBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, DTAWEISUNGBERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, DTAWEISUNGBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, DTAWEISUNGBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Last of the eight accessors. Each property uses the column field with the same name plus
      ''' the Column suffix.
      ''' </summary>
      Public Property VALUEDB() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, DTAWEISUNGBERTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, DTAWEISUNGBERTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class
  '=== DTAWEISUNG

  ' ----------------------------------------------------------------
  ' Begin Table DTAKOSTVERBER
  ' ----------------------------------------------------------------
  Public Class DTAKOSTVERBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ' ' Columns 
    Public Shadows ReadOnly PKEYColumn As ModelColumn(Of String)
    ''' <summary>
    ''' Same eight columns as DTAWEISUNGBERTable, but this class has its own fields, and each
    ''' instance creates new column objects not shared with the other tables.
    ''' </summary>
    Public Shadows ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public Shadows ReadOnly IDXColumn As ModelColumn(Of Integer)
    Public Shadows ReadOnly VALUEColumn As ModelColumn(Of String)
    Public Shadows ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public Shadows ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public Shadows ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public Shadows ReadOnly VALUEDBColumn As ModelColumn(Of String)

#Region " constructor "

    ''' <summary>
    ''' Gives DTAKOSTVERBER as the table name; otherwise the setup matches the first table, with no
    ''' parent passed to the base.
    ''' </summary>
    Protected Sub New()
      MyBase.New("DTAKOSTVERBER")

      ' single columns
      PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
      IDXColumn = New ModelColumn(Of Integer)("IDX")
      VALUEColumn = New ModelColumn(Of String)("VALUE")
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

      ' Has to follow all eight assignments above, or Nothing would be added for any column not
      ' yet assigned.
      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' Constructor for a table under a BV_DTABANKBERTable parent. It repeats the column creation
    ''' because the ReadOnly fields can only be set here.
    ''' </summary>
    Public Sub New(ByVal parentTable As BV_DTABANKBERTable)
      MyBase.New("DTAKOSTVERBER", parentTable)

      ' single columns
      PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
      IDXColumn = New ModelColumn(Of Integer)("IDX")
      VALUEColumn = New ModelColumn(Of String)("VALUE")
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

      AddColumns()

      ' Called after registration, as in the parameterless constructor.
      InitClass()

    End Sub

    ''' <summary>
    ''' Clones through the protected constructor, so the new instance starts without a parent before
    ''' InitClone runs.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New DTAKOSTVERBERTable())
    End Function

#End Region ' constructor


    ''' <summary>
    ''' Registers the same eight columns in the same order as the first table.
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
    ''' Puts the row's RowIdentifier into the primary-key cell, so each row from NewRow starts out
    ''' keyed.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Builds a DTAKOSTVERBERRow bound to this table and keys it through InitRow before returning
    ''' it.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New DTAKOSTVERBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(DTAKOSTVERBERRow)
      End Get
    End Property

		''' <summary>
		''' Reports EAT_BereichsTabelle, the same kind as the other two tables.
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
			Get
				' Achtung eigene Klasse
				Return PatConstants.enumTableKind.EAT_BereichsTabelle
			End Get
		End Property

		''' <summary>
		''' Typed row class. Its accessors cast _container to DTAKOSTVERBERTable, so the row only
		''' works inside a table of that class.
		''' </summary>
		Public Class DTAKOSTVERBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As DTAKOSTVERBERTable)
				MyBase.New(table)
			End Sub

      Public Property PKEY() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, DTAKOSTVERBERTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, DTAKOSTVERBERTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, DTAKOSTVERBERTable).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, DTAKOSTVERBERTable).REFPKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Integer accessor. Its Get and Set type argument must stay Integer to match IDXColumn.
      ''' </summary>
      Public Property IDX() As Integer
        Get
          Return Me.Get(Of Integer)(CType(Me._container, DTAKOSTVERBERTable).IDXColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(CType(Me._container, DTAKOSTVERBERTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, DTAKOSTVERBERTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, DTAKOSTVERBERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, DTAKOSTVERBERTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, DTAKOSTVERBERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, DTAKOSTVERBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, DTAKOSTVERBERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, DTAKOSTVERBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, DTAKOSTVERBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Reads and writes VALUEDBColumn through the owning table, the same way as the accessors
      ''' above.
      ''' </summary>
      Public Property VALUEDB() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, DTAKOSTVERBERTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, DTAKOSTVERBERTable).VALUEDBColumn, value)
        End Set
      End Property

#Region "Additional methods"

#End Region ' additional methods, class DTAKOSTVERBERRow

		End Class
	End Class
	'=== DTAKOSTVERBER


	' ----------------------------------------------------------------
	' Begin Table DTAMNDNRBER
	' ----------------------------------------------------------------
  Public Class DTAMNDNRBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ' properties and fields
    ' ##############################
    ' Columns 
#Region "Columns"
    ''' <summary>
    ''' Same field names, types and ReadOnly and Shadows modifiers as the two tables above.
    ''' </summary>
    Public Shadows ReadOnly PKEYColumn As ModelColumn(Of String)
    Public Shadows ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public Shadows ReadOnly IDXColumn As ModelColumn(Of Integer)
    Public Shadows ReadOnly VALUEColumn As ModelColumn(Of String)
    Public Shadows ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public Shadows ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public Shadows ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public Shadows ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region '  Column region

    ' methods
    ' ##############################
#Region " constructor "

    ''' <summary>
    ''' Parameterless constructor used by Clone. It gives the base DTAMNDNRBER as the name and no
    ''' parent.
    ''' </summary>
    Protected Sub New()
      MyBase.New("DTAMNDNRBER")

      ' single columns
      PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
      IDXColumn = New ModelColumn(Of Integer)("IDX")
      VALUEColumn = New ModelColumn(Of String)("VALUE")
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' Attaches the table to a BV_DTABANKBERTable parent. It must create the same columns as the
    ''' parameterless constructor so that clones match.
    ''' </summary>
    Public Sub New(ByVal parentTable As BV_DTABANKBERTable)
      MyBase.New("DTAMNDNRBER", parentTable)

      ' single columns
      PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
      IDXColumn = New ModelColumn(Of Integer)("IDX")
      VALUEColumn = New ModelColumn(Of String)("VALUE")
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

      ' Registers the columns only after all eight fields have been assigned above.
      AddColumns()

      ' Called last, with every column already registered.
      InitClass()
    End Sub

    ''' <summary>
    ''' Returns a fresh DTAMNDNRBERTable filled in by InitClone, typed as the base ModelTable.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New DTAMNDNRBERTable())
    End Function

#End Region ' constructor

#Region "Columns"

    ''' <summary>
    ''' Column order is the same as in the other tables: key, reference key, index, then the five
    ''' value columns.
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

#End Region '  Columns

#Region "Rows"

    ''' <summary>
    ''' Seeds the primary-key cell with the row's RowIdentifier, so new rows have a key right away.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Creates a DTAMNDNRBERRow for this table and passes it through InitRow.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New DTAMNDNRBERRow(Me))
    End Function

    ''' <summary>
    ''' Returns the same class that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(DTAMNDNRBERRow)
      End Get
    End Property

#End Region ' Rows

		''' <summary>
		''' Reports EAT_BereichsTabelle, like the other tables.
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
			Get
				' Achtung eigene Klasse
				Return PatConstants.enumTableKind.EAT_BereichsTabelle
			End Get
		End Property

		''' <summary>
		''' Typed row class whose accessors cast _container to DTAMNDNRBERTable. A container of
		''' another type makes CType throw InvalidCastException.
		''' </summary>
		Public Class DTAMNDNRBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As DTAMNDNRBERTable)
				MyBase.New(table)
			End Sub

      Public Property PKEY() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, DTAMNDNRBERTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, DTAMNDNRBERTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, DTAMNDNRBERTable).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, DTAMNDNRBERTable).REFPKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Integer accessor backed by IDXColumn.
      ''' </summary>
      Public Property IDX() As Integer
        Get
          Return Me.Get(Of Integer)(CType(Me._container, DTAMNDNRBERTable).IDXColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(CType(Me._container, DTAMNDNRBERTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, DTAMNDNRBERTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, DTAMNDNRBERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, DTAMNDNRBERTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, DTAMNDNRBERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, DTAMNDNRBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, DTAMNDNRBERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, DTAMNDNRBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, DTAMNDNRBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Last accessor; it follows the same Get and Set pattern through the owning table as the
      ''' seven above it.
      ''' </summary>
      Public Property VALUEDB() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, DTAMNDNRBERTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, DTAMNDNRBERTable).VALUEDBColumn, value)
        End Set
      End Property

#Region "Additional methods"

#End Region ' additional methods, class DTAMNDNRBERRow


		End Class
	End Class
	'=== DTAMNDNRBER

	' ----------------------------------------------------------------
	' Begin Table DTAMNDDTBER
	' ----------------------------------------------------------------
  Partial Public Class DTAMNDDTBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ' ' Columns 

#Region " constructor "

    ''' <summary>
    ''' Parameterless constructor for DTAMNDDTBER. It assigns the same eight column fields in the
    ''' same order as the other tables.
    ''' </summary>
    Protected Sub New()
      MyBase.New("DTAMNDDTBER")

      ' single columns
      PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
      IDXColumn = New ModelColumn(Of Integer)("IDX")
      VALUEColumn = New ModelColumn(Of String)("VALUE")
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

      ' Must follow the assignments above, because it registers the field values.
      AddColumns()

      ' Called last, after the columns are registered.
      InitClass()
    End Sub

#End Region ' constructor

  End Class
  '=== DTAMNDDTBER

End Class

End Namespace
