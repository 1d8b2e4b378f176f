' Defines the typed schema of the RENNETO view as four nested ModelTable classes, GEBONR,
' KOSTENSTELLE, RGAUSGNR and STATUS, each holding one ModelColumn object per database column. A
' table constructor always works in the same order: it creates its columns with PKEY flagged as
' primary key, registers them in Columns through AddColumns, and then calls InitClass. GEBONR,
' KOSTENSTELLE and RGAUSGNR also get nested row classes. NewRow builds one of these rows bound to
' its table and passes it through InitRow, which fills the primary key from the row's identifier.
' Row properties cast their container back to the concrete table and read or write through that
' table's column objects, so rows and table share the same column instances.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.RENNETO

    ''' <summary>
    ''' Beschreibt die Struktur einer Ansicht der Datenbank
    ''' </summary>
    Partial Public Class RENNETOView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Definition der Tabellenspalten"


	Partial Public Class GEBONRTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Each column field is ReadOnly, so it can only be assigned in a constructor, and both
		''' constructors must assign all eight. They are public so that rows and callers can hand
		''' the exact column object to Get, Set or the row indexer.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		Public ReadOnly IDXColumn As ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

	End Class


	Partial Public Class KOSTENSTELLETable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Same eight columns, types and declaration order as GEBONRTable; the two classes differ
		''' only in table name and row type.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		Public ReadOnly IDXColumn As ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

	End Class

	Partial Public Class RGAUSGNRTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Same eight-column layout as GEBONRTable and KOSTENSTELLETable, with IDX as the only
		''' Integer column.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		Public ReadOnly IDXColumn As ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

	End Class

	Partial Public Class STATUSTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' The first eight columns repeat the shared layout; STATUS then adds five more.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		Public ReadOnly IDXColumn As ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
		Public ReadOnly VALUE1Column As ModelColumn(Of String)
		Public ReadOnly VALUE2Column As ModelColumn(Of String)
		Public ReadOnly VALUE3Column As ModelColumn(Of String)
		''' <summary>
		''' VALUE4 is the only Double column in this view; every other column except IDX is String.
		''' </summary>
		Public ReadOnly VALUE4Column As ModelColumn(Of Double)
		Public ReadOnly VALUE5Column As ModelColumn(Of String)

	End Class

#End Region

