' Defines the BV_ADRSBER table nested in BV_ADRSBERView, with columns IDX, PKEY (the key) and
' REFPKEY, and its typed row class. When it is built under a P5AKTE parent table, it adds its
' columns, creates nine child tables and links each child's REFPKEY to its own PKEY. The relations
' can only be made once the child tables exist. Rows come from NewRow, which sets their key
' through InitRow. Each row accessor finds its one child row by looking up PKEY in that child's
' REFPKEY index, and creates and adds the child row on first access. The string properties read
' and write that child's VALUEDB and VALUE.
Imports ETWLogging.BaseLogger
Imports PatConstants

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PW.AKTEFHGIIS

	Partial Public Class BV_ADRSBERView

		Partial Public Class BV_ADRSBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0, New ModelColumnFilter() {})
			''' <summary>
			''' PKEY is the only column flagged IsPKey, and every child relation in the public
			''' constructor starts from it.
			''' </summary>
			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})

			''' <summary>
			''' Builds a bare table that has columns only: no parent, no child tables and no
			''' relations. Clone uses this form.
			''' </summary>
			Protected Sub New()
				MyBase.New("BV_ADRSBER")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' The child tables must be built before the CreateRelation calls, because each call
			''' finds a child's REFPKEY column by child name through MyBase.Column(childName,
			''' "REFPKEY").
			''' </summary>
			Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
				MyBase.New("BV_ADRSBER", parentTable)
				AddColumns()
				' Each child table constructor receives Me. The relation lookups below, and
				' GetSafeChildTableProperties in the row class, then find these tables by name, so
				' an override of CreateChildTables must still create tables with these nine names.
				CreateChildTables()
				' Each relation joins this table's PKEY to a child's REFPKEY, so a child row
				' belongs to the BV_ADRSBER row whose PKEY equals its REFPKEY. Each relation is
				' named BV_ADRSBER_ followed by the child name.
				MyBase.CreateRelation("BV_ADRSBER_ADRSBER", MyBase.Columns.Column("PKEY"), MyBase.Column("ADRSBER", "REFPKEY"), True)
				MyBase.CreateRelation("BV_ADRSBER_ADRSFKTBER", MyBase.Columns.Column("PKEY"), MyBase.Column("ADRSFKTBER", "REFPKEY"), True)
				MyBase.CreateRelation("BV_ADRSBER_ADRSSZBER", MyBase.Columns.Column("PKEY"), MyBase.Column("ADRSSZBER", "REFPKEY"), True)
				MyBase.CreateRelation("BV_ADRSBER_ADRSRABER", MyBase.Columns.Column("PKEY"), MyBase.Column("ADRSRABER", "REFPKEY"), True)
				MyBase.CreateRelation("BV_ADRSBER_ADRSANGBER", MyBase.Columns.Column("PKEY"), MyBase.Column("ADRSANGBER", "REFPKEY"), True)
				MyBase.CreateRelation("BV_ADRSBER_ADRSAPBER", MyBase.Columns.Column("PKEY"), MyBase.Column("ADRSAPBER", "REFPKEY"), True)
				MyBase.CreateRelation("BV_ADRSBER_ADRSPOSTARTBER", MyBase.Columns.Column("PKEY"), MyBase.Column("ADRSPOSTARTBER", "REFPKEY"), True)
				MyBase.CreateRelation("BV_ADRSBER_ADRSIDPABER", MyBase.Columns.Column("PKEY"), MyBase.Column("ADRSIDPABER", "REFPKEY"), True)
				MyBase.CreateRelation("BV_ADRSBER_RT_ADRSKRZNAMEIDSBER", MyBase.Columns.Column("PKEY"), MyBase.Column("RT_ADRSKRZNAMEIDSBER", "REFPKEY"), True)
				InitClass()
			End Sub

			''' <summary>
			''' The copy comes from the protected constructor, so it has the three columns but no
			''' parent, child tables, relations or rows. Only Expressions and ExtendedProperties are
			''' carried over.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable

				Dim result As ObroFen.Data.ModelTable = New BV_ADRSBERTable()

				MyBase.Expressions.CopyTo(result.Expressions)

				MyBase.ExtendedProperties.CopyTo(result.ExtendedProperties)

				Return result
			End Function

			Protected Sub AddColumns()
				Me.Columns.Add(IDXColumn)
				Me.Columns.Add(PKEYColumn)
				Me.Columns.Add(REFPKEYColumn)
			End Sub

			Protected Overridable Sub CreateChildTables()

				Dim tmp_ADRSBERTable As New BV_ADRSBERView.ADRSBERTable(Me)
				Dim tmp_ADRSFKTBERTable As New BV_ADRSBERView.ADRSFKTBERTable(Me)
				Dim tmp_ADRSSZBERTable As New BV_ADRSBERView.ADRSSZBERTable(Me)
				Dim tmp_ADRSRABERTable As New BV_ADRSBERView.ADRSRABERTable(Me)
				Dim tmp_ADRSANGBERTable As New BV_ADRSBERView.ADRSANGBERTable(Me)
				Dim tmp_ADRSAPBERTable As New BV_ADRSBERView.ADRSAPBERTable(Me)
				Dim tmp_ADRSPOSTARTBERTable As New BV_ADRSBERView.ADRSPOSTARTBERTable(Me)
				Dim tmp_ADRSIDPABERTable As New BV_ADRSBERView.ADRSIDPABERTable(Me)
				Dim tmp_RT_ADRSKRZNAMEIDSBERTable As New BV_ADRSBERView.RT_ADRSKRZNAMEIDSBERTable(Me)
			End Sub

			''' <summary>
			''' Picks the view constructor by the runtime type of parentRow. With no row, the view
			''' covers the whole table. A P5AKTE row or row view, or a BV_ADRSBER row or row view,
			''' is passed on with parentRelation. Any other type goes to the base implementation.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New BV_ADRSBERView(Me)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
					Return New BV_ADRSBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
					Return New BV_ADRSBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
				ElseIf TypeOf parentRow Is BV_ADRSBERView.BV_ADRSBERRowView Then
					Return New BV_ADRSBERView(CType(parentRow, BV_ADRSBERView.BV_ADRSBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow Then
					Return New BV_ADRSBERView(CType(parentRow, BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow), parentRelation)
				End If
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

			''' <summary>
			''' Writes the row's RowIdentifier into the primary-key column, so a new row already has
			''' a key before anyone adds it to the table.
			''' </summary>
			Protected Overloads Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Every row made here passes through InitRow. Constructing a BV_ADRSBERRow directly
			''' skips that key assignment.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New BV_ADRSBERTable.BV_ADRSBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(BV_ADRSBERTable.BV_ADRSBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.BaseTypeTable
				End Get
			End Property

			Partial Public Class BV_ADRSBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As BV_ADRSBERTable)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' Each accessor casts _container back to BV_ADRSBERTable to reach the column
				''' fields, so a row only works inside that table type.
				''' </summary>
				Public Property IDX As Int32
					Get
						Return Me.Get(Of Int32)(CType(_container, BV_ADRSBERTable).IDXColumn)
					End Get
					Set(ByVal _value As Int32)
						Me.Set(Of Int32)(CType(_container, BV_ADRSBERTable).IDXColumn, _value)
					End Set
				End Property

				Public Property PKEY As [String]
					Get
						Return Me.Get(Of [String])(CType(_container, BV_ADRSBERTable).PKEYColumn)
					End Get
					Set(ByVal _value As [String])
						Me.Set(Of [String])(CType(_container, BV_ADRSBERTable).PKEYColumn, _value)
					End Set
				End Property

				Public Property REFPKEY As [String]
					Get
						Return Me.Get(Of [String])(CType(_container, BV_ADRSBERTable).REFPKEYColumn)
					End Get
					Set(ByVal _value As [String])
						Me.Set(Of [String])(CType(_container, BV_ADRSBERTable).REFPKEYColumn, _value)
					End Set
				End Property

				''' <summary>
				''' Get-or-create. It reads the ADRSBER child's REFPKEY index with this row's PKEY
				''' and returns the first match, ignoring any further matches. With no match, it
				''' makes a child row whose key is a new GUID in "N" format (32 hex digits, no
				''' hyphens). It sets that row's REFPKEY to this PKEY and adds it to the table. So
				''' just reading this property, ADRS or ADRS_DESC can add a row.
				''' </summary>
				Public ReadOnly Property ADRSBER_Row As BV_ADRSBERView.ADRSBERTable.ADRSBERRow
					Get
						Dim table As BV_ADRSBERView.ADRSBERTable = CType(MyBase.GetSafeChildTableProperties("ADRSBER"), BV_ADRSBERView.ADRSBERTable)
						Dim index As ModelIndex = table.IndexContainer.GetIndex(table.REFPKEYColumn)
						Dim result As ModelRowCollection = index.Rows(PKEY)
						If result.Count <> 0 Then
							Return CType(result(0), BV_ADRSBERView.ADRSBERTable.ADRSBERRow)
						Else
							Dim newRow As BV_ADRSBERView.ADRSBERTable.ADRSBERRow = CType(table.NewRow(), BV_ADRSBERView.ADRSBERTable.ADRSBERRow)
							newRow.PKEY = System.Guid.NewGuid.ToString("N")
							newRow.REFPKEY = PKEY
							table.AddRow(newRow)
							Return newRow
						End If
					End Get
				End Property

				''' <summary>
				''' The getter returns VALUEDB. The setter writes only when Compare.String reports
				''' VALUEDB and the new value as unequal, so assigning the current value leaves the
				''' child row untouched.
				''' </summary>
				Public Property ADRS As String
					Get
						Return ADRSBER_Row.VALUEDB
					End Get
					Set(value As String)
						' ADRSBER_Row is evaluated once for the With block, so both writes land on
						' the same child row, and a missing row is created at most once here.
						With ADRSBER_Row
							If Compare.String(.VALUEDB, value) = False Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Returns VALUE. It equals ADRS right after a change made through ADRS, but it is
				''' read on its own and differs if VALUE is set by other code.
				''' </summary>
				Public ReadOnly Property ADRS_DESC As String
					Get
						Return ADRSBER_Row.VALUE
					End Get
				End Property


				''' <summary>
				''' Same get-or-create lookup as ADRSBER_Row, run against the ADRSFKTBER child
				''' table.
				''' </summary>
				Public ReadOnly Property ADRSFKTBER_Row As BV_ADRSBERView.ADRSFKTBERTable.ADRSFKTBERRow
					Get
						Dim table As BV_ADRSBERView.ADRSFKTBERTable = CType(MyBase.GetSafeChildTableProperties("ADRSFKTBER"), BV_ADRSBERView.ADRSFKTBERTable)
						Dim index As ModelIndex = table.IndexContainer.GetIndex(table.REFPKEYColumn)
						Dim result As ModelRowCollection = index.Rows(PKEY)
						If result.Count <> 0 Then
							Return CType(result(0), BV_ADRSBERView.ADRSFKTBERTable.ADRSFKTBERRow)
						Else
							Dim newRow As BV_ADRSBERView.ADRSFKTBERTable.ADRSFKTBERRow = CType(table.NewRow(), BV_ADRSBERView.ADRSFKTBERTable.ADRSFKTBERRow)
							newRow.PKEY = System.Guid.NewGuid.ToString("N")
							newRow.REFPKEY = PKEY
							table.AddRow(newRow)
							Return newRow
						End If
					End Get
				End Property

				Public Property ADRSFKT As String
					Get
						Return ADRSFKTBER_Row.VALUEDB
					End Get
					Set(value As String)
						With ADRSFKTBER_Row
							If Compare.String(.VALUEDB, value) = False Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				Public ReadOnly Property ADRSFKT_DESC As String
					Get
						Return ADRSFKTBER_Row.VALUE
					End Get
				End Property


				''' <summary>
				''' Same get-or-create lookup, run against ADRSSZBER.
				''' </summary>
				Public ReadOnly Property ADRSSZBER_Row As BV_ADRSBERView.ADRSSZBERTable.ADRSSZBERRow
					Get
						Dim table As BV_ADRSBERView.ADRSSZBERTable = CType(MyBase.GetSafeChildTableProperties("ADRSSZBER"), BV_ADRSBERView.ADRSSZBERTable)
						Dim index As ModelIndex = table.IndexContainer.GetIndex(table.REFPKEYColumn)
						Dim result As ModelRowCollection = index.Rows(PKEY)
						If result.Count <> 0 Then
							Return CType(result(0), BV_ADRSBERView.ADRSSZBERTable.ADRSSZBERRow)
						Else
							Dim newRow As BV_ADRSBERView.ADRSSZBERTable.ADRSSZBERRow = CType(table.NewRow(), BV_ADRSBERView.ADRSSZBERTable.ADRSSZBERRow)
							newRow.PKEY = System.Guid.NewGuid.ToString("N")
							newRow.REFPKEY = PKEY
							table.AddRow(newRow)
							Return newRow
						End If
					End Get
				End Property

				Public Property ADRSSZ As String
					Get
						Return ADRSSZBER_Row.VALUEDB
					End Get
					Set(value As String)
						With ADRSSZBER_Row
							If Compare.String(.VALUEDB, value) = False Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				Public ReadOnly Property ADRSSZ_DESC As String
					Get
						Return ADRSSZBER_Row.VALUE
					End Get
				End Property


				''' <summary>
				''' Same get-or-create lookup, run against ADRSRABER.
				''' </summary>
				Public ReadOnly Property ADRSRABER_Row As BV_ADRSBERView.ADRSRABERTable.ADRSRABERRow
					Get
						Dim table As BV_ADRSBERView.ADRSRABERTable = CType(MyBase.GetSafeChildTableProperties("ADRSRABER"), BV_ADRSBERView.ADRSRABERTable)
						Dim index As ModelIndex = table.IndexContainer.GetIndex(table.REFPKEYColumn)
						Dim result As ModelRowCollection = index.Rows(PKEY)
						If result.Count <> 0 Then
							Return CType(result(0), BV_ADRSBERView.ADRSRABERTable.ADRSRABERRow)
						Else
							Dim newRow As BV_ADRSBERView.ADRSRABERTable.ADRSRABERRow = CType(table.NewRow(), BV_ADRSBERView.ADRSRABERTable.ADRSRABERRow)
							newRow.PKEY = System.Guid.NewGuid.ToString("N")
							newRow.REFPKEY = PKEY
							table.AddRow(newRow)
							Return newRow
						End If
					End Get
				End Property

				Public Property ADRSRA As String
					Get
						Return ADRSRABER_Row.VALUEDB
					End Get
					Set(value As String)
						With ADRSRABER_Row
							If Compare.String(.VALUEDB, value) = False Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				Public ReadOnly Property ADRSRA_DESC As String
					Get
						Return ADRSRABER_Row.VALUE
					End Get
				End Property


				''' <summary>
				''' Same get-or-create lookup, run against ADRSANGBER.
				''' </summary>
				Public ReadOnly Property ADRSANGBER_Row As BV_ADRSBERView.ADRSANGBERTable.ADRSANGBERRow
					Get
						Dim table As BV_ADRSBERView.ADRSANGBERTable = CType(MyBase.GetSafeChildTableProperties("ADRSANGBER"), BV_ADRSBERView.ADRSANGBERTable)
						Dim index As ModelIndex = table.IndexContainer.GetIndex(table.REFPKEYColumn)
						Dim result As ModelRowCollection = index.Rows(PKEY)
						If result.Count <> 0 Then
							Return CType(result(0), BV_ADRSBERView.ADRSANGBERTable.ADRSANGBERRow)
						Else
							Dim newRow As BV_ADRSBERView.ADRSANGBERTable.ADRSANGBERRow = CType(table.NewRow(), BV_ADRSBERView.ADRSANGBERTable.ADRSANGBERRow)
							newRow.PKEY = System.Guid.NewGuid.ToString("N")
							newRow.REFPKEY = PKEY
							table.AddRow(newRow)
							Return newRow
						End If
					End Get
				End Property

				Public Property ADRSANG As String
					Get
						Return ADRSANGBER_Row.VALUEDB
					End Get
					Set(value As String)
						With ADRSANGBER_Row
							If Compare.String(.VALUEDB, value) = False Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				Public ReadOnly Property ADRSANG_DESC As String
					Get
						Return ADRSANGBER_Row.VALUE
					End Get
				End Property


				''' <summary>
				''' Same get-or-create lookup, run against ADRSAPBER, so reading ADRSAP can also add
				''' a child row.
				''' </summary>
				Public ReadOnly Property ADRSAPBER_Row As BV_ADRSBERView.ADRSAPBERTable.ADRSAPBERRow
					Get
						Dim table As BV_ADRSBERView.ADRSAPBERTable = CType(MyBase.GetSafeChildTableProperties("ADRSAPBER"), BV_ADRSBERView.ADRSAPBERTable)
						Dim index As ModelIndex = table.IndexContainer.GetIndex(table.REFPKEYColumn)
						Dim result As ModelRowCollection = index.Rows(PKEY)
						If result.Count <> 0 Then
							Return CType(result(0), BV_ADRSBERView.ADRSAPBERTable.ADRSAPBERRow)
						Else
							Dim newRow As BV_ADRSBERView.ADRSAPBERTable.ADRSAPBERRow = CType(table.NewRow(), BV_ADRSBERView.ADRSAPBERTable.ADRSAPBERRow)
							newRow.PKEY = System.Guid.NewGuid.ToString("N")
							newRow.REFPKEY = PKEY
							table.AddRow(newRow)
							Return newRow
						End If
					End Get
				End Property

				''' <summary>
				''' Example: with VALUEDB "A", setting "B" writes "B" to both VALUEDB and VALUE.
				''' Setting "B" again then writes nothing, because Compare.String finds the values
				''' equal.
				''' </summary>
				Public Property ADRSAP As String
					Get
						Return ADRSAPBER_Row.VALUEDB
					End Get
					Set(value As String)
						With ADRSAPBER_Row
							If Compare.String(.VALUEDB, value) = False Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

			End Class

		End Class

	End Class

End Namespace
