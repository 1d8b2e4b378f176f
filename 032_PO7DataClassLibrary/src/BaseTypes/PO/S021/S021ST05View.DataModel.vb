Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Validation
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Server

Namespace BaseTypes.PO.S021
''' <summary>Ansicht für Tabelle ST05 </summary>
Partial Public Class S021ST05View
	Inherits ObroFen.Data.Specialized.ModelView
	''' <summary>Initialisiert eine Instanz der <see cref="S021ST05View">Komponenten-Ansicht</see> als Stammansicht der Komponente. </summary>
	''' <param name="mt">Kopf-Tabelle des Dokuments, das instanziert werden soll. </param>
	Public Sub New(mt As S021ST05Table)
		' Every constructor passes the same view name, so root and child views of this type share
		' one identity.
		MyBase.New("S021_S021ST05", mt)
	End Sub

	''' <summary>Initialisiert eine Instanz der <see cref="S021ST05View">Komponenten-Ansicht</see> als Tochteransicht einer Zeile. </summary>
	''' <param name="parentRow">Übergeordnete Zeile, die die Blattansicht aufruft. </param>
	''' <param name="relation">Beziehung zur übergeordneten Zeile. Immer eine Rechenregel zur Ermittlung einer Datensatzliste. </param>
	Public Sub New(parentRow As S021View.S021RowView, relation As ModelRelation)
		' Child views are bound to the parent row through the relation. The four overloads differ
		' only in the parent row type they accept.
		MyBase.New("S021_S021ST05", parentRow, relation)
	End Sub
	''' <summary>Initialisiert eine Instanz der <see cref="S021ST05View">Komponenten-Ansicht</see> als Tochteransicht einer Zeile. </summary>
	''' <param name="parentRow">Übergeordnete Zeile, die die Blattansicht aufruft. </param>
	''' <param name="relation">Beziehung zur übergeordneten Zeile. Immer eine Rechenregel zur Ermittlung einer Datensatzliste. </param>
	Public Sub New(parentRow As S021View.S021Table.S021Row, relation As ModelRelation)
		MyBase.New("S021_S021ST05", parentRow, relation)
	End Sub
	''' <summary>Initialisiert eine Instanz der <see cref="S021ST05View">Komponenten-Ansicht</see> als Tochteransicht einer Zeile. </summary>
	''' <param name="parentRow">Übergeordnete Zeile, die die Blattansicht aufruft. </param>
	''' <param name="relation">Beziehung zur übergeordneten Zeile. Immer eine Rechenregel zur Ermittlung einer Datensatzliste. </param>
	Public Sub New(parentRow As S021ST05RowView, relation As ModelRelation)
		MyBase.New("S021_S021ST05", parentRow, relation)
	End Sub
	''' <summary>Initialisiert eine Instanz der <see cref="S021ST05View">Komponenten-Ansicht</see> als Tochteransicht einer Zeile. </summary>
	''' <param name="parentRow">Übergeordnete Zeile, die die Blattansicht aufruft. </param>
	''' <param name="relation">Beziehung zur übergeordneten Zeile. Immer eine Rechenregel zur Ermittlung einer Datensatzliste. </param>
	Public Sub New(parentRow As S021ST05Table.S021ST05Row, relation As ModelRelation)
		MyBase.New("S021_S021ST05", parentRow, relation)
	End Sub

	''' <summary>Erzeugt die Spalten in der Ansicht. </summary>
	Protected Overrides Sub CreateColumns()
		' The keys "S021ST05" and "TXTID" must match the names given to the table constructors.
		' DirectCast throws if the entry holds another table type.
		Dim parentTable As S021ST05Table = DirectCast(_tables.Value("S021ST05"), S021ST05Table)
		Dim childTable1 As TXTIDTable = DirectCast(_tables.Value("TXTID"), TXTIDTable)

		' Each view column wraps a source column. Child columns take the prefix "TXTID_" plus the
		' child column name, e.g. "TXTID_" + "VALUE" gives "TXTID_VALUE".
		_TXTVALUEColumn = New ModelColumn(Of String, String)("TXTVALUE", parentTable.TXTVALUEColumn)
		Columns.Add(_TXTVALUEColumn)
		' The row view casts these fields to ModelColumn(Of String), so they must be created here
		' before any row view reads or writes a value.
		_TXTID_VALUEColumn = New ModelColumn(Of String, String)("TXTID_VALUE", childTable1.VALUEColumn)
		Columns.Add(_TXTID_VALUEColumn)
		_TXTID_VALUEFICColumn = New ModelColumn(Of String, String)("TXTID_VALUEFIC", childTable1.VALUEFICColumn)
		Columns.Add(_TXTID_VALUEFICColumn)
		_TXTID_VALUEQMODEColumn = New ModelColumn(Of String, String)("TXTID_VALUEQMODE", childTable1.VALUEQMODEColumn)
		Columns.Add(_TXTID_VALUEQMODEColumn)
		_TXTID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TXTID_VALUEINFOCONDPARAM", childTable1.VALUEINFOCONDPARAMColumn)
		Columns.Add(_TXTID_VALUEINFOCONDPARAMColumn)
		_TXTID_VALUEDBColumn = New ModelColumn(Of String, String)("TXTID_VALUEDB", childTable1.VALUEDBColumn)
		Columns.Add(_TXTID_VALUEDBColumn)

	End Sub
	Protected _TXTVALUEColumn As ModelColumn(Of String, String)

	'''<summary>Spaltenverweis </summary>
	Public ReadOnly Property TXTVALUEColumn() As ModelColumn(Of String, String)
		Get
			Return _TXTVALUEColumn
		End Get
	End Property
	Protected _TXTID_VALUEColumn As ModelColumn(Of String, String)

	'''<summary>Spaltenverweis </summary>
	Public ReadOnly Property TXTID_VALUEColumn() As ModelColumn(Of String, String)
		Get
			Return _TXTID_VALUEColumn
		End Get
	End Property
	Protected _TXTID_VALUEFICColumn As ModelColumn(Of String, String)

	'''<summary>Spaltenverweis </summary>
	Public ReadOnly Property TXTID_VALUEFICColumn() As ModelColumn(Of String, String)
		Get
			Return _TXTID_VALUEFICColumn
		End Get
	End Property
	Protected _TXTID_VALUEQMODEColumn As ModelColumn(Of String, String)

	'''<summary>Spaltenverweis </summary>
	Public ReadOnly Property TXTID_VALUEQMODEColumn() As ModelColumn(Of String, String)
		Get
			Return _TXTID_VALUEQMODEColumn
		End Get
	End Property
	Protected _TXTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

	'''<summary>Spaltenverweis </summary>
	Public ReadOnly Property TXTID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
		Get
			Return _TXTID_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Protected _TXTID_VALUEDBColumn As ModelColumn(Of String, String)

	'''<summary>Spaltenverweis </summary>
	Public ReadOnly Property TXTID_VALUEDBColumn() As ModelColumn(Of String, String)
		Get
			Return _TXTID_VALUEDBColumn
		End Get
	End Property

	''' <summary>
	''' The inner row must be an S021ST05Row; any other row type makes DirectCast throw.
	''' </summary>
	Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
		Return New S021ST05RowView(Me, DirectCast(innerRow, S021ST05Table.S021ST05Row))
	End Function

	''' <summary>Gibt den Zeilentyp zurück, der von der Ansicht repräsentiert wird. </summary>
	''' <value></value>
	Public Overrides ReadOnly Property RowType() As System.Type
		Get
			Return GetType(S021ST05RowView)
		End Get
	End Property
	''' <summary>Beschreibt die mit der Blattansicht verbundene Tabelle. </summary>
	Public Class S021ST05Table
		Inherits ObroFen.Data.Specialized.ModelTable
		'''<summary>Spaltenverweis </summary>
		Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
		'''<summary>Spaltenverweis </summary>
		Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER")
		'''<summary>Spaltenverweis </summary>
		Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER")
		'''<summary>Spaltenverweis </summary>
		Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
		'''<summary>Spaltenverweis </summary>
		Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
		'''<summary>Spaltenverweis </summary>
		Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
		'''<summary>Spaltenverweis </summary>
		Public ReadOnly TXTVALUEColumn As New ModelColumn(Of String)("TXTVALUE")

		''' <summary>Konstruktor für statische oder dynamische Definition der Tabelle als Stammtabelle. </summary>
		Protected Sub New()
			' Root form: adds only the columns. It creates no TXTID child table and no relation.
			' Clone uses this constructor.
			MyBase.New("S021ST05")
			AddColumns()

			InitClass()
		End Sub

		''' <summary>Konstruktor für statische oder dynamische Definition der Tabelle als Tochtertabelle. </summary>
		Public Sub New(parentTable As S021View.S021Table)
			MyBase.New("S021ST05", parentTable)
			AddColumns()

			' The child table must exist before the relation below, because Me.Column("TXTID",
			' "REFPKEY") looks it up by name.
			CreateChildTables()

			' Links this table's PKEY to TXTID.REFPKEY. TXTID_Row relies on this pairing when it
			' searches the REFPKEY index.
			CreateRelation("S021ST05_TXTID", Columns.Column("PKEY"), Me.Column("TXTID", "REFPKEY"), True)


			InitClass()
		End Sub

		'''<summary>Konstruiert eine Kopie der Tabelle. </summary>
		'''<remarks>Das Klonen erzeugt eine leere Kopie der Tabelle mit allen Spalten, Relationen und Constraints.
		'''Die Daten werden nicht an die Kopie übertragen. </remarks>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' The copy is built with the parameterless constructor, so it gets only what that
			' constructor sets up.
			Return InitClone(New S021ST05Table())
		End Function

		''' <summary>Fügt alle Spalten an die Tabelle an. </summary>
		Protected Sub AddColumns()
			Columns.Add(PKEYColumn)
			Columns.Add(USERDATZUIDBERColumn)
			Columns.Add(USERDATAENIDBERColumn)
			Columns.Add(REFPKEYColumn)
			Columns.Add(REFPKEYMAINColumn)
			Columns.Add(IDXColumn)
			Columns.Add(TXTVALUEColumn)
		End Sub
		''' <summary>Erzeugt und bindet die Tochtertabellen an. </summary>
		Protected Overridable Sub CreateChildTables()
			' The table is created with this table as its parent. The relation in the constructor
			' finds it by the name "TXTID".
			Dim childTable1 As New TXTIDTable(Me)

		End Sub


		'''<summary>Erstellt für diesen Tabellentyp ein generisches View-Objekt. Überschreibt die Methode der Basisklasse, damit &lt;Datentabelle&gt;.Create(&lt;Elternkontext&gt;) das typisierte View-Objekt erzeugt. </summary>
		Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
			' A missing parent row yields a root view, and parentRelation is ignored. Parent types
			' not listed fall through to the base implementation.
			If parentRow Is Nothing Then
				Return New S021ST05View(Me)
			End If
			If TypeOf parentRow Is S021View.S021RowView Then
				Return New S021ST05View(DirectCast(parentRow, S021View.S021RowView), parentRelation)
			End If
			If TypeOf parentRow Is S021View.S021Table.S021Row Then
				Return New S021ST05View(DirectCast(parentRow, S021View.S021Table.S021Row), parentRelation)
			End If
			If TypeOf parentRow Is S021ST05View.S021ST05RowView Then
				Return New S021ST05View(DirectCast(parentRow, S021ST05View.S021ST05RowView), parentRelation)
			End If
			If TypeOf parentRow Is S021ST05View.S021ST05Table.S021ST05Row Then
				Return New S021ST05View(DirectCast(parentRow, S021ST05View.S021ST05Table.S021ST05Row), parentRelation)
			End If
			Return MyBase.CreateView(parentRelation, parentRow)
		End Function


		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Every new row gets its row identifier as primary key before it is returned.
			result(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function
		''' <summary>Erzeugt eine neue Instanz einer Tabellenzeile. </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New S021ST05Row(Me))
		End Function
		''' <summary>Gibt den Zeilentyp zurück, der von dieser Tabelle repräsentiert wird. </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(S021ST05Row)
			End Get
		End Property
		''' <summary>
		''' Gibt einen Tabellentypen zurück, der diese Tabelle identifiziert.
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
			Get
				' This table reports DATA_ENTRY_TAB, while its TXTID child reports
				' DATA_ENTRY_TAB_ATTR.
				Return PatConstants.enumTableKind.DATA_ENTRY_TAB
			End Get
		End Property

		''' <summary>Beschreibt eine Zeile der Tabelle. </summary>
		Public Class S021ST05Row
			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As S021ST05Table)
				MyBase.New(table)
			End Sub

			#Region "Properties"
			'''<summary>Zugriff auf Spaltenwert</summary>
			Public Property PKEY() As String
				Get
					Return Me.Get(DirectCast(_container, S021ST05Table).PKEYColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, S021ST05Table).PKEYColumn, Value)
				End Set
			End Property

			'''<summary>Zugriff auf Spaltenwert</summary>
			Public Property USERDATZUIDBER() As String
				Get
					Return Me.Get(DirectCast(_container, S021ST05Table).USERDATZUIDBERColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, S021ST05Table).USERDATZUIDBERColumn, Value)
				End Set
			End Property

			'''<summary>Zugriff auf Spaltenwert</summary>
			Public Property USERDATAENIDBER() As String
				Get
					Return Me.Get(DirectCast(_container, S021ST05Table).USERDATAENIDBERColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, S021ST05Table).USERDATAENIDBERColumn, Value)
				End Set
			End Property

			'''<summary>Zugriff auf Spaltenwert</summary>
			Public Property REFPKEY() As String
				Get
					Return Me.Get(DirectCast(_container, S021ST05Table).REFPKEYColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, S021ST05Table).REFPKEYColumn, Value)
				End Set
			End Property

			'''<summary>Zugriff auf Spaltenwert</summary>
			Public Property REFPKEYMAIN() As String
				Get
					Return Me.Get(DirectCast(_container, S021ST05Table).REFPKEYMAINColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, S021ST05Table).REFPKEYMAINColumn, Value)
				End Set
			End Property

			'''<summary>Zugriff auf Spaltenwert</summary>
			Public Property IDX() As Integer
				Get
					Return Me.Get(DirectCast(_container, S021ST05Table).IDXColumn)
				End Get
				Set(ByVal Value As Integer)
					Me.Set(DirectCast(_container, S021ST05Table).IDXColumn, Value)
				End Set
			End Property

			'''<summary>Zugriff auf Spaltenwert</summary>
			Public Property TXTVALUE() As String
				Get
					Return Me.Get(DirectCast(_container, S021ST05Table).TXTVALUEColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, S021ST05Table).TXTVALUEColumn, Value)
				End Set
			End Property

			''' <summary>
			''' Reading this property can change data. If no TXTID row has REFPKEY equal to this
			''' row's PKEY, a new one is created and added, so TXTID and TXTID_DESC have the same
			''' effect.
			''' </summary>
			Public ReadOnly Property TXTID_Row As TXTIDTable.TXTIDRow
				Get
					Dim childTable As TXTIDTable = DirectCast(GetSafeChildTableProperties("TXTID"), TXTIDTable)

					' Looks up child rows through the REFPKEY index, keyed by this row's current
					' PKEY. Changing PKEY afterwards breaks the link to rows already created.
					Dim relatedRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
					' When several child rows share the key, only the first one the index returns
					' is used and the rest are ignored.
					If relatedRows.Count <> 0 Then
						Return DirectCast(relatedRows(0), TXTIDTable.TXTIDRow)
					End If

					Dim newRow As TXTIDTable.TXTIDRow = DirectCast(childTable.NewRow, TXTIDTable.TXTIDRow)
					' Replaces the key that InitRow set with a new GUID in "N" form: 32 hex digits
					' without hyphens.
					newRow.PKEY = System.Guid.NewGuid.ToString("N")
					newRow.REFPKEY = PKEY
					' The row is added before it is returned, so the next read finds it through
					' the index instead of creating another.
					childTable.AddRow(newRow)

					Return newRow
				End Get
			End Property


			Public Property TXTID As String
				Get
					' Returns VALUEDB, not VALUE. A missing child row is created first, so the
					' result is never read from Nothing.
					Return TXTID_Row.VALUEDB
				End Get
				Set(value As String)
					Dim row = TXTID_Row
					' Writes only when the value differs according to Compare.String. Assigning an
					' equal value leaves both columns untouched.
					If Not Compare.String.Invoke(row.VALUEDB, value) Then
						row.VALUEDB = value
						' VALUE receives the same text as VALUEDB, so the description equals the
						' stored id until VALUE is set separately.
						row.VALUE = value
					End If
				End Set
			End Property

			Public ReadOnly Property TXTID_DESC As String
				Get
					' Returns VALUE. Like TXTID, reading it creates the child row when none
					' exists.
					Return TXTID_Row.VALUE
				End Get
			End Property


			#End Region
		End Class
	End Class
	''' <summary>Beschreibt die mit der Blattansicht verbundene Tabelle. </summary>
	Public Class TXTIDTable
		Inherits ObroFen.Data.Specialized.ModelTable
		'''<summary>Spaltenverweis </summary>
		Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
		'''<summary>Spaltenverweis </summary>
		Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
		'''<summary>Spaltenverweis </summary>
		Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
		'''<summary>Spaltenverweis </summary>
		Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
		'''<summary>Spaltenverweis </summary>
		Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
		'''<summary>Spaltenverweis </summary>
		Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
		'''<summary>Spaltenverweis </summary>
		Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
		'''<summary>Spaltenverweis </summary>
		Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

		''' <summary>Konstruktor für statische oder dynamische Definition der Tabelle als Stammtabelle. </summary>
		Protected Sub New()
			' Root form: adds only the columns, without a parent table. Clone uses this
			' constructor.
			MyBase.New("TXTID")
			AddColumns()

			InitClass()
		End Sub

		''' <summary>Konstruktor für statische oder dynamische Definition der Tabelle als Tochtertabelle. </summary>
		Public Sub New(parentTable As S021ST05Table)
			MyBase.New("TXTID", parentTable)
			AddColumns()


			InitClass()
		End Sub

		'''<summary>Konstruiert eine Kopie der Tabelle. </summary>
		'''<remarks>Das Klonen erzeugt eine leere Kopie der Tabelle mit allen Spalten, Relationen und Constraints.
		'''Die Daten werden nicht an die Kopie übertragen. </remarks>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New TXTIDTable())
		End Function

		''' <summary>Fügt alle Spalten an die Tabelle an. </summary>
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
		''' Same key rule as the parent table: the row identifier becomes the primary key. TXTID_Row
		''' then overwrites it with a GUID.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function
		''' <summary>Erzeugt eine neue Instanz einer Tabellenzeile. </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New TXTIDRow(Me))
		End Function
		''' <summary>Gibt den Zeilentyp zurück, der von dieser Tabelle repräsentiert wird. </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(TXTIDRow)
			End Get
		End Property
		''' <summary>
		''' Gibt einen Tabellentypen zurück, der diese Tabelle identifiziert.
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.DATA_ENTRY_TAB_ATTR
			End Get
		End Property

		''' <summary>Beschreibt eine Zeile der Tabelle. </summary>
		Public Class TXTIDRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As TXTIDTable)
				MyBase.New(table)
			End Sub

			#Region "Properties"
			'''<summary>Zugriff auf Spaltenwert</summary>
			Public Property PKEY() As String
				Get
					Return Me.Get(DirectCast(_container, TXTIDTable).PKEYColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, TXTIDTable).PKEYColumn, Value)
				End Set
			End Property

			'''<summary>Zugriff auf Spaltenwert</summary>
			Public Property REFPKEY() As String
				Get
					Return Me.Get(DirectCast(_container, TXTIDTable).REFPKEYColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, TXTIDTable).REFPKEYColumn, Value)
				End Set
			End Property

			'''<summary>Zugriff auf Spaltenwert</summary>
			Public Property IDX() As Integer
				Get
					Return Me.Get(DirectCast(_container, TXTIDTable).IDXColumn)
				End Get
				Set(ByVal Value As Integer)
					Me.Set(DirectCast(_container, TXTIDTable).IDXColumn, Value)
				End Set
			End Property

			'''<summary>Zugriff auf Spaltenwert</summary>
			Public Property VALUE() As String
				Get
					Return Me.Get(DirectCast(_container, TXTIDTable).VALUEColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, TXTIDTable).VALUEColumn, Value)
				End Set
			End Property

			'''<summary>Zugriff auf Spaltenwert</summary>
			Public Property VALUEFIC() As String
				Get
					Return Me.Get(DirectCast(_container, TXTIDTable).VALUEFICColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, TXTIDTable).VALUEFICColumn, Value)
				End Set
			End Property

			'''<summary>Zugriff auf Spaltenwert</summary>
			Public Property VALUEQMODE() As String
				Get
					Return Me.Get(DirectCast(_container, TXTIDTable).VALUEQMODEColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, TXTIDTable).VALUEQMODEColumn, Value)
				End Set
			End Property

			'''<summary>Zugriff auf Spaltenwert</summary>
			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(DirectCast(_container, TXTIDTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, TXTIDTable).VALUEINFOCONDPARAMColumn, Value)
				End Set
			End Property

			'''<summary>Zugriff auf Spaltenwert</summary>
			Public Property VALUEDB() As String
				Get
					Return Me.Get(DirectCast(_container, TXTIDTable).VALUEDBColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, TXTIDTable).VALUEDBColumn, Value)
				End Set
			End Property


			#End Region
		End Class
	End Class
	''' <summary>Beschreibt eine Zeile der Blattansicht. </summary>
	Partial Public Class S021ST05RowView
		Inherits ModelRowView
		'''<summary>Zugriff auf Spaltenwert</summary>
		<System.ComponentModel.DisplayName("TXTVALUE")>
		Public Property TXTVALUE() As String
			Get
				Return Me.Get(DirectCast(DirectCast(_container, S021ST05View).TXTVALUEColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				Me.Set(DirectCast(DirectCast(_container, S021ST05View).TXTVALUEColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		'''<summary>Zugriff auf Spaltenwert</summary>
		<System.ComponentModel.DisplayName("TXTID_DESC")>
		Public Property TXTID_VALUE() As String
			Get
				Return Me.Get(DirectCast(DirectCast(_container, S021ST05View).TXTID_VALUEColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				' Writes VALUE only. VALUEDB is not changed, unlike the row's TXTID setter, which
				' writes both.
				Me.Set(DirectCast(DirectCast(_container, S021ST05View).TXTID_VALUEColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		'''<summary>Zugriff auf Spaltenwert</summary>
		<System.ComponentModel.DisplayName("TXTID_VALUEFIC")>
		Public Property TXTID_VALUEFIC() As String
			Get
				Return Me.Get(DirectCast(DirectCast(_container, S021ST05View).TXTID_VALUEFICColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				Me.Set(DirectCast(DirectCast(_container, S021ST05View).TXTID_VALUEFICColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		'''<summary>Zugriff auf Spaltenwert</summary>
		<System.ComponentModel.DisplayName("TXTID_VALUEQMODE")>
		Public Property TXTID_VALUEQMODE() As String
			Get
				Return Me.Get(DirectCast(DirectCast(_container, S021ST05View).TXTID_VALUEQMODEColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				Me.Set(DirectCast(DirectCast(_container, S021ST05View).TXTID_VALUEQMODEColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		'''<summary>Zugriff auf Spaltenwert</summary>
		<System.ComponentModel.DisplayName("TXTID_VALUEINFOCONDPARAM")>
		Public Property TXTID_VALUEINFOCONDPARAM() As String
			Get
				Return Me.Get(DirectCast(DirectCast(_container, S021ST05View).TXTID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				Me.Set(DirectCast(DirectCast(_container, S021ST05View).TXTID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		'''<summary>Zugriff auf Spaltenwert</summary>
		<System.ComponentModel.DisplayName("TXTID")>
		Public Property TXTID_VALUEDB() As String
			Get
				Return Me.Get(DirectCast(DirectCast(_container, S021ST05View).TXTID_VALUEDBColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				' Writes VALUEDB only. VALUE is not mirrored here as it is in the row's TXTID
				' setter.
				Me.Set(DirectCast(DirectCast(_container, S021ST05View).TXTID_VALUEDBColumn, ModelColumn(Of String)), value)
			End Set
		End Property

	End Class

End Class


End Namespace
