#Region "Imports"

Option Explicit On
Option Infer Off
Option Strict Off

Imports System.ComponentModel

Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces.Data

Imports PO7DataClassLibrary.BaseTypes.P6.Generic
Imports PatConstants

#End Region

Namespace BaseTypes.P6.TALA

	Partial Public Class BV_TAXFABASOPBERView
		Inherits ObroFen.Data.Specialized.ModelView

#Region "View columns"

		''' <summary>
		''' Die Spalte TAXFABASOPBER_VALUE repräsentiert die Spalte TAXFABASOPBER.VALUE
		''' der Tabelle TAXFABASOPBER
		''' </summary>
		Protected _TAXFABASOPBER_VALUEColumn As ModelColumn(Of String, String)

		''' <summary>
		''' Die Spalte TAXFABASOPBER_VALUEFIC repräsentiert die Spalte TAXFABASOPBER.VALUEFIC
		''' der Tabelle TAXFABASOPBER
		''' </summary>
		Protected _TAXFABASOPBER_VALUEFICColumn As ModelColumn(Of String, String)

		''' <summary>
		''' Die Spalte TAXFABASOPBER_VALUEQMODE repräsentiert die Spalte TAXFABASOPBER.VALUEQMODE
		''' der Tabelle TAXFABASOPBER
		''' </summary>
		Protected _TAXFABASOPBER_VALUEQMODEColumn As ModelColumn(Of String, String)

		''' <summary>
		''' Die Spalte TAXFABASOPBER_VALUEINFOCONDPARAM repräsentiert die Spalte TAXFABASOPBER.VALUEINFOCONDPARAM
		''' der Tabelle TAXFABASOPBER
		''' </summary>
		Protected _TAXFABASOPBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

		''' <summary>
		''' Die Spalte TAXFABASOPBER_VALUEDB repräsentiert die Spalte TAXFABASOPBER.VALUEDB
		''' der Tabelle TAXFABASOPBER
		''' </summary>
		Protected _TAXFABASOPBER_VALUEDBColumn As ModelColumn(Of String, String)

		''' <summary>
		''' Die Spalte TAXFABASDTBER_VALUE repräsentiert die Spalte TAXFABASDTBER.VALUE
		''' der Tabelle TAXFABASDTBER
		''' </summary>
		Protected _TAXFABASDTBER_VALUEColumn As ModelColumn(Of String, String)

		''' <summary>
		''' Die Spalte TAXFABASDTBER_VALUEFIC repräsentiert die Spalte TAXFABASDTBER.VALUEFIC
		''' der Tabelle TAXFABASDTBER
		''' </summary>
		Protected _TAXFABASDTBER_VALUEFICColumn As ModelColumn(Of String, String)

		''' <summary>
		''' Die Spalte TAXFABASDTBER_VALUEQMODE repräsentiert die Spalte TAXFABASDTBER.VALUEQMODE
		''' der Tabelle TAXFABASDTBER
		''' </summary>
		Protected _TAXFABASDTBER_VALUEQMODEColumn As ModelColumn(Of String, String)

		''' <summary>
		''' Die Spalte TAXFABASDTBER_VALUEINFOCONDPARAM repräsentiert die Spalte TAXFABASDTBER.VALUEINFOCONDPARAM
		''' der Tabelle TAXFABASDTBER
		''' </summary>
		Protected _TAXFABASDTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

		''' <summary>
		''' Die Spalte TAXFABASDTBER_VALUEDB repräsentiert die Spalte TAXFABASDTBER.VALUEDB
		''' der Tabelle TAXFABASDTBER
		''' </summary>
		Protected _TAXFABASDTBER_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

#Region "Constructor"

		Public Sub New(ByVal mt As BV_TAXFABASOPBERTable)
			' All constructors use the same view name, "TALA_BV_TAXFABASOPBER". This one takes a
			' table and no parent row.
			MyBase.New("TALA_BV_TAXFABASOPBER", mt)
		End Sub

		''' <summary>
		''' The four parent-row constructors match the types that CreateView tests for. A new parent
		''' row type needs both a constructor here and a branch there.
		''' </summary>
		Public Sub New(ByVal parentRow As TALAView.TALARowView, ByVal relation As ModelRelation)
			MyBase.New("TALA_BV_TAXFABASOPBER", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As TALAView.TALATable.TALARow, ByVal relation As ModelRelation)
			MyBase.New("TALA_BV_TAXFABASOPBER", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As BV_TAXFABASOPBERRowView, ByVal relation As ModelRelation)
			MyBase.New("TALA_BV_TAXFABASOPBER", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As BV_TAXFABASOPBERTable.BV_TAXFABASOPBERRow, ByVal relation As ModelRelation)
			MyBase.New("TALA_BV_TAXFABASOPBER", parentRow, relation)
		End Sub

#End Region


