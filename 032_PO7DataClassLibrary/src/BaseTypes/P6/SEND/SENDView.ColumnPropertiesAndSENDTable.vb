' Defines the SEND view and its main table, with a row type that reads and writes the table's
' typed columns and reaches rows in child tables. SENDView exposes view-level columns, and it
' wraps each SENDRow it is given in a SENDRowView. SENDTable owns thirteen columns, PKEY being the
' primary key. When built with a document, SENDTable creates nine child tables and links each
' child's REFPKEY to its own PKEY. SENDRow finds its child rows through an index on REFPKEY keyed
' by its own PKEY. For SENDST01 and ADRS, it can create missing child rows on the fly, stamping
' each new row with a new GUID key and the parent's PKEY.
Option Explicit On
Option Strict On

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.P6.SEND


	Partial Public Class SENDView
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' The view's columns are typed ModelColumn(Of T, T). Their name prefixes match the table
		''' names SEND, ADRS, LEADINGDOC, PARENT, RICHTUNG, STATUS and VIA, which appear in the
		''' relations SENDTable creates. The SEND_ group mirrors the thirteen columns declared on
		''' SENDTable.
		''' </summary>
		Public ReadOnly Property SEND_BEZEICHNUNGColumn As ModelColumn(Of String, String)
			Get
				Return _SEND_BEZEICHNUNGColumn
			End Get
		End Property

		''' <summary>
		''' The date columns are DateTime, a value type. In SENDTable, the matching column defaults
		''' to DateTime.MinValue, so an unset date reads back as MinValue rather than Nothing.
		''' </summary>
		Public ReadOnly Property SEND_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)
			Get
				Return _SEND_DATUMÄN1Column
			End Get
		End Property

		Public ReadOnly Property SEND_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)
			Get
				Return _SEND_DATUMÄN2Column
			End Get
		End Property

		Public ReadOnly Property SEND_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)
			Get
				Return _SEND_DATUMÄN3Column
			End Get
		End Property

		Public ReadOnly Property SEND_DATUMSENDColumn As ModelColumn(Of DateTime, DateTime)
			Get
				Return _SEND_DATUMSENDColumn
			End Get
		End Property

		Public ReadOnly Property SEND_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)
			Get
				Return _SEND_DATUMZUColumn
			End Get
		End Property

		''' <summary>
		''' Every column in the view is typed String except the five SEND_ date columns.
		''' </summary>
		Public ReadOnly Property SEND_PKEYColumn As ModelColumn(Of String, String)
			Get
				Return _SEND_PKEYColumn
			End Get
		End Property

		Public ReadOnly Property SEND_SENDNRColumn As ModelColumn(Of String, String)
			Get
				Return _SEND_SENDNRColumn
			End Get
		End Property

		Public ReadOnly Property SEND_STATUSDATUMColumn As ModelColumn(Of DateTime, DateTime)
			Get
				Return _SEND_STATUSDATUMColumn
			End Get
		End Property

		Public ReadOnly Property SEND_USERÄN1Column As ModelColumn(Of String, String)
			Get
				Return _SEND_USERÄN1Column
			End Get
		End Property

		Public ReadOnly Property SEND_USERÄN2Column As ModelColumn(Of String, String)
			Get
				Return _SEND_USERÄN2Column
			End Get
		End Property

		Public ReadOnly Property SEND_USERÄN3Column As ModelColumn(Of String, String)
			Get
				Return _SEND_USERÄN3Column
			End Get
		End Property

		Public ReadOnly Property SEND_USERZUColumn As ModelColumn(Of String, String)
			Get
				Return _SEND_USERZUColumn
			End Get
		End Property

		''' <summary>
		''' ADRS and LEADINGDOC each have five VALUE-named columns. Of these, SENDRow's ADRS
		''' property writes only VALUEDB and VALUE, and always writes them together.
		''' </summary>
		Public ReadOnly Property ADRS_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _ADRS_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property ADRS_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _ADRS_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property ADRS_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _ADRS_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property ADRS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _ADRS_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property ADRS_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _ADRS_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property LEADINGDOC_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _LEADINGDOC_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property LEADINGDOC_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _LEADINGDOC_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property LEADINGDOC_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _LEADINGDOC_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property LEADINGDOC_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _LEADINGDOC_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property LEADINGDOC_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _LEADINGDOC_VALUEQMODEColumn
			End Get
		End Property

		''' <summary>
		''' The PARENT group has the same five VALUE-named columns as ADRS and LEADINGDOC, with no
		''' numbered columns.
		''' </summary>
		Public ReadOnly Property PARENT_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _PARENT_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property PARENT_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _PARENT_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property PARENT_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _PARENT_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property PARENT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _PARENT_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property PARENT_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _PARENT_VALUEQMODEColumn
			End Get
		End Property

		''' <summary>
		''' RICHTUNG, STATUS and VIA each carry numbered VALUE1 to VALUE5 columns on top of the five
		''' VALUE-named columns the other child groups share.
		''' </summary>
		Public ReadOnly Property RICHTUNG_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _RICHTUNG_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property RICHTUNG_VALUE1Column As ModelColumn(Of String, String)
			Get
				Return _RICHTUNG_VALUE1Column
			End Get
		End Property

		Public ReadOnly Property RICHTUNG_VALUE2Column As ModelColumn(Of String, String)
			Get
				Return _RICHTUNG_VALUE2Column
			End Get
		End Property

		Public ReadOnly Property RICHTUNG_VALUE3Column As ModelColumn(Of String, String)
			Get
				Return _RICHTUNG_VALUE3Column
			End Get
		End Property

		Public ReadOnly Property RICHTUNG_VALUE4Column As ModelColumn(Of String, String)
			Get
				Return _RICHTUNG_VALUE4Column
			End Get
		End Property

		Public ReadOnly Property RICHTUNG_VALUE5Column As ModelColumn(Of String, String)
			Get
				Return _RICHTUNG_VALUE5Column
			End Get
		End Property

		Public ReadOnly Property RICHTUNG_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _RICHTUNG_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property RICHTUNG_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _RICHTUNG_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property RICHTUNG_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _RICHTUNG_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property RICHTUNG_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _RICHTUNG_VALUEQMODEColumn
			End Get
		End Property

		''' <summary>
		''' The STATUS group follows the same layout as RICHTUNG: VALUE, VALUE1 to VALUE5, then
		''' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE.
		''' </summary>
		Public ReadOnly Property STATUS_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _STATUS_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property STATUS_VALUE1Column As ModelColumn(Of String, String)
			Get
				Return _STATUS_VALUE1Column
			End Get
		End Property

		Public ReadOnly Property STATUS_VALUE2Column As ModelColumn(Of String, String)
			Get
				Return _STATUS_VALUE2Column
			End Get
		End Property

		Public ReadOnly Property STATUS_VALUE3Column As ModelColumn(Of String, String)
			Get
				Return _STATUS_VALUE3Column
			End Get
		End Property

		Public ReadOnly Property STATUS_VALUE4Column As ModelColumn(Of String, String)
			Get
				Return _STATUS_VALUE4Column
			End Get
		End Property

		Public ReadOnly Property STATUS_VALUE5Column As ModelColumn(Of String, String)
			Get
				Return _STATUS_VALUE5Column
			End Get
		End Property

		Public ReadOnly Property STATUS_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _STATUS_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property STATUS_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _STATUS_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property STATUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _STATUS_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property STATUS_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _STATUS_VALUEQMODEColumn
			End Get
		End Property

		''' <summary>
		''' The VIA group ends the view's columns with the same eleven-column layout as RICHTUNG and
		''' STATUS.
		''' </summary>
		Public ReadOnly Property VIA_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _VIA_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property VIA_VALUE1Column As ModelColumn(Of String, String)
			Get
				Return _VIA_VALUE1Column
			End Get
		End Property

		Public ReadOnly Property VIA_VALUE2Column As ModelColumn(Of String, String)
			Get
				Return _VIA_VALUE2Column
			End Get
		End Property

		Public ReadOnly Property VIA_VALUE3Column As ModelColumn(Of String, String)
			Get
				Return _VIA_VALUE3Column
			End Get
		End Property

		Public ReadOnly Property VIA_VALUE4Column As ModelColumn(Of String, String)
			Get
				Return _VIA_VALUE4Column
			End Get
		End Property

		Public ReadOnly Property VIA_VALUE5Column As ModelColumn(Of String, String)
			Get
				Return _VIA_VALUE5Column
			End Get
		End Property

		Public ReadOnly Property VIA_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _VIA_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property VIA_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _VIA_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property VIA_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _VIA_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property VIA_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _VIA_VALUEQMODEColumn
			End Get
		End Property


		''' <summary>
		''' Wraps a table row in the view's row type. DirectCast throws InvalidCastException if
		''' innerRow is not a SENDRow, so only rows created by SENDTable may reach here.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
			Return New SENDView.SENDRowView(Me, DirectCast(innerRow, SENDView.SENDTable.SENDRow))
		End Function


		''' <summary>
		''' Reports the wrapper type, SENDRowView, not the underlying SENDRow that SENDTable.RowType
		''' reports.
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(SENDView.SENDRowView)
			End Get
		End Property


		Partial Public Class SENDTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' PKEY is marked as the primary key. Its declared default of Nothing is replaced in
			''' InitRow, which writes initialPrimaryKeyValue into every row made by NewRow.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
			''' <summary>
			''' Each non-key column is created with an empty filter array. Strings default to
			''' Nothing and dates to DateTime.MinValue.
			''' </summary>
			Public ReadOnly DATUMÄN1Column As ModelColumn(Of DateTime) = New ModelColumn(Of DateTime)("DATUMÄN1", DateTime.MinValue, New ModelColumnFilter() {})
			Public ReadOnly USERÄN1Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN1", Nothing, New ModelColumnFilter() {})
			Public ReadOnly DATUMÄN2Column As ModelColumn(Of DateTime) = New ModelColumn(Of DateTime)("DATUMÄN2", DateTime.MinValue, New ModelColumnFilter() {})
			Public ReadOnly USERÄN2Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN2", Nothing, New ModelColumnFilter() {})
			Public ReadOnly DATUMÄN3Column As ModelColumn(Of DateTime) = New ModelColumn(Of DateTime)("DATUMÄN3", DateTime.MinValue, New ModelColumnFilter() {})
			Public ReadOnly USERÄN3Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN3", Nothing, New ModelColumnFilter() {})
			Public ReadOnly DATUMZUColumn As ModelColumn(Of DateTime) = New ModelColumn(Of DateTime)("DATUMZU", DateTime.MinValue, New ModelColumnFilter() {})
			Public ReadOnly USERZUColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERZU", Nothing, New ModelColumnFilter() {})
			Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ModelColumnFilter() {})
			Public ReadOnly DATUMSENDColumn As ModelColumn(Of DateTime) = New ModelColumn(Of DateTime)("DATUMSEND", DateTime.MinValue, New ModelColumnFilter() {})
			Public ReadOnly SENDNRColumn As ModelColumn(Of String) = New ModelColumn(Of String)("SENDNR", Nothing, New ModelColumnFilter() {})
			Public ReadOnly STATUSDATUMColumn As ModelColumn(Of DateTime) = New ModelColumn(Of DateTime)("STATUSDATUM", DateTime.MinValue, New ModelColumnFilter() {})


			''' <summary>
			''' Used only by Clone. It registers the columns and calls InitClass, but passes no
			''' document and creates no child tables or relations, so a clone has none of them.
			''' </summary>
			Protected Sub New()
				MyBase.New("SEND")
				AddColumns()
				InitClass()
			End Sub


			''' <summary>
			''' The order matters. AddColumns must run first because the relations look up PKEY
			''' through Columns.Column. CreateChildTables must run before CreateRelation, which
			''' finds each child's REFPKEY column by table name. InitClass comes last.
			''' </summary>
			Public Sub New(document As SENDDocument)
				MyBase.New("SEND", document)
				AddColumns()
				CreateChildTables()
				' Each relation ties this table's PKEY to a child table's REFPKEY, and the name is
				' the parent and child table names joined by an underscore. The child names passed
				' here must match the tables built in CreateChildTables.
				MyBase.CreateRelation("SEND_SENDST01", MyBase.Columns.Column("PKEY"), MyBase.Column("SENDST01", "REFPKEY"), True)
				MyBase.CreateRelation("SEND_ADRS", MyBase.Columns.Column("PKEY"), MyBase.Column("ADRS", "REFPKEY"), True)
				MyBase.CreateRelation("SEND_LEADINGDOC", MyBase.Columns.Column("PKEY"), MyBase.Column("LEADINGDOC", "REFPKEY"), True)
				MyBase.CreateRelation("SEND_PARENT", MyBase.Columns.Column("PKEY"), MyBase.Column("PARENT", "REFPKEY"), True)
				MyBase.CreateRelation("SEND_RICHTUNG", MyBase.Columns.Column("PKEY"), MyBase.Column("RICHTUNG", "REFPKEY"), True)
				MyBase.CreateRelation("SEND_STATUS", MyBase.Columns.Column("PKEY"), MyBase.Column("STATUS", "REFPKEY"), True)
				MyBase.CreateRelation("SEND_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
				MyBase.CreateRelation("SEND_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
				MyBase.CreateRelation("SEND_VIA", MyBase.Columns.Column("PKEY"), MyBase.Column("VIA", "REFPKEY"), True)
				InitClass()
			End Sub


			''' <summary>
			''' Builds a bare table through the protected constructor and hands it to InitClone to
			''' be filled in from this instance.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New SENDView.SENDTable())
			End Function


			''' <summary>
			''' The columns are added in this order, with PKEY first. Column positions in the table
			''' follow this sequence, not the alphabetical order used by the view's properties.
			''' </summary>
			Protected Sub AddColumns()
				MyBase.Columns.Add(PKEYColumn)
				MyBase.Columns.Add(DATUMÄN1Column)
				MyBase.Columns.Add(USERÄN1Column)
				MyBase.Columns.Add(DATUMÄN2Column)
				MyBase.Columns.Add(USERÄN2Column)
				MyBase.Columns.Add(DATUMÄN3Column)
				MyBase.Columns.Add(USERÄN3Column)
				MyBase.Columns.Add(DATUMZUColumn)
				MyBase.Columns.Add(USERZUColumn)
				MyBase.Columns.Add(BEZEICHNUNGColumn)
				MyBase.Columns.Add(DATUMSENDColumn)
				MyBase.Columns.Add(SENDNRColumn)
				MyBase.Columns.Add(STATUSDATUMColumn)
			End Sub


			''' <summary>
			''' Each child table receives Me, and the local variable is overwritten on every line
			''' and never read. Whatever makes the tables findable by name for CreateRelation
			''' therefore has to happen inside those constructors. An override must still produce
			''' tables named SENDST01, ADRS, LEADINGDOC, PARENT, RICHTUNG, STATUS, USERDATAENIDBER,
			''' USERDATZUIDBER and VIA, or the relation lookups in the constructor will not find
			''' them.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				Dim childTable As Object
				childTable = New SENDST01View.SENDST01Table(Me)
				childTable = New SENDView.ADRSTable(Me)
				childTable = New SENDView.LEADINGDOCTable(Me)
				childTable = New SENDView.PARENTTable(Me)
				childTable = New SENDView.RICHTUNGTable(Me)
				childTable = New SENDView.STATUSTable(Me)
				childTable = New SENDView.USERDATAENIDBERTable(Me)
				childTable = New SENDView.USERDATZUIDBERTable(Me)
				childTable = New SENDView.VIATable(Me)
			End Sub


			''' <summary>
			''' Ignores both arguments and always returns a new SENDView over this table, whatever
			''' relation or parent row the caller supplies.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				Return New SENDView(Me)
			End Function


			''' <summary>
			''' Overwrites the primary key of every new row with initialPrimaryKeyValue. Child rows
			''' created by SENDRow then replace their own key with a GUID.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(MyBase.PrimaryKeyColumn) = initialPrimaryKeyValue
				Return result
			End Function


			''' <summary>
			''' Creates a SENDRow bound to this table and runs it through InitRow before returning
			''' it. The row is not added to the table here; the caller must add it.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New SENDView.SENDTable.SENDRow(Me))
			End Function


			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(SENDView.SENDTable.SENDRow)
				End Get
			End Property


			''' <summary>
			''' Marks SEND as a main table, in contrast to the child tables hung off it through
			''' REFPKEY.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Main
				End Get
			End Property


			Partial Public Class SENDRow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' A row bound to SENDTable. Every property below casts _container to SENDTable, so
				''' a SENDRow attached to any other container throws InvalidCastException on the
				''' first property access.
				''' </summary>
				Public Sub New(table As SENDView.SENDTable)
					MyBase.New(table)
				End Sub


				''' <summary>
				''' Reads and writes go through the base Get and Set with the column object taken
				''' from the owning table. The property itself does no conversion or defaulting.
				''' </summary>
				Public Property PKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, SENDView.SENDTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, SENDView.SENDTable).PKEYColumn, value)
					End Set
				End Property


				''' <summary>
				''' DATUMÄN1 follows the same Get and Set pattern as PKEY; for an unset value it
				''' returns the column default, DateTime.MinValue.
				''' </summary>
				Public Property DATUMÄN1 As DateTime
					Get
						Return Me.Get(Of DateTime)(DirectCast(_container, SENDView.SENDTable).DATUMÄN1Column)
					End Get
					Set(value As DateTime)
						Me.Set(Of DateTime)(DirectCast(_container, SENDView.SENDTable).DATUMÄN1Column, value)
					End Set
				End Property


				Public Property USERÄN1 As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, SENDView.SENDTable).USERÄN1Column)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, SENDView.SENDTable).USERÄN1Column, value)
					End Set
				End Property


				Public Property DATUMÄN2 As DateTime
					Get
						Return Me.Get(Of DateTime)(DirectCast(_container, SENDView.SENDTable).DATUMÄN2Column)
					End Get
					Set(value As DateTime)
						Me.Set(Of DateTime)(DirectCast(_container, SENDView.SENDTable).DATUMÄN2Column, value)
					End Set
				End Property


				Public Property USERÄN2 As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, SENDView.SENDTable).USERÄN2Column)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, SENDView.SENDTable).USERÄN2Column, value)
					End Set
				End Property


				Public Property DATUMÄN3 As DateTime
					Get
						Return Me.Get(Of DateTime)(DirectCast(_container, SENDView.SENDTable).DATUMÄN3Column)
					End Get
					Set(value As DateTime)
						Me.Set(Of DateTime)(DirectCast(_container, SENDView.SENDTable).DATUMÄN3Column, value)
					End Set
				End Property


				Public Property USERÄN3 As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, SENDView.SENDTable).USERÄN3Column)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, SENDView.SENDTable).USERÄN3Column, value)
					End Set
				End Property


				Public Property DATUMZU As DateTime
					Get
						Return Me.Get(Of DateTime)(DirectCast(_container, SENDView.SENDTable).DATUMZUColumn)
					End Get
					Set(value As DateTime)
						Me.Set(Of DateTime)(DirectCast(_container, SENDView.SENDTable).DATUMZUColumn, value)
					End Set
				End Property


				Public Property USERZU As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, SENDView.SENDTable).USERZUColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, SENDView.SENDTable).USERZUColumn, value)
					End Set
				End Property


				Public Property BEZEICHNUNG As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, SENDView.SENDTable).BEZEICHNUNGColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, SENDView.SENDTable).BEZEICHNUNGColumn, value)
					End Set
				End Property


				Public Property DATUMSEND As DateTime
					Get
						Return Me.Get(Of DateTime)(DirectCast(_container, SENDView.SENDTable).DATUMSENDColumn)
					End Get
					Set(value As DateTime)
						Me.Set(Of DateTime)(DirectCast(_container, SENDView.SENDTable).DATUMSENDColumn, value)
					End Set
				End Property


				Public Property SENDNR As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, SENDView.SENDTable).SENDNRColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, SENDView.SENDTable).SENDNRColumn, value)
					End Set
				End Property


				Public Property STATUSDATUM As DateTime
					Get
						Return Me.Get(Of DateTime)(DirectCast(_container, SENDView.SENDTable).STATUSDATUMColumn)
					End Get
					Set(value As DateTime)
						Me.Set(Of DateTime)(DirectCast(_container, SENDView.SENDTable).STATUSDATUMColumn, value)
					End Set
				End Property


				''' <summary>
				''' This is the row's default property. It returns the SENDST01 child row at
				''' position rowIndex among those whose REFPKEY equals this row's PKEY. If no such
				''' row exists and ensureRow is False, it returns Nothing. With ensureRow True, it
				''' appends rows until the position exists, so with 2 existing rows and rowIndex 4,
				''' it adds rows with IDX 2, 3 and 4 and returns the last one.
				''' </summary>
				Default Public ReadOnly Property SENDST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As SENDST01View.SENDST01Table.SENDST01Row
					Get
						Dim row As SENDST01View.SENDST01Table.SENDST01Row
						Dim childTable As SENDST01View.SENDST01Table = DirectCast(MyBase.GetSafeChildTableProperties("SENDST01"), SENDST01View.SENDST01Table)
						' Fetches the REFPKEY index from the child table's index container and
						' takes the rows stored under this row's PKEY. The loop below re-reads
						' rows.Count after each AddRow, which assumes this collection reflects
						' newly added rows.
						Dim rows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(childTable, ModelRowContainer).IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
						If rows.Count > rowIndex Then
							row = DirectCast(rows(rowIndex), SENDST01View.SENDST01Table.SENDST01Row)
						ElseIf ensureRow Then
							Do
								row = DirectCast(childTable.NewRow(), SENDST01View.SENDST01Table.SENDST01Row)
								' The "N" format gives the GUID as 32 hex digits without hyphens,
								' so each created child row gets a fresh, unique key.
								row.PKEY = Guid.NewGuid().ToString("N")
								row.REFPKEY = PKEY
								' IDX records the row's position, taken as the count before the
								' add, so new rows continue the numbering 0, 1, 2 and so on from
								' the rows already present.
								row.IDX = rows.Count
								DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(row)
							Loop While rows.Count <= rowIndex
						Else
							row = Nothing
						End If
						Return row
					End Get
				End Property


				''' <summary>
				''' Lists the SENDST01 rows whose REFPKEY equals this row's PKEY, through the same
				''' index as the default property. Unlike that property, it never creates rows, and
				''' it yields an empty sequence when none exist.
				''' </summary>
				Public ReadOnly Property SENDST01_Rows As IEnumerable(Of SENDST01View.SENDST01Table.SENDST01Row)
					Get
						Dim childTable As SENDST01View.SENDST01Table = DirectCast(MyBase.GetSafeChildTableProperties("SENDST01"), SENDST01View.SENDST01Table)
						Return DirectCast(childTable, ModelRowContainer).IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of SENDST01View.SENDST01Table.SENDST01Row)()
					End Get
				End Property


				''' <summary>
				''' Returns the first ADRS row linked to this row. Reading this property has a side
				''' effect: if no ADRS row exists, it creates one with a new GUID key and REFPKEY
				''' set to this row's PKEY, and adds it to the child table. Rows after the first are
				''' ignored.
				''' </summary>
				Public ReadOnly Property ADRS_Row As SENDView.ADRSTable.ADRSRow
					Get
						Dim row As SENDView.ADRSTable.ADRSRow
						Dim childTable As SENDView.ADRSTable = DirectCast(MyBase.GetSafeChildTableProperties("ADRS"), SENDView.ADRSTable)
						Dim rows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(childTable, ModelRowContainer).IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
						If rows.Count <> 0 Then
							row = DirectCast(rows(0), SENDView.ADRSTable.ADRSRow)
						Else
							row = DirectCast(childTable.NewRow(), SENDView.ADRSTable.ADRSRow)
							row.PKEY = Guid.NewGuid().ToString("N")
							row.REFPKEY = PKEY
							DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(row)
						End If
						Return row
					End Get
				End Property


				''' <summary>
				''' Reading ADRS returns the child row's VALUEDB, creating the ADRS row first if
				''' needed. Writing compares the new value with VALUEDB using Compare.String. Only
				''' when they differ does it store the value in both VALUEDB and VALUE, so an equal
				''' value leaves the row untouched.
				''' </summary>
				Public Property ADRS As String
					Get
						Return ADRS_Row.VALUEDB
					End Get
					Set(value As String)
						With ADRS_Row
							If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property


				''' <summary>
				''' Returns VALUE of the ADRS row. Because ADRS_Row is used, merely reading this can
				''' add an empty ADRS row. After a write through ADRS, this holds the same text as
				''' ADRS.
				''' </summary>
				Public ReadOnly Property ADRS_DESC As String
					Get
						Return ADRS_Row.VALUE
					End Get
				End Property

			End Class

		End Class

	End Class


End Namespace