#Region "Definition der Tabellen"

	Partial Class GEBONRTable

		''' <summary> Neue Sicht auf die Daten der Tabelle initialisieren </summary>
		''' <remarks>Standard-Konstruktor ist protected, damit SQL-Klassen davon abgeleitet werden können</remarks>
		Protected Sub New()
			' Passes only the table name to the base, so an instance built this way has no parent
			' RENNETOTable; Clone below uses this constructor.
			MyBase.New("GEBONR")

			' The object initializer sets IsPKey as soon as the column exists, so the column is
			' already flagged when AddColumns registers it.
			PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
			IDXColumn = New ModelColumn(Of Integer)("IDX")
			VALUEColumn = New ModelColumn(Of String)("VALUE")
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

			' Must come after all field assignments: any ReadOnly field not yet assigned is still
			' Nothing, and Columns.Add would receive Nothing instead of the column.
			AddColumns()

			' InitClass runs last, once Columns holds all eight columns.
			InitClass()
		End Sub

		''' <summary> Neue Sicht auf die Daten der Tabelle initialisieren </summary>
		Public Sub New(ByVal parentTable As RENNETOTable)
			' Same setup as the protected constructor, but the base also receives the parent
			' table. Adding a column therefore means changing both constructors, the field list,
			' AddColumns and the row class together.
			MyBase.New("GEBONR", parentTable)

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
		''' The clone is built with the protected parameterless constructor, so it starts without a
		''' parent RENNETOTable; what else it carries over is left to InitClone.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' The fresh instance comes with its own new column objects from the constructor rather
			' than sharing this table's ModelColumn instances.
			Return InitClone(New GEBONRTable)
		End Function

		Protected Sub AddColumns()

			' Registration follows field declaration order: PKEY first, VALUEDB last, eight calls
			' in total.
			Columns.Add(PKEYColumn)
			Columns.Add(REFPKEYColumn)
			Columns.Add(IDXColumn)
			Columns.Add(VALUEColumn)
			Columns.Add(VALUEFICColumn)
			Columns.Add(VALUEQMODEColumn)
			Columns.Add(VALUEINFOCONDPARAMColumn)
			Columns.Add(VALUEDBColumn)

		End Sub

		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Seeds the primary key column with the row's own RowIdentifier, so a brand-new row
			' has a key before the caller sets any other value.
			result(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			' For example, NewRow creates a GEBONRRow bound to this table, InitRow writes its
			' RowIdentifier into the primary key column, and the same row comes back typed as
			' ModelRowBase. Callers cast it to GEBONRRow to use the typed properties.
			Return InitRow(New GEBONRRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				' Reports the nested row class that NewRow instantiates, so the two must be
				' changed together.
				Return GetType(GEBONRRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				' All three tables whose TableKind appears here return the same enumTableKind
				' value.
				Return enumTableKind.tdmora_str
			End Get
		End Property

		''' <summary> Zugriff auf die Daten einer einzelnen Datenzeile der Tabelle </summary>
		Public Class GEBONRRow : Inherits ObroFen.Data.ModelRow

			Public Sub New(table As GEBONRTable)
				' The row is handed its owning table. Every property below casts _container back
				' to GEBONRTable with CType, which throws InvalidCastException if the container is
				' any other type.
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					' Reads through the table's PKEYColumn object, so the value comes from the
					' same column that InitRow filled with RowIdentifier.
					Return Me.Get(CType(_container, GEBONRTable).PKEYColumn)
				End Get
				Set(value As String)
					' Writing PKEY replaces the identifier that InitRow placed in the key column.
					Me.Set(CType(_container, GEBONRTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return Me.Get(CType(_container, GEBONRTable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, GEBONRTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX As Integer
				Get
					' The column is typed ModelColumn(Of Integer), so the value comes back as
					' Integer without further conversion.
					Return Me.Get(CType(_container, GEBONRTable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.Set(CType(_container, GEBONRTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>
			''' The remaining String properties follow the same pattern: cast the container, then
			''' Get or Set through the matching column field.
			''' </summary>
			Public Property VALUE As String
				Get
					Return Me.Get(CType(_container, GEBONRTable).VALUEColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, GEBONRTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return Me.Get(CType(_container, GEBONRTable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, GEBONRTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return Me.Get(CType(_container, GEBONRTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, GEBONRTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(CType(_container, GEBONRTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, GEBONRTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB As String
				Get
					Return Me.Get(CType(_container, GEBONRTable).VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, GEBONRTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class

	Partial Class KOSTENSTELLETable

		''' <summary> Neue Sicht auf die Daten der Tabelle initialisieren </summary>
		''' <remarks>Standard-Konstruktor ist protected, damit SQL-Klassen davon abgeleitet werden können</remarks>
		Protected Sub New()
			' Mirrors the GEBONRTable protected constructor with the table name KOSTENSTELLE;
			' Clone relies on it.
			MyBase.New("KOSTENSTELLE")

			PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
			IDXColumn = New ModelColumn(Of Integer)("IDX")
			VALUEColumn = New ModelColumn(Of String)("VALUE")
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

			' As in GEBONRTable, this must follow the eight assignments or Nothing would be added
			' to Columns.
			AddColumns()

			InitClass()
		End Sub

		''' <summary> Neue Sicht auf die Daten der Tabelle initialisieren </summary>
		Public Sub New(ByVal parentTable As RENNETOTable)
			' Parent-aware constructor; its column setup must stay identical to the protected one
			' above.
			MyBase.New("KOSTENSTELLE", parentTable)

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

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' Builds the copy from the parameterless constructor, so it starts without a parent
			' table and with new column objects.
			Return InitClone(New KOSTENSTELLETable)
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

		End Sub

		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Same key seeding as in GEBONRTable: the new row's RowIdentifier becomes its primary
			' key value.
			result(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			' Creates a KOSTENSTELLERow bound to this table, which keeps the CType casts in its
			' properties valid.
			Return InitRow(New KOSTENSTELLERow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(KOSTENSTELLERow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return enumTableKind.tdmora_str
			End Get
		End Property

		''' <summary> Zugriff auf die Daten einer einzelnen Datenzeile der Tabelle </summary>
		Public Class KOSTENSTELLERow : Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' Property accessors cast _container to KOSTENSTELLETable; a container of any other
			''' type makes them throw InvalidCastException.
			''' </summary>
			Public Sub New(table As KOSTENSTELLETable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return Me.Get(CType(_container, KOSTENSTELLETable).PKEYColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, KOSTENSTELLETable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return Me.Get(CType(_container, KOSTENSTELLETable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, KOSTENSTELLETable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX As Integer
				Get
					' Integer access through IDXColumn, as in the other row classes.
					Return Me.Get(CType(_container, KOSTENSTELLETable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.Set(CType(_container, KOSTENSTELLETable).IDXColumn, value)
				End Set
			End Property

			Public Property VALUE As String
				Get
					Return Me.Get(CType(_container, KOSTENSTELLETable).VALUEColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, KOSTENSTELLETable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return Me.Get(CType(_container, KOSTENSTELLETable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, KOSTENSTELLETable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return Me.Get(CType(_container, KOSTENSTELLETable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, KOSTENSTELLETable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(CType(_container, KOSTENSTELLETable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, KOSTENSTELLETable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB As String
				Get
					Return Me.Get(CType(_container, KOSTENSTELLETable).VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, KOSTENSTELLETable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class


	Partial Class RGAUSGNRTable

		''' <summary> Neue Sicht auf die Daten der Tabelle initialisieren </summary>
		''' <remarks>Standard-Konstruktor ist protected, damit SQL-Klassen davon abgeleitet werden können</remarks>
		Protected Sub New()
			' Mirrors the other protected constructors with the table name RGAUSGNR.
			MyBase.New("RGAUSGNR")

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

		''' <summary> Neue Sicht auf die Daten der Tabelle initialisieren </summary>
		Public Sub New(ByVal parentTable As RENNETOTable)
			' Parent-aware constructor; keep its column list in step with the protected
			' constructor and AddColumns.
			MyBase.New("RGAUSGNR", parentTable)

			PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
			IDXColumn = New ModelColumn(Of Integer)("IDX")
			VALUEColumn = New ModelColumn(Of String)("VALUE")
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

			' Registers the eight columns only after every ReadOnly field has been assigned.
			AddColumns()

			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' The copy is built from the parameterless constructor and gets fresh column objects
			' of its own.
			Return InitClone(New RGAUSGNRTable)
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

		End Sub

		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Gives the new row a key equal to its RowIdentifier before it is returned.
			result(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			' Returns an RGAUSGNRRow that is already keyed; callers cast it back from
			' ModelRowBase.
			Return InitRow(New RGAUSGNRRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(RGAUSGNRRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return enumTableKind.tdmora_str
			End Get
		End Property

		''' <summary> Zugriff auf die Daten einer einzelnen Datenzeile der Tabelle </summary>
		Public Class RGAUSGNRRow : Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' Accessors below cast _container to RGAUSGNRTable and throw InvalidCastException if
			''' the row belongs to another table type.
			''' </summary>
			Public Sub New(table As RGAUSGNRTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return Me.Get(CType(_container, RGAUSGNRTable).PKEYColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, RGAUSGNRTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return Me.Get(CType(_container, RGAUSGNRTable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, RGAUSGNRTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX As Integer
				Get
					' Integer read through IDXColumn; the other properties are String.
					Return Me.Get(CType(_container, RGAUSGNRTable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.Set(CType(_container, RGAUSGNRTable).IDXColumn, value)
				End Set
			End Property

			Public Property VALUE As String
				Get
					Return Me.Get(CType(_container, RGAUSGNRTable).VALUEColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, RGAUSGNRTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return Me.Get(CType(_container, RGAUSGNRTable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, RGAUSGNRTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return Me.Get(CType(_container, RGAUSGNRTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, RGAUSGNRTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(CType(_container, RGAUSGNRTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, RGAUSGNRTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB As String
				Get
					Return Me.Get(CType(_container, RGAUSGNRTable).VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, RGAUSGNRTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class

	Partial Class STATUSTable

		''' <summary> Neue Sicht auf die Daten der Tabelle initialisieren </summary>
		''' <remarks>Standard-Konstruktor ist protected, damit SQL-Klassen davon abgeleitet werden können</remarks>
		Protected Sub New()
			' Protected constructor for STATUS; the base receives only the table name, so there is
			' no parent table.
			MyBase.New("STATUS")

			' The first eight columns follow the same layout as the other three tables, with PKEY
			' flagged as key.
			PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
			IDXColumn = New ModelColumn(Of Integer)("IDX")
			VALUEColumn = New ModelColumn(Of String)("VALUE")
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
			' VALUE1 to VALUE5 are ReadOnly fields too, so they must be created here, before
			' AddColumns and InitClass run.
			VALUE1Column = New ModelColumn(Of String)("VALUE1")
			VALUE2Column = New ModelColumn(Of String)("VALUE2")
			VALUE3Column = New ModelColumn(Of String)("VALUE3")
			' Typed Double, unlike the String columns around it.
			VALUE4Column = New ModelColumn(Of Double)("VALUE4")
			VALUE5Column = New ModelColumn(Of String)("VALUE5")

			' Called only after all thirteen column fields have been assigned, keeping the same
			' order as the other tables.
			AddColumns()

			' InitClass again comes last, after column registration.
			InitClass()
		End Sub

	End Class


#End Region

End Class

End Namespace