#Region "CreateColumns"

		''' <summary>
		''' Create all columns of the table(s) of this view.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			' These names must equal the ones given to the child table constructors. With Option
			' Strict Off, the assignment casts at run time and throws InvalidCastException when
			' the stored table has another type.
			Dim TAXFABASOPBERTable As TAXFABASOPBERTable = Me._tables.Value("TAXFABASOPBER")
			Dim TAXFABASDTBERTable As TAXFABASDTBERTable = Me._tables.Value("TAXFABASDTBER")

			' create the Columns collection of the view
			Me._TAXFABASOPBER_VALUEColumn = New ModelColumn(Of String, String)("TAXFABASOPBER_VALUE", TAXFABASOPBERTable.VALUEColumn)
			Me.Columns.Add(Me._TAXFABASOPBER_VALUEColumn)
			Me._TAXFABASOPBER_VALUEFICColumn = New ModelColumn(Of String, String)("TAXFABASOPBER_VALUEFIC", TAXFABASOPBERTable.VALUEFICColumn)
			Me.Columns.Add(Me._TAXFABASOPBER_VALUEFICColumn)
			Me._TAXFABASOPBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("TAXFABASOPBER_VALUEQMODE", TAXFABASOPBERTable.VALUEQMODEColumn)
			Me.Columns.Add(Me._TAXFABASOPBER_VALUEQMODEColumn)
			Me._TAXFABASOPBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TAXFABASOPBER_VALUEINFOCONDPARAM", TAXFABASOPBERTable.VALUEINFOCONDPARAMColumn)
			Me.Columns.Add(Me._TAXFABASOPBER_VALUEINFOCONDPARAMColumn)
			Me._TAXFABASOPBER_VALUEDBColumn = New ModelColumn(Of String, String)("TAXFABASOPBER_VALUEDB", TAXFABASOPBERTable.VALUEDBColumn)
			Me.Columns.Add(Me._TAXFABASOPBER_VALUEDBColumn)
			Me._TAXFABASDTBER_VALUEColumn = New ModelColumn(Of String, String)("TAXFABASDTBER_VALUE", TAXFABASDTBERTable.VALUEColumn)
			Me.Columns.Add(Me._TAXFABASDTBER_VALUEColumn)
			Me._TAXFABASDTBER_VALUEFICColumn = New ModelColumn(Of String, String)("TAXFABASDTBER_VALUEFIC", TAXFABASDTBERTable.VALUEFICColumn)
			Me.Columns.Add(Me._TAXFABASDTBER_VALUEFICColumn)
			Me._TAXFABASDTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("TAXFABASDTBER_VALUEQMODE", TAXFABASDTBERTable.VALUEQMODEColumn)
			Me.Columns.Add(Me._TAXFABASDTBER_VALUEQMODEColumn)
			Me._TAXFABASDTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TAXFABASDTBER_VALUEINFOCONDPARAM", TAXFABASDTBERTable.VALUEINFOCONDPARAMColumn)
			Me.Columns.Add(Me._TAXFABASDTBER_VALUEINFOCONDPARAMColumn)
			Me._TAXFABASDTBER_VALUEDBColumn = New ModelColumn(Of String, String)("TAXFABASDTBER_VALUEDB", TAXFABASDTBERTable.VALUEDBColumn)
			Me.Columns.Add(Me._TAXFABASDTBER_VALUEDBColumn)
		End Sub

#End Region


#Region "Public properties"

		''' <summary>
		''' TAXFABASOPBER_VALUE
		''' </summary>
		Public ReadOnly Property TAXFABASOPBER_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _TAXFABASOPBER_VALUEColumn
			End Get
		End Property

		''' <summary>
		''' TAXFABASOPBER_VALUEFIC
		''' </summary>
		Public ReadOnly Property TAXFABASOPBER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _TAXFABASOPBER_VALUEFICColumn
			End Get
		End Property

		''' <summary>
		''' TAXFABASOPBER_VALUEQMODE
		''' </summary>
		Public ReadOnly Property TAXFABASOPBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _TAXFABASOPBER_VALUEQMODEColumn
			End Get
		End Property

		''' <summary>
		''' TAXFABASOPBER_VALUEINFOCONDPARAM
		''' </summary>
		Public ReadOnly Property TAXFABASOPBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _TAXFABASOPBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		''' <summary>
		''' TAXFABASOPBER
		''' </summary>
		Public ReadOnly Property TAXFABASOPBER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _TAXFABASOPBER_VALUEDBColumn
			End Get
		End Property

		''' <summary>
		''' TAXFABASDTBER_VALUE
		''' </summary>
		Public ReadOnly Property TAXFABASDTBER_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _TAXFABASDTBER_VALUEColumn
			End Get
		End Property

		''' <summary>
		''' TAXFABASDTBER_VALUEFIC
		''' </summary>
		Public ReadOnly Property TAXFABASDTBER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _TAXFABASDTBER_VALUEFICColumn
			End Get
		End Property

		''' <summary>
		''' TAXFABASDTBER_VALUEQMODE
		''' </summary>
		Public ReadOnly Property TAXFABASDTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _TAXFABASDTBER_VALUEQMODEColumn
			End Get
		End Property

		''' <summary>
		''' TAXFABASDTBER_VALUEINFOCONDPARAM
		''' </summary>
		Public ReadOnly Property TAXFABASDTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _TAXFABASDTBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		''' <summary>
		''' TAXFABASDTBER
		''' </summary>
		Public ReadOnly Property TAXFABASDTBER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _TAXFABASDTBER_VALUEDBColumn
			End Get
		End Property

#End Region

#Region "Standardmethoden"

		Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
			' The inner row must be a BV_TAXFABASOPBERRow, which the table's NewRow produces. Any
			' other type makes DirectCast throw InvalidCastException.
			Return New BV_TAXFABASOPBERRowView(Me, DirectCast(innerRow, BV_TAXFABASOPBERTable.BV_TAXFABASOPBERRow))
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				' Must name the class that NewRow creates.
				Return GetType(BV_TAXFABASOPBERRowView)
			End Get
		End Property

#End Region


		Public Class BV_TAXFABASOPBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

			''' <summary>
			''' Die Spalte PKEY repräsentiert die Spalte BV_TAXFABASOPBER.PKEY
			''' der Tabelle BV_TAXFABASOPBER
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)

			''' <summary>
			''' Die Spalte REFPKEY repräsentiert die Spalte BV_TAXFABASOPBER.REFPKEY
			''' der Tabelle BV_TAXFABASOPBER
			''' </summary>
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

			''' <summary>
			''' Die Spalte IDX repräsentiert die Spalte BV_TAXFABASOPBER.IDX
			''' der Tabelle BV_TAXFABASOPBER
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)

#End Region

