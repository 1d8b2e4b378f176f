' Defines typed child tables of VGARView for the P6 model, each one a ModelTable paired with a
' nested ModelRow whose properties read and write cells through the table's column objects.
' PRÜFALGOTable, REZIGRUTable and STAASWGRUTable share one eight-column layout: a string primary
' key PKEY, a string REFPKEY, an Int32 IDX and five string value columns. Each of those three
' creates its columns in the constructor, registers them with AddColumns and only then calls
' InitClass. NewRow builds a typed row and passes it through InitRow, which seeds the primary-key
' cell from the row's RowIdentifier, while Clone builds its copy from the protected parameterless
' constructor via InitClone. PAVISVGARTTable contributes its row type, its table kind and a row
' class that adds VALUE1 to VALUE3.
Imports PatConstants
Imports StringHlp
Imports PO7DataClassLibrary.GlobalFunctions
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Namespace BaseTypes.P6.VGAR
Partial Public Class VGARView
  Inherits ObroFen.Data.Specialized.ModelView

  Partial Public Class PAVISVGARTTable
	Inherits ObroFen.Data.Specialized.ModelTable

	''' <summary>
	''' Reports PAVISVGARTRow as the row class, so the base table knows which concrete ModelRow type
	''' its rows are.
	''' </summary>
	Public Overrides ReadOnly Property RowType As Type
	  Get
		Return GetType(PAVISVGARTRow)
	  End Get
	End Property
	''' <summary>
	''' Every table here that declares a TableKind returns P6Model, so code that sorts tables by
	''' kind treats these tables alike.
	''' </summary>
	Public Overrides ReadOnly Property TableKind As enumTableKind
	  Get
		Return enumTableKind.P6Model
	  End Get
	End Property

	''' <summary>
	''' Typed row for PAVISVGARTTable; each property forwards to the generic Get/Set of ModelRow,
	''' keyed by a column object taken from the owning table.
	''' </summary>
	Public Class PAVISVGARTRow
	  Inherits ObroFen.Data.ModelRow
	  ''' <summary>
	  ''' The table handed in here becomes the row's container, and every property later casts that
	  ''' container back to PAVISVGARTTable.
	  ''' </summary>
	  Public Sub New(ByVal table As PAVISVGARTTable)
		MyBase.New(table)
	  End Sub
	  Public Property PKEY As String
		Get
		  ' CType on the container throws InvalidCastException if the row belongs to a table of
		  ' another type, and the cast is repeated on each get and set.
		  Return Me.[Get](Of String)(CType(_container, PAVISVGARTTable).PKEYColumn)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, PAVISVGARTTable).PKEYColumn, value)
		End Set
	  End Property
	  Public Property REFPKEY As String
		Get
		  Return Me.[Get](Of String)(CType(_container, PAVISVGARTTable).REFPKEYColumn)
		End Get
		Set(value As String)
			Me.[Set](Of String)(CType(_container, PAVISVGARTTable).REFPKEYColumn, value)
		End Set
	  End Property
	  ''' <summary>
	  ''' Read as Int32, so this property yields a number even where the string properties would
	  ''' yield Nothing.
	  ''' </summary>
	  Public Property IDX As Int32
		Get
		  Return Me.[Get](Of Int32)(CType(_container, PAVISVGARTTable).IDXColumn)
		End Get
		Set(value As Int32)
		  Me.[Set](Of Int32)(CType(_container, PAVISVGARTTable).IDXColumn, value)
		End Set
	  End Property
	  Public Property VALUE As String
		Get
		  Return Me.[Get](Of String)(CType(_container, PAVISVGARTTable).VALUEColumn)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, PAVISVGARTTable).VALUEColumn, value)
		End Set
	  End Property
	  Public Property VALUEFIC As String
		Get
		  Return Me.[Get](Of String)(CType(_container, PAVISVGARTTable).VALUEFICColumn)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, PAVISVGARTTable).VALUEFICColumn, value)
		End Set
	  End Property
	  Public Property VALUEQMODE As String
		Get
		  Return Me.[Get](Of String)(CType(_container, PAVISVGARTTable).VALUEQMODEColumn)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, PAVISVGARTTable).VALUEQMODEColumn, value)
		End Set
	  End Property
	  Public Property VALUEINFOCONDPARAM As String
		Get
		  Return Me.[Get](Of String)(CType(_container, PAVISVGARTTable).VALUEINFOCONDPARAMColumn)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, PAVISVGARTTable).VALUEINFOCONDPARAMColumn, value)
		End Set
	  End Property
	  Public Property VALUEDB As String
		Get
		  Return Me.[Get](Of String)(CType(_container, PAVISVGARTTable).VALUEDBColumn)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, PAVISVGARTTable).VALUEDBColumn, value)
		End Set
	  End Property
	  ''' <summary>
	  ''' VALUE1, VALUE2 and VALUE3 exist only on this row type; the three sibling row classes below
	  ''' have no such properties.
	  ''' </summary>
	  Public Property VALUE1 As String
		Get
		  Return Me.[Get](Of String)(CType(_container, PAVISVGARTTable).VALUE1Column)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, PAVISVGARTTable).VALUE1Column, value)
		End Set
	  End Property
	  Public Property VALUE2 As String
		Get
		  Return Me.[Get](Of String)(CType(_container, PAVISVGARTTable).VALUE2Column)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, PAVISVGARTTable).VALUE2Column, value)
		End Set
	  End Property
	  Public Property VALUE3 As String
		Get
		  Return Me.[Get](Of String)(CType(_container, PAVISVGARTTable).VALUE3Column)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, PAVISVGARTTable).VALUE3Column, value)
		End Set
	  End Property
	End Class
  End Class
  ''' <summary>
  ''' Child table named "PRÜFALGO" with the shared eight-column layout; its columns are ReadOnly
  ''' fields, set once in a constructor and used by the row properties as lookup keys.
  ''' </summary>
  Public Class PRÜFALGOTable
	Inherits ObroFen.Data.Specialized.ModelTable

	''' <summary>
	''' The one column flagged IsPKey, so it is the column that InitRow fills with the row
	''' identifier.
	''' </summary>
	Public ReadOnly PKEYColumn As ModelColumn(Of String)
	Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
	Public ReadOnly IDXColumn As ModelColumn(Of Int32)
	Public ReadOnly VALUEColumn As ModelColumn(Of String)
	Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
	Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
	Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
	Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

	''' <summary>
	''' Parent-less constructor, reachable only from this class, so Clone can create an empty
	''' instance to pass to InitClone.
	''' </summary>
	Protected Sub New()
	  MyBase.New("PRÜFALGO")
	  ' Flagging PKEY as the key is what makes it the primary-key column of the base table that
	  ' InitRow writes to.
	  PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

	  REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
	  ' IDX defaults to 0, while each string column defaults to Nothing.
	  IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
	  VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
	  VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
	  VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
	  VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
	  VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
	  ' AddColumns must run after all eight assignments above, otherwise Nothing would be added in
	  ' place of a column.
	  AddColumns()
	  ' InitClass runs last, once the column set is complete.
	  MyBase.InitClass()
	End Sub

	''' <summary>
	''' Constructor for use inside a VGARView: it hands the VGARTable parent to the base, then
	''' builds the same columns as the parameterless constructor.
	''' </summary>
	Public Sub New(ByVal parentTable As VGARTable)
	  MyBase.New("PRÜFALGO", parentTable)
	  PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

	  REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
	  IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
	  VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
	  VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
	  VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
	  VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
	  VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
	  AddColumns()
	  MyBase.InitClass()
	End Sub

	''' <summary>
	''' The copy starts from the parent-less constructor, so no parent is given to it there; what
	''' InitClone copies over is left to the base.
	''' </summary>
	Public Overrides Function Clone() As ObroFen.Data.ModelTable
	  Return Me.InitClone(New PRÜFALGOTable())
	End Function

	''' <summary>
	''' Registers the columns in a fixed order, PKEY first and VALUEDB last, which sets their order
	''' in the base Columns collection.
	''' </summary>
	Protected Sub AddColumns()
	  MyBase.Columns.Add(PKEYColumn)
	  MyBase.Columns.Add(REFPKEYColumn)
	  MyBase.Columns.Add(IDXColumn)
	  MyBase.Columns.Add(VALUEColumn)
	  MyBase.Columns.Add(VALUEFICColumn)
	  MyBase.Columns.Add(VALUEQMODEColumn)
	  MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
	  MyBase.Columns.Add(VALUEDBColumn)
	End Sub

	''' <summary>
	''' Writes the row's RowIdentifier into the primary-key cell, so a new row has a PKEY before any
	''' caller sets one.
	''' </summary>
	Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
	  result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
	  Return result
	End Function

	''' <summary>
	''' The only path shown here that makes a PRÜFALGORow; a row built with New directly skips
	''' InitRow and keeps PKEY at its default of Nothing.
	''' </summary>
	Public Overrides Function NewRow() As ModelRowBase
	  Return Me.InitRow(New PRÜFALGORow(Me))
	End Function

	''' <summary>
	''' Must name the same class that NewRow creates, since both describe the rows of this table.
	''' </summary>
	Public Overrides ReadOnly Property RowType As Type
	  Get
		Return GetType(PRÜFALGORow)
	  End Get
	End Property
	Public Overrides ReadOnly Property TableKind As enumTableKind
	  Get
		Return enumTableKind.P6Model
	  End Get
	End Property

	''' <summary>
	''' Typed row for PRÜFALGOTable, with one property for each of the eight columns above.
	''' </summary>
	Public Class PRÜFALGORow
	  Inherits ObroFen.Data.ModelRow
	  Public Sub New(ByVal table As PRÜFALGOTable)
		MyBase.New(table)
	  End Sub
	  ''' <summary>
	  ''' Setting PKEY replaces the identifier written by InitRow; nothing here checks it for
	  ''' uniqueness.
	  ''' </summary>
	  Public Property PKEY As String
		Get
		  Return Me.[Get](Of String)(CType(_container, PRÜFALGOTable).PKEYColumn)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, PRÜFALGOTable).PKEYColumn, value)
		End Set
	  End Property
	  Public Property REFPKEY As String
		Get
		  Return Me.[Get](Of String)(CType(_container, PRÜFALGOTable).REFPKEYColumn)
		End Get
		Set(value As String)
			Me.[Set](Of String)(CType(_container, PRÜFALGOTable).REFPKEYColumn, value)
		End Set
	  End Property
	  ''' <summary>
	  ''' Reads IDXColumn as Int32, so a row created by NewRow and never given an IDX should read 0,
	  ''' the column's default.
	  ''' </summary>
	  Public Property IDX As Int32
		Get
		  Return Me.[Get](Of Int32)(CType(_container, PRÜFALGOTable).IDXColumn)
		End Get
		Set(value As Int32)
		  Me.[Set](Of Int32)(CType(_container, PRÜFALGOTable).IDXColumn, value)
		End Set
	  End Property
	  Public Property VALUE As String
		Get
		  Return Me.[Get](Of String)(CType(_container, PRÜFALGOTable).VALUEColumn)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, PRÜFALGOTable).VALUEColumn, value)
		End Set
	  End Property
	  Public Property VALUEFIC As String
		Get
		  Return Me.[Get](Of String)(CType(_container, PRÜFALGOTable).VALUEFICColumn)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, PRÜFALGOTable).VALUEFICColumn, value)
		End Set
	  End Property
	  Public Property VALUEQMODE As String
		Get
		  Return Me.[Get](Of String)(CType(_container, PRÜFALGOTable).VALUEQMODEColumn)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, PRÜFALGOTable).VALUEQMODEColumn, value)
		End Set
	  End Property
	  Public Property VALUEINFOCONDPARAM As String
		Get
		  Return Me.[Get](Of String)(CType(_container, PRÜFALGOTable).VALUEINFOCONDPARAMColumn)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, PRÜFALGOTable).VALUEINFOCONDPARAMColumn, value)
		End Set
	  End Property
	  Public Property VALUEDB As String
		Get
		  Return Me.[Get](Of String)(CType(_container, PRÜFALGOTable).VALUEDBColumn)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, PRÜFALGOTable).VALUEDBColumn, value)
		End Set
	  End Property
	End Class
  End Class
  ''' <summary>
  ''' Child table named "REZIGRU"; its columns, constructors, row creation and cloning follow the
  ''' PRÜFALGOTable pattern, so a change to one layout has to be repeated here.
  ''' </summary>
  Public Class REZIGRUTable
	Inherits ObroFen.Data.Specialized.ModelTable

	Public ReadOnly PKEYColumn As ModelColumn(Of String)
	Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
	Public ReadOnly IDXColumn As ModelColumn(Of Int32)
	Public ReadOnly VALUEColumn As ModelColumn(Of String)
	Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
	Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
	Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
	Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

	''' <summary>
	''' Parent-less constructor for Clone; builds and registers the columns and then calls
	''' InitClass, in that order.
	''' </summary>
	Protected Sub New()
	  MyBase.New("REZIGRU")
	  PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

	  REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
	  IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
	  VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
	  VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
	  VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
	  VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
	  VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
	  AddColumns()
	  MyBase.InitClass()
	End Sub

	''' <summary>
	''' Constructor used under a VGARTable parent; identical column setup to the one above, apart
	''' from the parent passed to the base.
	''' </summary>
	Public Sub New(ByVal parentTable As VGARTable)
	  MyBase.New("REZIGRU", parentTable)
	  PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

	  REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
	  IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
	  VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
	  VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
	  VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
	  VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
	  VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
	  AddColumns()
	  MyBase.InitClass()
	End Sub

	''' <summary>
	''' Starts the copy from a new parent-less REZIGRUTable and hands it to InitClone.
	''' </summary>
	Public Overrides Function Clone() As ObroFen.Data.ModelTable
	  Return Me.InitClone(New REZIGRUTable())
	End Function

	''' <summary>
	''' Same column order as the other tables, PKEY through VALUEDB.
	''' </summary>
	Protected Sub AddColumns()
	  MyBase.Columns.Add(PKEYColumn)
	  MyBase.Columns.Add(REFPKEYColumn)
	  MyBase.Columns.Add(IDXColumn)
	  MyBase.Columns.Add(VALUEColumn)
	  MyBase.Columns.Add(VALUEFICColumn)
	  MyBase.Columns.Add(VALUEQMODEColumn)
	  MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
	  MyBase.Columns.Add(VALUEDBColumn)
	End Sub

	''' <summary>
	''' Seeds PKEY from RowIdentifier, so rows made by NewRow start with a key.
	''' </summary>
	Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
	  result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
	  Return result
	End Function

	''' <summary>
	''' Creates a REZIGRURow bound to this table and passes it through InitRow before returning it.
	''' </summary>
	Public Overrides Function NewRow() As ModelRowBase
	  Return Me.InitRow(New REZIGRURow(Me))
	End Function

	Public Overrides ReadOnly Property RowType As Type
	  Get
		Return GetType(REZIGRURow)
	  End Get
	End Property
	Public Overrides ReadOnly Property TableKind As enumTableKind
	  Get
		Return enumTableKind.P6Model
	  End Get
	End Property

	''' <summary>
	''' Typed row for REZIGRUTable; each property casts the container to REZIGRUTable, so such a row
	''' cannot be served by another table class.
	''' </summary>
	Public Class REZIGRURow
	  Inherits ObroFen.Data.ModelRow
	  Public Sub New(ByVal table As REZIGRUTable)
		MyBase.New(table)
	  End Sub
	  ''' <summary>
	  ''' PKEY is preset by InitRow when the row comes from NewRow; assigning it here overwrites
	  ''' that value.
	  ''' </summary>
	  Public Property PKEY As String
		Get
		  Return Me.[Get](Of String)(CType(_container, REZIGRUTable).PKEYColumn)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, REZIGRUTable).PKEYColumn, value)
		End Set
	  End Property
	  Public Property REFPKEY As String
		Get
		  Return Me.[Get](Of String)(CType(_container, REZIGRUTable).REFPKEYColumn)
		End Get
		Set(value As String)
			Me.[Set](Of String)(CType(_container, REZIGRUTable).REFPKEYColumn, value)
		End Set
	  End Property
	  Public Property IDX As Int32
		Get
		  Return Me.[Get](Of Int32)(CType(_container, REZIGRUTable).IDXColumn)
		End Get
		Set(value As Int32)
		  Me.[Set](Of Int32)(CType(_container, REZIGRUTable).IDXColumn, value)
		End Set
	  End Property
	  Public Property VALUE As String
		Get
		  Return Me.[Get](Of String)(CType(_container, REZIGRUTable).VALUEColumn)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, REZIGRUTable).VALUEColumn, value)
		End Set
	  End Property
	  Public Property VALUEFIC As String
		Get
		  Return Me.[Get](Of String)(CType(_container, REZIGRUTable).VALUEFICColumn)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, REZIGRUTable).VALUEFICColumn, value)
		End Set
	  End Property
	  Public Property VALUEQMODE As String
		Get
		  Return Me.[Get](Of String)(CType(_container, REZIGRUTable).VALUEQMODEColumn)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, REZIGRUTable).VALUEQMODEColumn, value)
		End Set
	  End Property
	  Public Property VALUEINFOCONDPARAM As String
		Get
		  Return Me.[Get](Of String)(CType(_container, REZIGRUTable).VALUEINFOCONDPARAMColumn)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, REZIGRUTable).VALUEINFOCONDPARAMColumn, value)
		End Set
	  End Property
	  Public Property VALUEDB As String
		Get
		  Return Me.[Get](Of String)(CType(_container, REZIGRUTable).VALUEDBColumn)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, REZIGRUTable).VALUEDBColumn, value)
		End Set
	  End Property
	End Class
  End Class
  ''' <summary>
  ''' Child table named "STAASWGRU", built on the same layout and pattern as PRÜFALGOTable and
  ''' REZIGRUTable.
  ''' </summary>
  Public Class STAASWGRUTable
	Inherits ObroFen.Data.Specialized.ModelTable

	Public ReadOnly PKEYColumn As ModelColumn(Of String)
	Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
	Public ReadOnly IDXColumn As ModelColumn(Of Int32)
	Public ReadOnly VALUEColumn As ModelColumn(Of String)
	Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
	Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
	Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
	Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

	''' <summary>
	''' Used by Clone only; column creation has to come before AddColumns, and InitClass after it.
	''' </summary>
	Protected Sub New()
	  MyBase.New("STAASWGRU")
	  PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

	  REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
	  IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
	  VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
	  VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
	  VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
	  VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
	  VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
	  AddColumns()
	  MyBase.InitClass()
	End Sub

	''' <summary>
	''' Constructor used under a VGARTable parent; the column setup matches the parent-less
	''' constructor.
	''' </summary>
	Public Sub New(ByVal parentTable As VGARTable)
	  MyBase.New("STAASWGRU", parentTable)
	  PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

	  REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
	  IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
	  VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
	  VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
	  VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
	  VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
	  VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
	  AddColumns()
	  MyBase.InitClass()
	End Sub

	''' <summary>
	''' The clone is built from the parent-less constructor and completed by InitClone.
	''' </summary>
	Public Overrides Function Clone() As ObroFen.Data.ModelTable
	  Return Me.InitClone(New STAASWGRUTable())
	End Function

	''' <summary>
	''' Adds the eight columns in the shared order, with PKEY first.
	''' </summary>
	Protected Sub AddColumns()
	  MyBase.Columns.Add(PKEYColumn)
	  MyBase.Columns.Add(REFPKEYColumn)
	  MyBase.Columns.Add(IDXColumn)
	  MyBase.Columns.Add(VALUEColumn)
	  MyBase.Columns.Add(VALUEFICColumn)
	  MyBase.Columns.Add(VALUEQMODEColumn)
	  MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
	  MyBase.Columns.Add(VALUEDBColumn)
	End Sub

	''' <summary>
	''' PKEY of a new row takes the value of RowIdentifier.
	''' </summary>
	Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
	  result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
	  Return result
	End Function

	''' <summary>
	''' Wraps a new STAASWGRURow in InitRow so its key is set before it is returned.
	''' </summary>
	Public Overrides Function NewRow() As ModelRowBase
	  Return Me.InitRow(New STAASWGRURow(Me))
	End Function

	Public Overrides ReadOnly Property RowType As Type
	  Get
		Return GetType(STAASWGRURow)
	  End Get
	End Property
	''' <summary>
	''' Returns P6Model, matching the other three tables that declare a kind.
	''' </summary>
	Public Overrides ReadOnly Property TableKind As enumTableKind
	  Get
		Return enumTableKind.P6Model
	  End Get
	End Property

	''' <summary>
	''' Typed row for STAASWGRUTable; properties resolve their column through the container cast to
	''' STAASWGRUTable.
	''' </summary>
	Public Class STAASWGRURow
	  Inherits ObroFen.Data.ModelRow
	  Public Sub New(ByVal table As STAASWGRUTable)
		MyBase.New(table)
	  End Sub
	  ''' <summary>
	  ''' Holds the identifier written by InitRow unless a caller assigns a new one.
	  ''' </summary>
	  Public Property PKEY As String
		Get
		  Return Me.[Get](Of String)(CType(_container, STAASWGRUTable).PKEYColumn)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, STAASWGRUTable).PKEYColumn, value)
		End Set
	  End Property
	  Public Property REFPKEY As String
		Get
		  Return Me.[Get](Of String)(CType(_container, STAASWGRUTable).REFPKEYColumn)
		End Get
		Set(value As String)
			Me.[Set](Of String)(CType(_container, STAASWGRUTable).REFPKEYColumn, value)
		End Set
	  End Property
	  Public Property IDX As Int32
		Get
		  Return Me.[Get](Of Int32)(CType(_container, STAASWGRUTable).IDXColumn)
		End Get
		Set(value As Int32)
		  Me.[Set](Of Int32)(CType(_container, STAASWGRUTable).IDXColumn, value)
		End Set
	  End Property
	  Public Property VALUE As String
		Get
		  Return Me.[Get](Of String)(CType(_container, STAASWGRUTable).VALUEColumn)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, STAASWGRUTable).VALUEColumn, value)
		End Set
	  End Property
	  Public Property VALUEFIC As String
		Get
		  Return Me.[Get](Of String)(CType(_container, STAASWGRUTable).VALUEFICColumn)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, STAASWGRUTable).VALUEFICColumn, value)
		End Set
	  End Property
	  Public Property VALUEQMODE As String
		Get
		  Return Me.[Get](Of String)(CType(_container, STAASWGRUTable).VALUEQMODEColumn)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, STAASWGRUTable).VALUEQMODEColumn, value)
		End Set
	  End Property
	  Public Property VALUEINFOCONDPARAM As String
		Get
		  Return Me.[Get](Of String)(CType(_container, STAASWGRUTable).VALUEINFOCONDPARAMColumn)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, STAASWGRUTable).VALUEINFOCONDPARAMColumn, value)
		End Set
	  End Property
	  ''' <summary>
	  ''' VALUEDB is the last column registered by AddColumns and defaults to Nothing until it is
	  ''' set.
	  ''' </summary>
	  Public Property VALUEDB As String
		Get
		  Return Me.[Get](Of String)(CType(_container, STAASWGRUTable).VALUEDBColumn)
		End Get
		Set(value As String)
		  Me.[Set](Of String)(CType(_container, STAASWGRUTable).VALUEDBColumn, value)
		End Set
	  End Property
	End Class
  End Class
  Partial Public Class TAXERMTable
	Inherits ObroFen.Data.Specialized.ModelTable

  End Class
End Class
End Namespace
