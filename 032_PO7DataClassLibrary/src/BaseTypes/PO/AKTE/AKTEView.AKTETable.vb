' Defines the typed table for "AKTE" records inside AKTEView, plus its row type. Two constructors
' register the typed column fields. The document-bound constructor also builds 37 child tables and
' links each one to this table's PKEY through a relation named "AKTE_<child>" on that child's
' REFPKEY column. NewRow wraps a fresh AKTERow and passes it through InitRow, which sets its
' primary key to the base class's initial value. AKTERow reads and writes each column through the
' matching field of its AKTETable container, and finds child rows by looking up this row's PKEY in
' the child table's REFPKEY index.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.PO.AKTE

Partial Public Class AKTEView

	Inherits ObroFen.Data.Specialized.ModelView

	Partial Public Class AKTETable

		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' PKEY is the only column flagged IsPKey. It is also the parent side of every relation the
		''' document-bound constructor creates, so child rows point at a record through this value.
		''' </summary>
		Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
		Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
		''' <summary>
		''' Short and Integer columns get 0 as their second constructor argument, while String and
		''' Date columns get Nothing.
		''' </summary>
		Public ReadOnly PATTERNColumn As New ModelColumn(Of Short)("PATTERN", 0)
		Public ReadOnly OTHERSIGNColumn As New ModelColumn(Of String)("OTHERSIGN", Nothing)
		Public ReadOnly ORDERDATEColumn As New ModelColumn(Of Date)("ORDERDATE", Nothing)
		Public ReadOnly STATUSAKTDATColumn As New ModelColumn(Of Date)("STATUSAKTDAT", Nothing)
		Public ReadOnly STATUSSACHDATColumn As New ModelColumn(Of Date)("STATUSSACHDAT", Nothing)
		Public ReadOnly STATUSTXDATColumn As New ModelColumn(Of Date)("STATUSTXDAT", Nothing)
		Public ReadOnly LAGORTDATColumn As New ModelColumn(Of Date)("LAGORTDAT", Nothing)
		Public ReadOnly STANDORTDATColumn As New ModelColumn(Of Date)("STANDORTDAT", Nothing)
		Public ReadOnly NAMEAGANColumn As New ModelColumn(Of String)("NAMEAGAN", Nothing)
		Public ReadOnly VERNICHTJAHRColumn As New ModelColumn(Of Date)("VERNICHTJAHR", Nothing)
		Public ReadOnly STATUSTXINFOColumn As New ModelColumn(Of String)("STATUSTXINFO", Nothing)
		Public ReadOnly PRIOMANUELLColumn As New ModelColumn(Of Short)("PRIOMANUELL", 0)
		Public ReadOnly ANZAHLPRIOColumn As New ModelColumn(Of Integer)("ANZAHLPRIO", 0)
		Public ReadOnly LEITKLASSEColumn As New ModelColumn(Of String)("LEITKLASSE", Nothing)
		Public ReadOnly SENIOMANUELLColumn As New ModelColumn(Of Short)("SENIOMANUELL", 0)
		Public ReadOnly ANZAHLSENIOColumn As New ModelColumn(Of Integer)("ANZAHLSENIO", 0)
		Public ReadOnly NAMEAGANMANUELLColumn As New ModelColumn(Of Short)("NAMEAGANMANUELL", 0)

		''' <summary>
		''' Clone uses this constructor. It adds the columns and runs InitClass but builds no child
		''' tables and no relations.
		''' </summary>
		Protected Sub New()
			MyBase.New("AKTE")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' The order matters. AddColumns must run first because each relation looks up this table's
		''' "PKEY" column, and CreateChildTables must follow because every relation names a child
		''' table that it constructs.
		''' </summary>
		Public Sub New(document As AKTEDocument)
			MyBase.New("AKTE", document)
			AddColumns()
			CreateChildTables()
			' Each relation pairs this table's PKEY with the REFPKEY column of the child table of
			' the same name, and all 37 pass True as the last argument.
			CreateRelation("AKTE_AKTEST10", Me.Columns.Column("PKEY"), Me.Column("AKTEST10", "REFPKEY"), True)
			CreateRelation("AKTE_AKTEST11", Me.Columns.Column("PKEY"), Me.Column("AKTEST11", "REFPKEY"), True)
			CreateRelation("AKTE_AKTEST05", Me.Columns.Column("PKEY"), Me.Column("AKTEST05", "REFPKEY"), True)
			CreateRelation("AKTE_AKTEST04", Me.Columns.Column("PKEY"), Me.Column("AKTEST04", "REFPKEY"), True)
			CreateRelation("AKTE_AKTEST06", Me.Columns.Column("PKEY"), Me.Column("AKTEST06", "REFPKEY"), True)
			CreateRelation("AKTE_AKTEST12", Me.Columns.Column("PKEY"), Me.Column("AKTEST12", "REFPKEY"), True)
			CreateRelation("AKTE_AKTEST03", Me.Columns.Column("PKEY"), Me.Column("AKTEST03", "REFPKEY"), True)
			CreateRelation("AKTE_AKTEST09", Me.Columns.Column("PKEY"), Me.Column("AKTEST09", "REFPKEY"), True)
			CreateRelation("AKTE_AKTEST13", Me.Columns.Column("PKEY"), Me.Column("AKTEST13", "REFPKEY"), True)
			CreateRelation("AKTE_AKTEST08", Me.Columns.Column("PKEY"), Me.Column("AKTEST08", "REFPKEY"), True)
			CreateRelation("AKTE_AKTEST02", Me.Columns.Column("PKEY"), Me.Column("AKTEST02", "REFPKEY"), True)
			CreateRelation("AKTE_AKTEST01", Me.Columns.Column("PKEY"), Me.Column("AKTEST01", "REFPKEY"), True)
			CreateRelation("AKTE_AKTEST07", Me.Columns.Column("PKEY"), Me.Column("AKTEST07", "REFPKEY"), True)
			CreateRelation("AKTE_AKTEST14", Me.Columns.Column("PKEY"), Me.Column("AKTEST14", "REFPKEY"), True)
			CreateRelation("AKTE_AKTEST15", Me.Columns.Column("PKEY"), Me.Column("AKTEST15", "REFPKEY"), True)
			CreateRelation("AKTE_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
			CreateRelation("AKTE_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
			CreateRelation("AKTE_VGART", Me.Columns.Column("PKEY"), Me.Column("VGART", "REFPKEY"), True)
			CreateRelation("AKTE_LAND", Me.Columns.Column("PKEY"), Me.Column("LAND", "REFPKEY"), True)
			CreateRelation("AKTE_ORIGIN", Me.Columns.Column("PKEY"), Me.Column("ORIGIN", "REFPKEY"), True)
			CreateRelation("AKTE_VORGUNTERBEZ", Me.Columns.Column("PKEY"), Me.Column("VORGUNTERBEZ", "REFPKEY"), True)
			CreateRelation("AKTE_VGARTGEBZAHLER", Me.Columns.Column("PKEY"), Me.Column("VGARTGEBZAHLER", "REFPKEY"), True)
			CreateRelation("AKTE_STATUSAKT", Me.Columns.Column("PKEY"), Me.Column("STATUSAKT", "REFPKEY"), True)
			CreateRelation("AKTE_STATUSSACH", Me.Columns.Column("PKEY"), Me.Column("STATUSSACH", "REFPKEY"), True)
			CreateRelation("AKTE_STATUSTX", Me.Columns.Column("PKEY"), Me.Column("STATUSTX", "REFPKEY"), True)
			CreateRelation("AKTE_STANDORT", Me.Columns.Column("PKEY"), Me.Column("STANDORT", "REFPKEY"), True)
			CreateRelation("AKTE_LAGORT", Me.Columns.Column("PKEY"), Me.Column("LAGORT", "REFPKEY"), True)
			CreateRelation("AKTE_NAMEAGANID", Me.Columns.Column("PKEY"), Me.Column("NAMEAGANID", "REFPKEY"), True)
			CreateRelation("AKTE_FEGRUBER", Me.Columns.Column("PKEY"), Me.Column("FEGRUBER", "REFPKEY"), True)
			CreateRelation("AKTE_GEBZAHLER", Me.Columns.Column("PKEY"), Me.Column("GEBZAHLER", "REFPKEY"), True)
			CreateRelation("AKTE_ERFVIELZW1HEAD", Me.Columns.Column("PKEY"), Me.Column("ERFVIELZW1HEAD", "REFPKEY"), True)
			CreateRelation("AKTE_ERFVIELZW2HEAD", Me.Columns.Column("PKEY"), Me.Column("ERFVIELZW2HEAD", "REFPKEY"), True)
			CreateRelation("AKTE_ERFVIELZW3HEAD", Me.Columns.Column("PKEY"), Me.Column("ERFVIELZW3HEAD", "REFPKEY"), True)
			CreateRelation("AKTE_ERFVIELZW4HEAD", Me.Columns.Column("PKEY"), Me.Column("ERFVIELZW4HEAD", "REFPKEY"), True)
			CreateRelation("AKTE_ERFVIELZW5HEAD", Me.Columns.Column("PKEY"), Me.Column("ERFVIELZW5HEAD", "REFPKEY"), True)
			CreateRelation("AKTE__RELA_RELA", Me.Columns.Column("PKEY"), Me.Column("_RELA_RELA", "REFPKEY"), True)
			CreateRelation("AKTE__PAIN_PAIN", Me.Columns.Column("PKEY"), Me.Column("_PAIN_PAIN", "REFPKEY"), True)
			' InitClass is the last step in both constructors, after the columns and, here, the
			' child tables and relations are in place.
			InitClass()
		End Sub

		''' <summary>
		''' The new instance comes from the protected constructor, so before InitClone it has the
		''' column layout but no document, child tables or relations.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New AKTETable())
		End Function

		''' <summary>
		''' The order of these Add calls fixes the column order of the table, with PKEY first. Both
		''' constructors call this before doing anything else with Columns.
		''' </summary>
		Protected Sub AddColumns()
			Columns.Add(PKEYColumn)
			Columns.Add(BEZEICHNUNGColumn)
			Columns.Add(PATTERNColumn)
			Columns.Add(OTHERSIGNColumn)
			Columns.Add(ORDERDATEColumn)
			Columns.Add(STATUSAKTDATColumn)
			Columns.Add(STATUSSACHDATColumn)
			Columns.Add(STATUSTXDATColumn)
			Columns.Add(LAGORTDATColumn)
			Columns.Add(STANDORTDATColumn)
			Columns.Add(NAMEAGANColumn)
			Columns.Add(VERNICHTJAHRColumn)
			Columns.Add(STATUSTXINFOColumn)
			Columns.Add(PRIOMANUELLColumn)
			Columns.Add(ANZAHLPRIOColumn)
			Columns.Add(LEITKLASSEColumn)
			Columns.Add(SENIOMANUELLColumn)
			Columns.Add(ANZAHLSENIOColumn)
			Columns.Add(NAMEAGANMANUELLColumn)
		End Sub

		''' <summary>
		''' Each child table constructor is handed this table, and the local variables are never
		''' read again. An override runs from the constructor before the relations are created, so
		''' it must still produce every table that those CreateRelation calls name.
		''' </summary>
		Protected Overridable Sub CreateChildTables()
			Dim t0 = New AKTEST10View.AKTEST10Table(Me)
			Dim t1 = New AKTEST11View.AKTEST11Table(Me)
			Dim t2 = New AKTEST05View.AKTEST05Table(Me)
			Dim t3 = New AKTEST04View.AKTEST04Table(Me)
			Dim t4 = New AKTEST06View.AKTEST06Table(Me)
			Dim t5 = New AKTEST12View.AKTEST12Table(Me)
			Dim t6 = New AKTEST03View.AKTEST03Table(Me)
			Dim t7 = New AKTEST09View.AKTEST09Table(Me)
			Dim t8 = New AKTEST13View.AKTEST13Table(Me)
			Dim t9 = New AKTEST08View.AKTEST08Table(Me)
			Dim t10 = New AKTEST02View.AKTEST02Table(Me)
			Dim t11 = New AKTEST01View.AKTEST01Table(Me)
			Dim t12 = New AKTEST07View.AKTEST07Table(Me)
			Dim t13 = New AKTEST14View.AKTEST14Table(Me)
			Dim t14 = New AKTEST15View.AKTEST15Table(Me)
			Dim t15 = New AKTEView.USERDATZUIDBERTable(Me)
			Dim t16 = New AKTEView.USERDATAENIDBERTable(Me)
			Dim t17 = New VGARTTable(Me)
			Dim t18 = New LANDTable(Me)
			Dim t19 = New ORIGINTable(Me)
			Dim t20 = New VORGUNTERBEZTable(Me)
			Dim t21 = New VGARTGEBZAHLERTable(Me)
			Dim t22 = New STATUSAKTTable(Me)
			Dim t23 = New STATUSSACHTable(Me)
			Dim t24 = New STATUSTXTable(Me)
			Dim t25 = New STANDORTTable(Me)
			Dim t26 = New LAGORTTable(Me)
			Dim t27 = New NAMEAGANIDTable(Me)
			Dim t28 = New FEGRUBERView.FEGRUBERTable(Me)
			Dim t29 = New GEBZAHLERTable(Me)
			Dim t30 = New ERFVIELZW1HEADTable(Me)
			Dim t31 = New ERFVIELZW2HEADTable(Me)
			Dim t32 = New ERFVIELZW3HEADTable(Me)
			Dim t33 = New ERFVIELZW4HEADTable(Me)
			Dim t34 = New ERFVIELZW5HEADTable(Me)
			Dim t35 = New _RELA_RELAView._RELA_RELATable(Me)
			Dim t36 = New _PAIN_PAINTable(Me)
		End Sub

		''' <summary>
		''' parentRelation and parentRow are not used. Every call returns a new AKTEView built over
		''' this table.
		''' </summary>
		Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
			Return New AKTEView(Me)
		End Function

		''' <summary>
		''' Every row from NewRow gets the shared initial primary key value here. The child-row
		''' loops below replace it with a GUID right after calling NewRow.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
			Return result
		End Function

		''' <summary>
		''' The returned row is not yet in the table. Callers must pass it to AddRow, as the
		''' child-row accessors do.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New AKTERow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(AKTERow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As enumTableKind
			Get
				Return enumTableKind.Map
			End Get
		End Property

		Partial Public Class AKTERow

			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' The row keeps the table as its container, and every property below casts that
			''' container back to AKTETable.
			''' </summary>
			Public Sub New(table As AKTETable)
				MyBase.New(table)
			End Sub

			''' <summary>
			''' Each property follows the same pattern: DirectCast the container to AKTETable and go
			''' through the matching column field. A row whose container is not an AKTETable throws
			''' InvalidCastException on any access.
			''' </summary>
			Public Property PKEY As String
				Get
					Return Me.Get(DirectCast(_container, AKTETable).PKEYColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, AKTETable).PKEYColumn, value)
				End Set
			End Property

			Public Property BEZEICHNUNG As String
				Get
					Return Me.Get(DirectCast(_container, AKTETable).BEZEICHNUNGColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, AKTETable).BEZEICHNUNGColumn, value)
				End Set
			End Property

			''' <summary>
			''' Short and Integer properties are backed by columns created with 0 as their second
			''' argument, unlike the String and Date ones.
			''' </summary>
			Public Property PATTERN As Short
				Get
					Return Me.Get(DirectCast(_container, AKTETable).PATTERNColumn)
				End Get
				Set(value As Short)
					Me.Set(DirectCast(_container, AKTETable).PATTERNColumn, value)
				End Set
			End Property

			Public Property OTHERSIGN As String
				Get
					Return Me.Get(DirectCast(_container, AKTETable).OTHERSIGNColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, AKTETable).OTHERSIGNColumn, value)
				End Set
			End Property

			Public Property ORDERDATE As Date
				Get
					Return Me.Get(DirectCast(_container, AKTETable).ORDERDATEColumn)
				End Get
				Set(value As Date)
					Me.Set(DirectCast(_container, AKTETable).ORDERDATEColumn, value)
				End Set
			End Property

			Public Property STATUSAKTDAT As Date
				Get
					Return Me.Get(DirectCast(_container, AKTETable).STATUSAKTDATColumn)
				End Get
				Set(value As Date)
					Me.Set(DirectCast(_container, AKTETable).STATUSAKTDATColumn, value)
				End Set
			End Property

			Public Property STATUSSACHDAT As Date
				Get
					Return Me.Get(DirectCast(_container, AKTETable).STATUSSACHDATColumn)
				End Get
				Set(value As Date)
					Me.Set(DirectCast(_container, AKTETable).STATUSSACHDATColumn, value)
				End Set
			End Property

			Public Property STATUSTXDAT As Date
				Get
					Return Me.Get(DirectCast(_container, AKTETable).STATUSTXDATColumn)
				End Get
				Set(value As Date)
					Me.Set(DirectCast(_container, AKTETable).STATUSTXDATColumn, value)
				End Set
			End Property

			Public Property LAGORTDAT As Date
				Get
					Return Me.Get(DirectCast(_container, AKTETable).LAGORTDATColumn)
				End Get
				Set(value As Date)
					Me.Set(DirectCast(_container, AKTETable).LAGORTDATColumn, value)
				End Set
			End Property

			Public Property STANDORTDAT As Date
				Get
					Return Me.Get(DirectCast(_container, AKTETable).STANDORTDATColumn)
				End Get
				Set(value As Date)
					Me.Set(DirectCast(_container, AKTETable).STANDORTDATColumn, value)
				End Set
			End Property

			Public Property NAMEAGAN As String
				Get
					Return Me.Get(DirectCast(_container, AKTETable).NAMEAGANColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, AKTETable).NAMEAGANColumn, value)
				End Set
			End Property

			''' <summary>
			''' The Date-typed properties use the same Get and Set path as the others, and no
			''' conversion happens in this class.
			''' </summary>
			Public Property VERNICHTJAHR As Date
				Get
					Return Me.Get(DirectCast(_container, AKTETable).VERNICHTJAHRColumn)
				End Get
				Set(value As Date)
					Me.Set(DirectCast(_container, AKTETable).VERNICHTJAHRColumn, value)
				End Set
			End Property

			Public Property STATUSTXINFO As String
				Get
					Return Me.Get(DirectCast(_container, AKTETable).STATUSTXINFOColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, AKTETable).STATUSTXINFOColumn, value)
				End Set
			End Property

			Public Property PRIOMANUELL As Short
				Get
					Return Me.Get(DirectCast(_container, AKTETable).PRIOMANUELLColumn)
				End Get
				Set(value As Short)
					Me.Set(DirectCast(_container, AKTETable).PRIOMANUELLColumn, value)
				End Set
			End Property

			Public Property ANZAHLPRIO As Integer
				Get
					Return Me.Get(DirectCast(_container, AKTETable).ANZAHLPRIOColumn)
				End Get
				Set(value As Integer)
					Me.Set(DirectCast(_container, AKTETable).ANZAHLPRIOColumn, value)
				End Set
			End Property

			Public Property LEITKLASSE As String
				Get
					Return Me.Get(DirectCast(_container, AKTETable).LEITKLASSEColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, AKTETable).LEITKLASSEColumn, value)
				End Set
			End Property

			Public Property SENIOMANUELL As Short
				Get
					Return Me.Get(DirectCast(_container, AKTETable).SENIOMANUELLColumn)
				End Get
				Set(value As Short)
					Me.Set(DirectCast(_container, AKTETable).SENIOMANUELLColumn, value)
				End Set
			End Property

			Public Property ANZAHLSENIO As Integer
				Get
					Return Me.Get(DirectCast(_container, AKTETable).ANZAHLSENIOColumn)
				End Get
				Set(value As Integer)
					Me.Set(DirectCast(_container, AKTETable).ANZAHLSENIOColumn, value)
				End Set
			End Property

			Public Property NAMEAGANMANUELL As Short
				Get
					Return Me.Get(DirectCast(_container, AKTETable).NAMEAGANMANUELLColumn)
				End Get
				Set(value As Short)
					Me.Set(DirectCast(_container, AKTETable).NAMEAGANMANUELLColumn, value)
				End Set
			End Property

			''' <summary>
			''' This is the class's Default property, so row(i) and row(i, True) resolve to AKTEST10
			''' children. With ensureRow False, a missing position yields Nothing and nothing is
			''' created.
			''' </summary>
			Default Public ReadOnly Property AKTEST10_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKTEST10View.AKTEST10Table.AKTEST10Row
				Get
					' The child table is looked up by its name "AKTEST10" through the base class,
					' then cast to its concrete table type.
					Dim childTable = DirectCast(MyBase.GetSafeChildTableProperties("AKTEST10"), AKTEST10View.AKTEST10Table)
					' rows holds the AKTEST10 rows whose REFPKEY equals this row's PKEY, and
					' rowIndex is a position in that collection.
					Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
					If rows.Count > rowIndex Then
						Return CType(rows(rowIndex), AKTEST10View.AKTEST10Table.AKTEST10Row)
					ElseIf ensureRow Then
						' Example: with one existing child, rowIndex 3 and ensureRow True, the
						' loop adds rows with IDX 1, 2 and 3 and stops once rows.Count is 4. The
						' condition re-reads rows.Count, so it relies on this index collection
						' growing as AddRow adds rows.
						Do
							Dim result = CType(childTable.NewRow(), AKTEST10View.AKTEST10Table.AKTEST10Row)
							' The "N" format gives 32 hexadecimal digits without hyphens. This
							' replaces the initial key value that InitRow set.
							result.PKEY = System.Guid.NewGuid().ToString("N")
							' Setting REFPKEY to this row's PKEY is what places the new row in the
							' index collection read above.
							result.REFPKEY = PKEY
							' IDX takes the count before the add, so rows appended here get
							' consecutive numbers that continue from the current count.
							result.IDX = rows.Count
							childTable.AddRow(result)
						Loop While rows.Count <= rowIndex
						' The requested position exists at this point because the loop ran until
						' rows.Count exceeded rowIndex.
						Return CType(rows(rowIndex), AKTEST10View.AKTEST10Table.AKTEST10Row)
					Else
						' Reached only when the position is missing and ensureRow is False.
						Return Nothing
					End If
				End Get
			End Property

			''' <summary>
			''' Returns every AKTEST10 row whose REFPKEY matches this row's PKEY, in the order the
			''' index gives, without creating any rows.
			''' </summary>
			Public ReadOnly Property AKTEST10_Rows As IEnumerable(Of AKTEST10View.AKTEST10Table.AKTEST10Row)
				Get
					Dim childTable = DirectCast(MyBase.GetSafeChildTableProperties("AKTEST10"), AKTEST10View.AKTEST10Table)
					Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKTEST10View.AKTEST10Table.AKTEST10Row)()
				End Get
			End Property

			''' <summary>
			''' This works like AKTEST10_Row but is not Default, because a class can have only one
			''' default property name. AKTEST11 children must therefore be reached by name.
			''' </summary>
			Public ReadOnly Property AKTEST11_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKTEST11View.AKTEST11Table.AKTEST11Row
				Get
					' The AKTEST11 child table is resolved by name each time the property is read.
					Dim childTable = DirectCast(MyBase.GetSafeChildTableProperties("AKTEST11"), AKTEST11View.AKTEST11Table)
					Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
					If rows.Count > rowIndex Then
						Return CType(rows(rowIndex), AKTEST11View.AKTEST11Table.AKTEST11Row)
					ElseIf ensureRow Then
						' The same grow-until-present loop is used as for AKTEST10: each new child
						' gets a GUID key, this row's PKEY as REFPKEY and the current count as
						' IDX.
						Do
							Dim result = CType(childTable.NewRow(), AKTEST11View.AKTEST11Table.AKTEST11Row)
							result.PKEY = System.Guid.NewGuid().ToString("N")
							result.REFPKEY = PKEY
							result.IDX = rows.Count
							childTable.AddRow(result)
						Loop While rows.Count <= rowIndex
						Return CType(rows(rowIndex), AKTEST11View.AKTEST11Table.AKTEST11Row)
					Else
						' No AKTEST11 row is created unless ensureRow is True.
						Return Nothing
					End If
				End Get
			End Property

			''' <summary>
			''' This enumerates the AKTEST11 children for this PKEY through the child table's
			''' REFPKEY index and never adds rows.
			''' </summary>
			Public ReadOnly Property AKTEST11_Rows As IEnumerable(Of AKTEST11View.AKTEST11Table.AKTEST11Row)
				Get
					Dim childTable = DirectCast(MyBase.GetSafeChildTableProperties("AKTEST11"), AKTEST11View.AKTEST11Table)
					Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKTEST11View.AKTEST11Table.AKTEST11Row)()
				End Get
			End Property

		End Class

	End Class

End Class

End Namespace