#Region "Constructor"
			''' <summary>
			''' Initialisiert eine neue Instanz der Klasse BV_TAXFABASOPBERTable.
			''' </summary>
			Protected Sub New()
				' Clone uses this constructor. It adds the three columns and calls InitClass, but
				' creates no child tables and no relations.
				MyBase.New("BV_TAXFABASOPBER")

				' Initialisierung der Spalten
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

				' Hinzufügen der Spalten zur Tabellenstruktur
				AddColumns()
				InitClass()

			End Sub

			''' <summary>
			''' Initialisiert eine neue Instanz der Klasse BV_TAXFABASOPBERTable.
			''' </summary>
			''' <param name="parentTable">Die übergeordnete Tabelle.</param>
			Public Sub New(parentTable As TALAView.TALATable)
				MyBase.New("BV_TAXFABASOPBER", parentTable)

				' Initialisierung der Spalten
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

				' Hinzufügen der Spalten zur Tabellenstruktur
				AddColumns()

				' Erzeugen von Kind-Tabellen
				CreateChildTables()

				' Tabellenrelationen erstellen
				CreateRelation("BV_TAXFABASOPBER_TAXFABASOPBER", Me.Columns.Column("PKEY"), Me.Column("TAXFABASOPBER", "REFPKEY"), True)
				' Both relations start at this table's PKEY. This is the same column that the
				' TAXFABASOPBER_Row and TAXFABASDTBER_Row lookups match against REFPKEY.
				CreateRelation("BV_TAXFABASOPBER_TAXFABASDTBER", Me.Columns.Column("PKEY"), Me.Column("TAXFABASDTBER", "REFPKEY"), True)

				' InitClass runs last, after the columns, child tables and relations exist.
				InitClass()
			End Sub
#End Region

#Region "Public Methods"
			''' <summary>
			''' Erstellt einen Klon der aktuellen Instanz
			''' </summary>
			''' <returns>Neue Instanz von BV_TAXFABASOPBERTable</returns>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' The copy starts from the protected constructor, so this constructor creates no
				' child tables or relations for it.
				Return Me.InitClone(New BV_TAXFABASOPBERTable())
			End Function

			Protected Sub AddColumns()
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
				Me.Columns.Add(Me.IDXColumn)
			End Sub

			''' <summary>
			''' Each child table receives Me as its parent, and the locals are dropped when this
			''' method ends. The tables are reached later by name through Me.Column,
			''' GetSafeChildTableProperties and the view's _tables. Those names must therefore stay
			''' equal to "TAXFABASOPBER" and "TAXFABASDTBER" as passed to the child table
			''' constructors.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				Dim TAXFABASOPBERTable As New TAXFABASOPBERTable(Me)
				Dim TAXFABASDTBERTable As New TAXFABASDTBERTable(Me)
			End Sub

			''' <summary>
			''' Create a view of child entities above a certain parent row of this entity.
			''' </summary>
			''' <param name="parentRelation">The parent relation that puts this entity in</param>
			''' <param name="parentRow">The parent row that collects the child entities</param>
			''' <returns>The created view</returns>
			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				Dim result As ObroFen.Data.ModelView

				' A missing parent row gives a view over this table alone. Each known parent row
				' type is passed, together with parentRelation, to its matching view constructor.
				If (parentRow Is Nothing) Then
					result = New BV_TAXFABASOPBERView(Me)
				ElseIf TypeOf parentRow Is TALAView.TALARowView Then
					result = New BV_TAXFABASOPBERView(DirectCast(parentRow, TALAView.TALARowView), parentRelation)
				ElseIf TypeOf parentRow Is TALAView.TALATable.TALARow Then
					result = New BV_TAXFABASOPBERView(DirectCast(parentRow, TALAView.TALATable.TALARow), parentRelation)
				ElseIf TypeOf parentRow Is BV_TAXFABASOPBERView.BV_TAXFABASOPBERRowView Then
					result = New BV_TAXFABASOPBERView(DirectCast(parentRow, BV_TAXFABASOPBERView.BV_TAXFABASOPBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is BV_TAXFABASOPBERView.BV_TAXFABASOPBERTable.BV_TAXFABASOPBERRow Then
					result = New BV_TAXFABASOPBERView(DirectCast(parentRow, BV_TAXFABASOPBERView.BV_TAXFABASOPBERTable.BV_TAXFABASOPBERRow), parentRelation)
				Else
					' Any other parent row type is handed to the base implementation.
					result = MyBase.CreateView(parentRelation, parentRow)
				End If

				Return result
			End Function
#End Region


			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' New rows take their primary key from RowIdentifier; here PKEY is the column
				' marked IsPKey. The child-row getters on BV_TAXFABASOPBERRow overwrite this key
				' with a GUID.
				result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

#Region "Standardmethoden"

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New BV_TAXFABASOPBERRow(Me))
			End Function


			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(BV_TAXFABASOPBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					' This table reports Misc, while both of its child tables report StaticData.
					Return enumTableKind.Misc
				End Get
			End Property

#End Region

			Public Class BV_TAXFABASOPBERRow
				Inherits ObroFen.Data.ModelRow

#Region "Constructors"
				''' <summary>
				''' Initialisiert eine neue Instanz der Klasse <see cref="BV_TAXFABASOPBERRow"/> mit der angegebenen Tabelle.
				''' Diese Funktion wird normalerweise von der BV_TAXFABASOPBERTable aufgerufen
				''' </summary>
				''' <param name="table">Die zugehörige Tabelle, zu der diese Zeile gehört.</param>
				Public Sub New(table As BV_TAXFABASOPBERTable)
					MyBase.New(table)
				End Sub
#End Region

#Region "Public properties"
				''' <summary>
				''' Die Eigenschaft PKEY gibt den Wert aus der Spalte BV_TAXFABASOPBER.PKEY
				''' für diese Zeile zurück
				''' </summary>
				Public Property PKEY() As String
					Get
						' The row must belong to a BV_TAXFABASOPBERTable, or DirectCast throws
						' InvalidCastException. The REFPKEY and IDX properties rely on the same
						' cast.
						Return Me.Get(Of String)(DirectCast(Me._container, BV_TAXFABASOPBERTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(Me._container, BV_TAXFABASOPBERTable).PKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Die Eigenschaft REFPKEY gibt den Wert aus der Spalte BV_TAXFABASOPBER.REFPKEY
				''' für diese Zeile zurück
				''' </summary>
				Public Property REFPKEY() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, BV_TAXFABASOPBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(Me._container, BV_TAXFABASOPBERTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Die Eigenschaft IDX gibt den Wert aus der Spalte BV_TAXFABASOPBER.IDX
				''' für diese Zeile zurück
				''' </summary>
				Public Property IDX() As Integer
					Get
						Return Me.Get(Of Integer)(DirectCast(Me._container, BV_TAXFABASOPBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.[Set](Of Integer)(DirectCast(Me._container, BV_TAXFABASOPBERTable).IDXColumn, value)
					End Set
				End Property

				''' <summary>
				''' Reading this property can change the data. When no TAXFABASOPBER row refers to
				''' this row's PKEY, it creates one, gives it a new key and adds it to the child
				''' table. So even a plain read of TAXFABASOP or TAXFABASOP_DESC leaves a child row
				''' behind.
				''' </summary>
				Public ReadOnly Property TAXFABASOPBER_Row As TAXFABASOPBERTable.TAXFABASOPBERRow
					Get
						Dim _TAXFABASOPBERTable As TAXFABASOPBERTable = DirectCast(Me.GetSafeChildTableProperties("TAXFABASOPBER"), TAXFABASOPBERTable)
						' Child rows are found through the REFPKEY index, with this row's PKEY as
						' the only key value. These are the same two columns that the
						' BV_TAXFABASOPBER_TAXFABASOPBER relation joins.
						Dim list As ModelRowCollection = _TAXFABASOPBERTable.IndexContainer.GetIndex(New ModelColumn() {_TAXFABASOPBERTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})

						' With Option Strict Off the Integer count converts to Boolean, so any
						' count other than zero takes this branch.
						If list.Count Then
							' When several child rows carry the same REFPKEY, only the first row
							' the index returns is used. The others are neither read nor written
							' through this property.
							Return CType(list(0), TAXFABASOPBERTable.TAXFABASOPBERRow)
						Else
							Dim row As TAXFABASOPBERTable.TAXFABASOPBERRow = CType(_TAXFABASOPBERTable.NewRow(), TAXFABASOPBERTable.TAXFABASOPBERRow)
							' Replaces the key that InitRow set from RowIdentifier with a new GUID
							' in "N" format: 32 hexadecimal digits, without hyphens or braces.
							row.PKEY = Guid.NewGuid.ToString("N")
							' Links the new child to this row. If PKEY changes later, the lookup
							' above no longer finds this child, and the next read creates another
							' one.
							row.REFPKEY = Me.PKEY
							' The row is added to the table before it is returned, so the caller
							' never gets a detached row.
							_TAXFABASOPBERTable.AddRow(row)
							Return row
						End If

					End Get
				End Property

				Public Property TAXFABASOP() As String
					Get
						' Returns VALUEDB of the child row, not VALUE. The display text is read
						' through TAXFABASOP_DESC instead.
						Return Me.TAXFABASOPBER_Row.VALUEDB
					End Get
					Set(value As String)
						' With evaluates TAXFABASOPBER_Row once. The lookup, and any creation of
						' the child row, therefore happens once per assignment, and both writes
						' below go to the same row.
						With Me.TAXFABASOPBER_Row
							' Writes happen only when CommonFunctions.Compare.String reports a
							' difference. Assigning the current stored value changes nothing, and
							' a VALUE that was set separately stays as it is.
							If CommonFunctions.Compare.[String](.VALUEDB, value) = False Then
								.VALUEDB = value
								' VALUE is overwritten with the stored value itself. Example: with
								' VALUEDB "A" and VALUE "Alpha", assigning "B" leaves both columns
								' at "B", and assigning "B" again keeps them at "B".
								.VALUE = value
							End If
						End With
					End Set
				End Property
				Public ReadOnly Property TAXFABASOP_DESC() As String
					Get
						' Reads VALUE, which TAXFABASOP overwrites with the stored value whenever
						' that value changes. Like TAXFABASOP, this read creates the child row if
						' it is missing.
						Return Me.TAXFABASOPBER_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Follows the same find-or-create rule as TAXFABASOPBER_Row, applied to
				''' TAXFABASDTBER. A read creates and adds the child row when none refers to this
				''' PKEY, and with several matches only the first is used.
				''' </summary>
				Public ReadOnly Property TAXFABASDTBER_Row As TAXFABASDTBERTable.TAXFABASDTBERRow
					Get
						Dim _TAXFABASDTBERTable As TAXFABASDTBERTable = DirectCast(Me.GetSafeChildTableProperties("TAXFABASDTBER"), TAXFABASDTBERTable)
						Dim list As ModelRowCollection = _TAXFABASDTBERTable.IndexContainer.GetIndex(New ModelColumn() {_TAXFABASDTBERTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})

						If list.Count Then
							Return CType(list(0), TAXFABASDTBERTable.TAXFABASDTBERRow)
						Else
							Dim row As TAXFABASDTBERTable.TAXFABASDTBERRow = CType(_TAXFABASDTBERTable.NewRow(), TAXFABASDTBERTable.TAXFABASDTBERRow)
							' A new 32-digit "N" format GUID replaces the RowIdentifier key set by
							' InitRow.
							row.PKEY = Guid.NewGuid.ToString("N")
							row.REFPKEY = Me.PKEY
							_TAXFABASDTBERTable.AddRow(row)
							Return row
						End If

					End Get
				End Property

				Public Property TAXFABASDT() As String
					Get
						Return Me.TAXFABASDTBER_Row.VALUEDB
					End Get
					Set(value As String)
						' With evaluates TAXFABASDTBER_Row once, so both writes below go to the
						' same child row.
						With Me.TAXFABASDTBER_Row
							' Same rule as TAXFABASOP: nothing is written when the stored value is
							' unchanged. Otherwise VALUEDB and VALUE both receive the new value.
							If CommonFunctions.Compare.[String](.VALUEDB, value) = False Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property
				Public ReadOnly Property TAXFABASDT_DESC() As String
					Get
						' Reads VALUE, which TAXFABASDT overwrites whenever the stored value
						' changes. The read also creates the child row if none exists.
						Return Me.TAXFABASDTBER_Row.VALUE
					End Get
				End Property

#End Region

			End Class


		End Class

		Public Class TAXFABASOPBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

			''' <summary>
			''' Die Spalte PKEY repräsentiert die Spalte TAXFABASOPBER.PKEY
			''' der Tabelle TAXFABASOPBER
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)

			''' <summary>
			''' Die Spalte REFPKEY repräsentiert die Spalte TAXFABASOPBER.REFPKEY
			''' der Tabelle TAXFABASOPBER
			''' </summary>
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

			''' <summary>
			''' Die Spalte IDX repräsentiert die Spalte TAXFABASOPBER.IDX
			''' der Tabelle TAXFABASOPBER
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)

			''' <summary>
			''' Die Spalte VALUE repräsentiert die Spalte TAXFABASOPBER.VALUE
			''' der Tabelle TAXFABASOPBER
			''' </summary>
			Public ReadOnly VALUEColumn As ModelColumn(Of String)

			''' <summary>
			''' Die Spalte VALUEFIC repräsentiert die Spalte TAXFABASOPBER.VALUEFIC
			''' der Tabelle TAXFABASOPBER
			''' </summary>
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

			''' <summary>
			''' Die Spalte VALUEQMODE repräsentiert die Spalte TAXFABASOPBER.VALUEQMODE
			''' der Tabelle TAXFABASOPBER
			''' </summary>
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

			''' <summary>
			''' Die Spalte VALUEINFOCONDPARAM repräsentiert die Spalte TAXFABASOPBER.VALUEINFOCONDPARAM
			''' der Tabelle TAXFABASOPBER
			''' </summary>
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

			''' <summary>
			''' Die Spalte VALUEDB repräsentiert die Spalte TAXFABASOPBER.VALUEDB
			''' der Tabelle TAXFABASOPBER
			''' </summary>
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region

#Region "Constructor"
			''' <summary>
			''' Initialisiert eine neue Instanz der Klasse TAXFABASOPBERTable.
			''' </summary>
			Protected Sub New()
				' Clone uses this constructor. Its column list must stay identical to that of the
				' public constructor so that copies have the same columns.
				MyBase.New("TAXFABASOPBER")

				' Initialisierung der Spalten
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				' Hinzufügen der Spalten zur Tabellenstruktur
				AddColumns()
				InitClass()

			End Sub

			''' <summary>
			''' Initialisiert eine neue Instanz der Klasse TAXFABASOPBERTable.
			''' </summary>
			''' <param name="parentTable">Die übergeordnete Tabelle.</param>
			Public Sub New(parentTable As BV_TAXFABASOPBERView.BV_TAXFABASOPBERTable)
				' Child tables create no child tables or relations of their own. Their tie to the
				' parent is the relation on REFPKEY that the parent table declares.
				MyBase.New("TAXFABASOPBER", parentTable)

				' Initialisierung der Spalten
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				' Hinzufügen der Spalten zur Tabellenstruktur
				AddColumns()
				InitClass()

			End Sub
#End Region

#Region "Public Methods"
			''' <summary>
			''' Erstellt einen Klon der aktuellen Instanz
			''' </summary>
			''' <returns>Neue Instanz von TAXFABASOPBERTable</returns>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return Me.InitClone(New TAXFABASOPBERTable())
			End Function

			Protected Sub AddColumns()
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
				Me.Columns.Add(Me.IDXColumn)
				Me.Columns.Add(Me.VALUEColumn)
				Me.Columns.Add(Me.VALUEFICColumn)
				Me.Columns.Add(Me.VALUEQMODEColumn)
				Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(Me.VALUEDBColumn)
			End Sub
#End Region


			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Rows created through NewRow start with RowIdentifier as PKEY. The find-or-create
				' getters replace it with a GUID right after creation.
				result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

#Region "Standardmethoden"

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New TAXFABASOPBERRow(Me))
			End Function


			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(TAXFABASOPBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.StaticData
				End Get
			End Property

#End Region

			Public Class TAXFABASOPBERRow
				Inherits ObroFen.Data.ModelRow

#Region "Constructors"
				''' <summary>
				''' Initialisiert eine neue Instanz der Klasse <see cref="TAXFABASOPBERRow"/> mit der angegebenen Tabelle.
				''' Diese Funktion wird normalerweise von der TAXFABASOPBERTable aufgerufen
				''' </summary>
				''' <param name="table">Die zugehörige Tabelle, zu der diese Zeile gehört.</param>
				Public Sub New(table As TAXFABASOPBERTable)
					MyBase.New(table)
				End Sub
#End Region

#Region "Public properties"
				''' <summary>
				''' Die Eigenschaft PKEY gibt den Wert aus der Spalte TAXFABASOPBER.PKEY
				''' für diese Zeile zurück
				''' </summary>
				Public Property PKEY() As String
					Get
						' The row must belong to a TAXFABASOPBERTable. Every column property of
						' this class uses the same DirectCast.
						Return Me.Get(Of String)(DirectCast(Me._container, TAXFABASOPBERTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(Me._container, TAXFABASOPBERTable).PKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Die Eigenschaft REFPKEY gibt den Wert aus der Spalte TAXFABASOPBER.REFPKEY
				''' für diese Zeile zurück
				''' </summary>
				Public Property REFPKEY() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, TAXFABASOPBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(Me._container, TAXFABASOPBERTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Die Eigenschaft IDX gibt den Wert aus der Spalte TAXFABASOPBER.IDX
				''' für diese Zeile zurück
				''' </summary>
				Public Property IDX() As Integer
					Get
						Return Me.Get(Of Integer)(DirectCast(Me._container, TAXFABASOPBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.[Set](Of Integer)(DirectCast(Me._container, TAXFABASOPBERTable).IDXColumn, value)
					End Set
				End Property

				''' <summary>
				''' Die Eigenschaft VALUE gibt den Wert aus der Spalte TAXFABASOPBER.VALUE
				''' für diese Zeile zurück
				''' </summary>
				Public Property VALUE() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, TAXFABASOPBERTable).VALUEColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(Me._container, TAXFABASOPBERTable).VALUEColumn, value)
					End Set
				End Property

				''' <summary>
				''' Die Eigenschaft VALUEFIC gibt den Wert aus der Spalte TAXFABASOPBER.VALUEFIC
				''' für diese Zeile zurück
				''' </summary>
				Public Property VALUEFIC() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, TAXFABASOPBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(Me._container, TAXFABASOPBERTable).VALUEFICColumn, value)
					End Set
				End Property

				''' <summary>
				''' Die Eigenschaft VALUEQMODE gibt den Wert aus der Spalte TAXFABASOPBER.VALUEQMODE
				''' für diese Zeile zurück
				''' </summary>
				Public Property VALUEQMODE() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, TAXFABASOPBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(Me._container, TAXFABASOPBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				''' <summary>
				''' Die Eigenschaft VALUEINFOCONDPARAM gibt den Wert aus der Spalte TAXFABASOPBER.VALUEINFOCONDPARAM
				''' für diese Zeile zurück
				''' </summary>
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, TAXFABASOPBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(Me._container, TAXFABASOPBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' Die Eigenschaft VALUEDB gibt den Wert aus der Spalte TAXFABASOPBER.VALUEDB
				''' für diese Zeile zurück
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, TAXFABASOPBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(Me._container, TAXFABASOPBERTable).VALUEDBColumn, value)
					End Set
				End Property

#End Region

			End Class


		End Class

		Public Class TAXFABASDTBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

			''' <summary>
			''' Die Spalte PKEY repräsentiert die Spalte TAXFABASDTBER.PKEY
			''' der Tabelle TAXFABASDTBER
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)

			''' <summary>
			''' Die Spalte REFPKEY repräsentiert die Spalte TAXFABASDTBER.REFPKEY
			''' der Tabelle TAXFABASDTBER
			''' </summary>
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

			''' <summary>
			''' Die Spalte IDX repräsentiert die Spalte TAXFABASDTBER.IDX
			''' der Tabelle TAXFABASDTBER
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)

			''' <summary>
			''' Die Spalte VALUE repräsentiert die Spalte TAXFABASDTBER.VALUE
			''' der Tabelle TAXFABASDTBER
			''' </summary>
			Public ReadOnly VALUEColumn As ModelColumn(Of String)

			''' <summary>
			''' Die Spalte VALUEFIC repräsentiert die Spalte TAXFABASDTBER.VALUEFIC
			''' der Tabelle TAXFABASDTBER
			''' </summary>
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

			''' <summary>
			''' Die Spalte VALUEQMODE repräsentiert die Spalte TAXFABASDTBER.VALUEQMODE
			''' der Tabelle TAXFABASDTBER
			''' </summary>
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

			''' <summary>
			''' Die Spalte VALUEINFOCONDPARAM repräsentiert die Spalte TAXFABASDTBER.VALUEINFOCONDPARAM
			''' der Tabelle TAXFABASDTBER
			''' </summary>
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

			''' <summary>
			''' Die Spalte VALUEDB repräsentiert die Spalte TAXFABASDTBER.VALUEDB
			''' der Tabelle TAXFABASDTBER
			''' </summary>
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region

#Region "Constructor"
			''' <summary>
			''' Initialisiert eine neue Instanz der Klasse TAXFABASDTBERTable.
			''' </summary>
			Protected Sub New()
				' Clone uses this constructor. Keep its columns in step with the public
				' constructor below.
				MyBase.New("TAXFABASDTBER")

				' Initialisierung der Spalten
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				' Hinzufügen der Spalten zur Tabellenstruktur
				AddColumns()
				InitClass()

			End Sub

			''' <summary>
			''' Initialisiert eine neue Instanz der Klasse TAXFABASDTBERTable.
			''' </summary>
			''' <param name="parentTable">Die übergeordnete Tabelle.</param>
			Public Sub New(parentTable As BV_TAXFABASOPBERView.BV_TAXFABASOPBERTable)
				MyBase.New("TAXFABASDTBER", parentTable)

				' Initialisierung der Spalten
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				' Hinzufügen der Spalten zur Tabellenstruktur
				AddColumns()
				InitClass()

			End Sub
#End Region

#Region "Public Methods"
			''' <summary>
			''' Erstellt einen Klon der aktuellen Instanz
			''' </summary>
			''' <returns>Neue Instanz von TAXFABASDTBERTable</returns>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return Me.InitClone(New TAXFABASDTBERTable())
			End Function

			Protected Sub AddColumns()
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
				Me.Columns.Add(Me.IDXColumn)
				Me.Columns.Add(Me.VALUEColumn)
				Me.Columns.Add(Me.VALUEFICColumn)
				Me.Columns.Add(Me.VALUEQMODEColumn)
				Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(Me.VALUEDBColumn)
			End Sub
#End Region


			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Same key rule as TAXFABASOPBERTable: RowIdentifier first, which the parent's
				' getter then replaces with a GUID.
				result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

#Region "Standardmethoden"

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New TAXFABASDTBERRow(Me))
			End Function


			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(TAXFABASDTBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.StaticData
				End Get
			End Property

#End Region

			Public Class TAXFABASDTBERRow
				Inherits ObroFen.Data.ModelRow

#Region "Constructors"
				''' <summary>
				''' Initialisiert eine neue Instanz der Klasse <see cref="TAXFABASDTBERRow"/> mit der angegebenen Tabelle.
				''' Diese Funktion wird normalerweise von der TAXFABASDTBERTable aufgerufen
				''' </summary>
				''' <param name="table">Die zugehörige Tabelle, zu der diese Zeile gehört.</param>
				Public Sub New(table As TAXFABASDTBERTable)
					MyBase.New(table)
				End Sub
#End Region

#Region "Public properties"
				''' <summary>
				''' Die Eigenschaft PKEY gibt den Wert aus der Spalte TAXFABASDTBER.PKEY
				''' für diese Zeile zurück
				''' </summary>
				Public Property PKEY() As String
					Get
						' The row must belong to a TAXFABASDTBERTable. Every column property of
						' this class uses the same DirectCast.
						Return Me.Get(Of String)(DirectCast(Me._container, TAXFABASDTBERTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(Me._container, TAXFABASDTBERTable).PKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Die Eigenschaft REFPKEY gibt den Wert aus der Spalte TAXFABASDTBER.REFPKEY
				''' für diese Zeile zurück
				''' </summary>
				Public Property REFPKEY() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, TAXFABASDTBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(Me._container, TAXFABASDTBERTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Die Eigenschaft IDX gibt den Wert aus der Spalte TAXFABASDTBER.IDX
				''' für diese Zeile zurück
				''' </summary>
				Public Property IDX() As Integer
					Get
						Return Me.Get(Of Integer)(DirectCast(Me._container, TAXFABASDTBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.[Set](Of Integer)(DirectCast(Me._container, TAXFABASDTBERTable).IDXColumn, value)
					End Set
				End Property

				''' <summary>
				''' Die Eigenschaft VALUE gibt den Wert aus der Spalte TAXFABASDTBER.VALUE
				''' für diese Zeile zurück
				''' </summary>
				Public Property VALUE() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, TAXFABASDTBERTable).VALUEColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(Me._container, TAXFABASDTBERTable).VALUEColumn, value)
					End Set
				End Property

				''' <summary>
				''' Die Eigenschaft VALUEFIC gibt den Wert aus der Spalte TAXFABASDTBER.VALUEFIC
				''' für diese Zeile zurück
				''' </summary>
				Public Property VALUEFIC() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, TAXFABASDTBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(Me._container, TAXFABASDTBERTable).VALUEFICColumn, value)
					End Set
				End Property

				''' <summary>
				''' Die Eigenschaft VALUEQMODE gibt den Wert aus der Spalte TAXFABASDTBER.VALUEQMODE
				''' für diese Zeile zurück
				''' </summary>
				Public Property VALUEQMODE() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, TAXFABASDTBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(Me._container, TAXFABASDTBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				''' <summary>
				''' Die Eigenschaft VALUEINFOCONDPARAM gibt den Wert aus der Spalte TAXFABASDTBER.VALUEINFOCONDPARAM
				''' für diese Zeile zurück
				''' </summary>
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, TAXFABASDTBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(Me._container, TAXFABASDTBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' Die Eigenschaft VALUEDB gibt den Wert aus der Spalte TAXFABASDTBER.VALUEDB
				''' für diese Zeile zurück
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, TAXFABASDTBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(Me._container, TAXFABASDTBERTable).VALUEDBColumn, value)
					End Set
				End Property

#End Region

			End Class


		End Class

		Partial Public Class BV_TAXFABASOPBERRowView
			Inherits ObroFen.Data.ModelRowView

			''' <summary>
			''' Die Eigenschaft TAXFABASOPBER_VALUE gibt den Wert aus der Spalte TAXFABASOPBER.VALUE
			''' für diese Zeile zurück
			''' </summary>
			<DisplayName("TAXFABASOPBER_DESC")>
			Public Property TAXFABASOPBER_VALUE() As String
				Get
					' The DisplayName "TAXFABASOPBER_DESC" mirrors TAXFABASOP_DESC on the table
					' row, which reads this same VALUE column.
					Return Me.[Get](Of String)(DirectCast(Me._container, BV_TAXFABASOPBERView).TAXFABASOPBER_VALUEColumn)
				End Get
				Set(value As String)
					' This writes through the view column to TAXFABASOPBER.VALUE only; VALUEDB is
					' not touched.
					Me.Set(Of String)(DirectCast(Me._container, BV_TAXFABASOPBERView).TAXFABASOPBER_VALUEColumn, value)
				End Set
			End Property

			''' <summary>
			''' Die Eigenschaft TAXFABASOPBER_VALUEFIC gibt den Wert aus der Spalte TAXFABASOPBER.VALUEFIC
			''' für diese Zeile zurück
			''' </summary>
			<DisplayName("TAXFABASOPBER_VALUEFIC")>
			Public Property TAXFABASOPBER_VALUEFIC() As String
				Get
					Return Me.[Get](Of String)(DirectCast(Me._container, BV_TAXFABASOPBERView).TAXFABASOPBER_VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(Me._container, BV_TAXFABASOPBERView).TAXFABASOPBER_VALUEFICColumn, value)
				End Set
			End Property

			''' <summary>
			''' Die Eigenschaft TAXFABASOPBER_VALUEQMODE gibt den Wert aus der Spalte TAXFABASOPBER.VALUEQMODE
			''' für diese Zeile zurück
			''' </summary>
			<DisplayName("TAXFABASOPBER_VALUEQMODE")>
			Public Property TAXFABASOPBER_VALUEQMODE() As String
				Get
					Return Me.[Get](Of String)(DirectCast(Me._container, BV_TAXFABASOPBERView).TAXFABASOPBER_VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(Me._container, BV_TAXFABASOPBERView).TAXFABASOPBER_VALUEQMODEColumn, value)
				End Set
			End Property

			''' <summary>
			''' Die Eigenschaft TAXFABASOPBER_VALUEINFOCONDPARAM gibt den Wert aus der Spalte TAXFABASOPBER.VALUEINFOCONDPARAM
			''' für diese Zeile zurück
			''' </summary>
			<DisplayName("TAXFABASOPBER_VALUEINFOCONDPARAM")>
			Public Property TAXFABASOPBER_VALUEINFOCONDPARAM() As String
				Get
					Return Me.[Get](Of String)(DirectCast(Me._container, BV_TAXFABASOPBERView).TAXFABASOPBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(Me._container, BV_TAXFABASOPBERView).TAXFABASOPBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' Die Eigenschaft TAXFABASOPBER_VALUEDB gibt den Wert aus der Spalte TAXFABASOPBER.VALUEDB
			''' für diese Zeile zurück
			''' </summary>
			<DisplayName("TAXFABASOPBER")>
			Public Property TAXFABASOPBER_VALUEDB() As String
				Get
					' The DisplayName "TAXFABASOPBER" labels the stored VALUEDB column, which the
					' table row exposes as TAXFABASOP.
					Return Me.[Get](Of String)(DirectCast(Me._container, BV_TAXFABASOPBERView).TAXFABASOPBER_VALUEDBColumn)
				End Get
				Set(value As String)
					' Writes only VALUEDB. Unlike TAXFABASOP on the table row, it does not copy
					' the value into VALUE.
					Me.Set(Of String)(DirectCast(Me._container, BV_TAXFABASOPBERView).TAXFABASOPBER_VALUEDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' Die Eigenschaft TAXFABASDTBER_VALUE gibt den Wert aus der Spalte TAXFABASDTBER.VALUE
			''' für diese Zeile zurück
			''' </summary>
			<DisplayName("TAXFABASDTBER_DESC")>
			Public Property TAXFABASDTBER_VALUE() As String
				Get
					' The DisplayName "TAXFABASDTBER_DESC" matches TAXFABASDT_DESC, which reads
					' this same VALUE column.
					Return Me.[Get](Of String)(DirectCast(Me._container, BV_TAXFABASOPBERView).TAXFABASDTBER_VALUEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(Me._container, BV_TAXFABASOPBERView).TAXFABASDTBER_VALUEColumn, value)
				End Set
			End Property

			''' <summary>
			''' Die Eigenschaft TAXFABASDTBER_VALUEFIC gibt den Wert aus der Spalte TAXFABASDTBER.VALUEFIC
			''' für diese Zeile zurück
			''' </summary>
			<DisplayName("TAXFABASDTBER_VALUEFIC")>
			Public Property TAXFABASDTBER_VALUEFIC() As String
				Get
					Return Me.[Get](Of String)(DirectCast(Me._container, BV_TAXFABASOPBERView).TAXFABASDTBER_VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(Me._container, BV_TAXFABASOPBERView).TAXFABASDTBER_VALUEFICColumn, value)
				End Set
			End Property

			''' <summary>
			''' Die Eigenschaft TAXFABASDTBER_VALUEQMODE gibt den Wert aus der Spalte TAXFABASDTBER.VALUEQMODE
			''' für diese Zeile zurück
			''' </summary>
			<DisplayName("TAXFABASDTBER_VALUEQMODE")>
			Public Property TAXFABASDTBER_VALUEQMODE() As String
				Get
					Return Me.[Get](Of String)(DirectCast(Me._container, BV_TAXFABASOPBERView).TAXFABASDTBER_VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(Me._container, BV_TAXFABASOPBERView).TAXFABASDTBER_VALUEQMODEColumn, value)
				End Set
			End Property

			''' <summary>
			''' Die Eigenschaft TAXFABASDTBER_VALUEINFOCONDPARAM gibt den Wert aus der Spalte TAXFABASDTBER.VALUEINFOCONDPARAM
			''' für diese Zeile zurück
			''' </summary>
			<DisplayName("TAXFABASDTBER_VALUEINFOCONDPARAM")>
			Public Property TAXFABASDTBER_VALUEINFOCONDPARAM() As String
				Get
					Return Me.[Get](Of String)(DirectCast(Me._container, BV_TAXFABASOPBERView).TAXFABASDTBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(Me._container, BV_TAXFABASOPBERView).TAXFABASDTBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' Die Eigenschaft TAXFABASDTBER_VALUEDB gibt den Wert aus der Spalte TAXFABASDTBER.VALUEDB
			''' für diese Zeile zurück
			''' </summary>
			<DisplayName("TAXFABASDTBER")>
			Public Property TAXFABASDTBER_VALUEDB() As String
				Get
					' The DisplayName "TAXFABASDTBER" labels VALUEDB, which the table row exposes
					' as TAXFABASDT.
					Return Me.[Get](Of String)(DirectCast(Me._container, BV_TAXFABASOPBERView).TAXFABASDTBER_VALUEDBColumn)
				End Get
				Set(value As String)
					' Like TAXFABASOPBER_VALUEDB, this writes only VALUEDB and leaves VALUE as it
					' was.
					Me.Set(Of String)(DirectCast(Me._container, BV_TAXFABASOPBERView).TAXFABASDTBER_VALUEDBColumn, value)
				End Set
			End Property


		End Class

	End Class

End Namespace
