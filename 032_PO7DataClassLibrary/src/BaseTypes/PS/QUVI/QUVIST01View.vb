' Models a table named QUVIST01 that sits under a QUVI parent table, along with a USERCTRL child
' table and the view that presents them together. QUVIST01Table registers its columns, creates the
' USERCTRL and QUVIST01ST01 child tables, and links each row's PKEY to the children's REFPKEY. The
' row classes read and write cells through the column fields of their container table. QUVIST01Row
' can also find its child rows by that key, and it creates missing children on demand, so reading
' one of those properties can add rows. QUVIST01View projects selected QUVIST01 and USERCTRL
' columns under prefixed names, and QUVIST01RowView exposes them as typed properties.
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PS.QUVI

	Partial Public Class QUVIST01View
		Inherits ObroFen.Data.Specialized.ModelView


#Region "Contained Tables"

		'---------------------------------------------------------
		' class: QUVIST01Table
		'
		' summary:	Table in View, contains access to columns
		'---------------------------------------------------------
		Public Class QUVIST01Table
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Parentless constructor, used by Clone. It registers only the columns and creates no
			''' child tables or relations itself.
			''' </summary>
			Protected Sub New()
				MyBase.New("QUVIST01")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Constructor for a table under a QUVI table. The order matters: columns must exist
			''' before CreateRelation reads PKEY, and the child tables must be created before
			''' MyBase.Column looks them up by name to find their REFPKEY columns.
			''' </summary>
			Public Sub New(ByVal parentTable As QUVIView.QUVITable)
				MyBase.New("QUVIST01", parentTable)
				AddColumns()
				Call CreateChildTables()
				' Pairs this table's PKEY with REFPKEY in USERCTRL. USERCTRL_Row and
				' QUVIST01ST01_Row use the same pairing when they search the child index.
				Call CreateRelation("QUVIST01_USERCTRL", MyBase.Columns.Column("PKEY"), MyBase.Column("USERCTRL", "REFPKEY"), True)
				Call CreateRelation("QUVIST01_QUVIST01ST01", MyBase.Columns.Column("PKEY"), MyBase.Column("QUVIST01ST01", "REFPKEY"), True)
				InitClass()
			End Sub

			''' <summary>
			''' Starts from the parentless constructor, so the new instance does not build child
			''' tables or relations on its own before InitClone receives it.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New QUVIST01Table())
			End Function

			''' <summary>
			''' The ReadOnly column fields are initialized as soon as MyBase.New returns, so they
			''' are already set when both constructors call this. The add order here sets the
			''' table's column order.
			''' </summary>
			Protected Sub AddColumns()
				MyBase.Columns.Add(PKEYColumn)
				MyBase.Columns.Add(USERDATZUIDBERColumn)
				MyBase.Columns.Add(USERDATAENIDBERColumn)
				MyBase.Columns.Add(REFPKEYColumn)
				MyBase.Columns.Add(REFPKEYMAINColumn)
				MyBase.Columns.Add(IDXColumn)
				MyBase.Columns.Add(CONDITIONColumn)
				MyBase.Columns.Add(DESCRIPTIONColumn)
				MyBase.Columns.Add(XAMLCODEColumn)
			End Sub

			''' <summary>
			''' The two locals are never read afterwards. Each child is given Me as its parent, and
			''' later code reaches these tables only by name through the base class. Being
			''' Overridable, this lets a subclass build a different set of children.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				Dim userctrlChild As New QUVIST01View.USERCTRLTable(Me)
				Dim quvist01st01Child As New QUVIST01ST01View.QUVIST01ST01Table(Me)
			End Sub

			''' <summary>
			''' Chooses the view constructor from the runtime type of parentRow. Nothing gives a
			''' view over this whole table. Each of the four known parent-row types maps to its own
			''' QUVIST01View overload. Any other type falls through to the base implementation.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
				If parentRow Is Nothing Then Return New QUVIST01View(Me)
				If TypeOf parentRow Is QUVIView.QUVIRowView Then Return New QUVIST01View(TryCast(parentRow, QUVIView.QUVIRowView), parentRelation)
				If TypeOf parentRow Is QUVIView.QUVITable.QUVIRow Then Return New QUVIST01View(TryCast(parentRow, QUVIView.QUVITable.QUVIRow), parentRelation)
				If TypeOf parentRow Is QUVIST01RowView Then Return New QUVIST01View(TryCast(parentRow, QUVIST01RowView), parentRelation)
				If TypeOf parentRow Is QUVIST01Table.QUVIST01Row Then Return New QUVIST01View(TryCast(parentRow, QUVIST01Table.QUVIST01Row), parentRelation)
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

			''' <summary>
			''' Gives each new row a key value from RowIdentifier before the row is added. Child
			''' rows created on demand by QUVIST01Row then overwrite this key with a GUID string.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Only creates and initializes the row. The caller still has to pass it to AddRow for
			''' it to join the table.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New QUVIST01Table.QUVIST01Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(QUVIST01Table.QUVIST01Row)
				End Get
			End Property

			''' <summary>
			''' Marks this table as the view-level table; the nested USERCTRLTable reports Child
			''' instead.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return enumTableKind.View
				End Get
			End Property

#Region "Contained Columns"

			''' <summary>
			''' The only column in this table flagged IsPKey. Its value is also what child rows
			''' store in REFPKEY.
			''' </summary>
			Public Readonly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With
				{
					.IsPKey = True
				}
			Public Readonly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing, New ModelColumnFilter() {})
			Public Readonly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing, New ModelColumnFilter() {})
			Public Readonly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
			Public Readonly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing, New ModelColumnFilter() {})
			''' <summary>
			''' The only non-string column, and it defaults to 0 rather than Nothing.
			''' </summary>
			Public Readonly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
			Public Readonly CONDITIONColumn As New ModelColumn(Of String)("CONDITION", Nothing, New ModelColumnFilter() {})
			Public Readonly DESCRIPTIONColumn As New ModelColumn(Of String)("DESCRIPTION", Nothing, New ModelColumnFilter() {})
			Public Readonly XAMLCODEColumn As New ModelColumn(Of String)("XAMLCODE", Nothing, New ModelColumnFilter() {})

#End Region

#Region "Contained Relations"


#End Region

#Region "Contained Row"

			''' <summary>
			''' Typed row for QUVIST01Table. Every property casts _container to QUVIST01Table to
			''' reach its column field, so the row must belong to that table type or the DirectCast
			''' fails.
			''' </summary>
			Public Class QUVIST01Row
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As QUVIST01Table)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' Child rows are matched by the value stored in their REFPKEY when they were
				''' created. Changing PKEY afterwards leaves existing children pointing at the old
				''' value.
				''' </summary>
				Public Property PKEY() As String
					Get
						Return Me.Get(DirectCast(_container, QUVIST01Table).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, QUVIST01Table).PKEYColumn, value)
					End Set
				End Property

				Public Property USERDATZUIDBER() As String
					Get
						Return Me.Get(DirectCast(_container, QUVIST01Table).USERDATZUIDBERColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, QUVIST01Table).USERDATZUIDBERColumn, value)
					End Set
				End Property

				Public Property USERDATAENIDBER() As String
					Get
						Return Me.Get(DirectCast(_container, QUVIST01Table).USERDATAENIDBERColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, QUVIST01Table).USERDATAENIDBERColumn, value)
					End Set
				End Property

				Public Property REFPKEY() As String
					Get
						Return Me.Get(DirectCast(_container, QUVIST01Table).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, QUVIST01Table).REFPKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEYMAIN() As String
					Get
						Return Me.Get(DirectCast(_container, QUVIST01Table).REFPKEYMAINColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, QUVIST01Table).REFPKEYMAINColumn, value)
					End Set
				End Property

				''' <summary>
				''' Integer-typed counterpart of the string properties; an unset cell follows the
				''' column default of 0.
				''' </summary>
				Public Property IDX() As Integer
					Get
						Return Me.Get(DirectCast(_container, QUVIST01Table).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(DirectCast(_container, QUVIST01Table).IDXColumn, value)
					End Set
				End Property

				Public Property CONDITION() As String
					Get
						Return Me.Get(DirectCast(_container, QUVIST01Table).CONDITIONColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, QUVIST01Table).CONDITIONColumn, value)
					End Set
				End Property

				Public Property DESCRIPTION() As String
					Get
						Return Me.Get(DirectCast(_container, QUVIST01Table).DESCRIPTIONColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, QUVIST01Table).DESCRIPTIONColumn, value)
					End Set
				End Property

				Public Property XAMLCODE() As String
					Get
						Return Me.Get(DirectCast(_container, QUVIST01Table).XAMLCODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, QUVIST01Table).XAMLCODEColumn, value)
					End Set
				End Property


				''' <summary>
				''' Get-or-create lookup. It searches the USERCTRL index on REFPKEY for this row's
				''' PKEY and returns the first match. If there is no match, it builds, keys and adds
				''' a new child row. So the first read on a row with PKEY "A" adds a USERCTRL row
				''' with REFPKEY "A", and later reads return that same row as row(0). If several
				''' rows match, only the first is ever used.
				''' </summary>
				Public ReadOnly Property USERCTRL_Row() As QUVIST01View.USERCTRLTable.USERCTRLRow
					Get
						Dim ct = DirectCast(MyBase.GetSafeChildTableProperties("USERCTRL"), USERCTRLTable)
						Dim row = ct.IndexContainer.GetIndex(New ModelColumn() {ct.REFPKEYColumn}).Rows(New Object() {PKEY})
						Dim result As USERCTRLTable.USERCTRLRow
						' A non-empty result means a child already exists, so nothing is created.
						If Not row.Count = 0 Then
							result = TryCast(row(0), USERCTRLTable.USERCTRLRow)
						Else
							Dim newrow = ct.NewRow
							result = TryCast(newrow, USERCTRLTable.USERCTRLRow)
							' Format "N" gives 32 hex digits without hyphens.
							result.PKEY = Guid.NewGuid().ToString("N") ' muss so sein wenn kein autoinc möglich ist
							result.REFPKEY = Me.PKEY
							' Adding the row to the table is what lets the next read find it
							' through the REFPKEY index instead of creating another one.
							Call ct.AddRow(newrow)
						End If
						Return result
					End Get
				End Property

				''' <summary>
				''' The getter goes through USERCTRL_Row, so reading this property can create the
				''' USERCTRL child. The setter writes the same value to both VALUEDB and VALUE. It
				''' skips the write when CommonFunctions.Compare.String reports the stored VALUEDB
				''' as equal, which leaves an unchanged row untouched.
				''' </summary>
				Public Property USERCTRL() As String
					Get
						Return USERCTRL_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						Dim urow = USERCTRL_Row
						If Not CommonFunctions.Compare.[String](urow.VALUEDB, value) Then
							urow.VALUEDB = value
							urow.VALUE = value
						End If
					End Set
				End Property

				''' <summary>
				''' Returns VALUE, which equals VALUEDB right after the USERCTRL setter runs, until
				''' something writes VALUE separately.
				''' </summary>
				Public ReadOnly Property USERCTRL_DESC() As String
					Get
						Return USERCTRL_Row.VALUE
					End Get
				End Property
				''' <summary>
				''' Default indexed property that returns the child at position rowIndex (0-based)
				''' among the rows matching this PKEY. If that position is missing and ensureRow is
				''' False, it returns Nothing. With ensureRow it appends rows until the position
				''' exists. For example, with 1 existing child and rowIndex 2, it adds rows with IDX
				''' 1 and IDX 2 and returns the second.
				''' </summary>
				Default Public ReadOnly Property QUVIST01ST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As QUVIST01ST01View.QUVIST01ST01Table.QUVIST01ST01Row
					Get
						Dim ct = DirectCast(MyBase.GetSafeChildTableProperties("QUVIST01ST01"), QUVIST01ST01View.QUVIST01ST01Table)
						Dim row = ct.IndexContainer.GetIndex(New ModelColumn() {ct.REFPKEYColumn}) _
						.Rows(New Object() {PKEY})
						Dim result As QUVIST01ST01View.QUVIST01ST01Table.QUVIST01ST01Row
						If row.Count > rowIndex Then
							result = TryCast(row(rowIndex), QUVIST01ST01View.QUVIST01ST01Table.QUVIST01ST01Row)
							Return result
						End If
						If ensureRow Then
							' The loop ends only because row.Count grows after each AddRow. Each
							' pass adds exactly one row.
							Do
								Dim newrow = CType(ct.NewRow(), QUVIST01ST01View.QUVIST01ST01Table.QUVIST01ST01Row)
								newrow.PKEY = Guid.NewGuid().ToString("N") ' muss so sein wenn kein autoinc möglich ist
								newrow.REFPKEY = PKEY
								' IDX takes the count before this row is added, so rows appended
								' here are numbered by their position.
								newrow.IDX = row.Count
								ct.AddRow(newrow)
								If row.Count > rowIndex Then
									result = newrow
									Exit Do
								End If
							Loop
							Return result
						End If
						Return Nothing
					End Get
				End Property
				''' <summary>
				''' Returns every QUVIST01ST01 child whose REFPKEY equals this PKEY, without
				''' creating any. The sequence is empty when there are none.
				''' </summary>
				Public ReadOnly Property QUVIST01ST01_Rows() As IEnumerable(Of QUVIST01ST01View.QUVIST01ST01Table.QUVIST01ST01Row)
					Get
						Dim ct = DirectCast(MyBase.GetSafeChildTableProperties("QUVIST01ST01"), QUVIST01ST01View.QUVIST01ST01Table)
						Return ct.IndexContainer.GetIndex(New ModelColumn() {ct.REFPKEYColumn}) _
						.Rows(New Object() {PKEY}).AsEnumerable(Of QUVIST01ST01View.QUVIST01ST01Table.QUVIST01ST01Row)()
					End Get
				End Property


			End Class


#End Region

		End Class

		'---------------------------------------------------------
		' class: USERCTRLTable
		'
		' summary:	Table in View, contains access to columns
		'---------------------------------------------------------
		Public Class USERCTRLTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Parentless constructor used by Clone; it only registers the columns.
			''' </summary>
			Protected Sub New()
				MyBase.New("USERCTRL")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' This child table creates no relations of its own. The link to QUVIST01 is made by
			''' QUVIST01Table's constructor after this one returns.
			''' </summary>
			Public Sub New(ByVal parentTable As QUVIST01View.QUVIST01Table)
				MyBase.New("USERCTRL", parentTable)
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New USERCTRLTable())
			End Function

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
			''' Same keying as in QUVIST01Table: new rows start with RowIdentifier as their primary
			''' key.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New USERCTRLTable.USERCTRLRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(USERCTRLTable.USERCTRLRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					' Reported as Child, unlike QUVIST01Table, which reports View.
					Return enumTableKind.Child
				End Get
			End Property

#Region "Contained Columns"

			''' <summary>
			''' Rows created through QUVIST01Row.USERCTRL_Row get a GUID string here in place of the
			''' RowIdentifier set by InitRow.
			''' </summary>
			Public Readonly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With
				{
					.IsPKey = True
				}
			''' <summary>
			''' Holds the PKEY of the owning QUVIST01 row. This is the key of the index that
			''' USERCTRL_Row searches.
			''' </summary>
			Public Readonly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
			Public Readonly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
			Public Readonly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
			Public Readonly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
			Public Readonly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
			Public Readonly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
			''' <summary>
			''' QUVIST01Row.USERCTRL writes this column and VALUE together.
			''' </summary>
			Public Readonly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

#End Region

#Region "Contained Relations"


#End Region

#Region "Contained Row"

			''' <summary>
			''' Typed row for USERCTRLTable. Each property casts _container to USERCTRLTable to
			''' reach its column, so the row must belong to that table type.
			''' </summary>
			Public Class USERCTRLRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As USERCTRLTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY() As String
					Get
						Return Me.Get(DirectCast(_container, USERCTRLTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, USERCTRLTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY() As String
					Get
						Return Me.Get(DirectCast(_container, USERCTRLTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, USERCTRLTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX() As Integer
					Get
						Return Me.Get(DirectCast(_container, USERCTRLTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(DirectCast(_container, USERCTRLTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE() As String
					Get
						Return Me.Get(DirectCast(_container, USERCTRLTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, USERCTRLTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC() As String
					Get
						Return Me.Get(DirectCast(_container, USERCTRLTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, USERCTRLTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE() As String
					Get
						Return Me.Get(DirectCast(_container, USERCTRLTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, USERCTRLTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.Get(DirectCast(_container, USERCTRLTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, USERCTRLTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' Read by QUVIST01Row.USERCTRL; VALUE is read by USERCTRL_DESC.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return Me.Get(DirectCast(_container, USERCTRLTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, USERCTRLTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class


#End Region

		End Class


#End Region

#Region "View Columns Access"

		''' <summary>
		''' Set only in CreateColumns and Nothing until it runs. The public ...Column properties
		''' below return these fields as they are.
		''' </summary>
		Protected _QUVIST01_CONDITIONColumn As ModelColumn(Of String, String)
		Protected _QUVIST01_DESCRIPTIONColumn As ModelColumn(Of String, String)
		Protected _QUVIST01_XAMLCODEColumn As ModelColumn(Of String, String)
		Protected _USERCTRL_VALUEColumn As ModelColumn(Of String, String)
		Protected _USERCTRL_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _USERCTRL_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _USERCTRL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _USERCTRL_VALUEQMODEColumn As ModelColumn(Of String, String)

#End Region

#Region "Construction"

		''' <summary>
		''' Every constructor passes the same view name, "QUVI_QUVIST01", to the base class. This
		''' overload is the one chosen by QUVIST01Table.CreateView when there is no parent row.
		''' </summary>
		Public Sub New(ByVal mt As QUVIST01Table)
			MyBase.New("QUVI_QUVIST01", mt)
		End Sub

		''' <summary>
		''' This and the three overloads below match, one for one, the typed branches in
		''' QUVIST01Table.CreateView.
		''' </summary>
		Public Sub New(ByVal parentRow As QUVIView.QUVIRowView, ByVal relation As ModelRelation)
			MyBase.New("QUVI_QUVIST01", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As QUVIView.QUVITable.QUVIRow, ByVal relation As ModelRelation)
			MyBase.New("QUVI_QUVIST01", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As QUVIST01RowView, ByVal relation As ModelRelation)
			MyBase.New("QUVI_QUVIST01", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As QUVIST01Table.QUVIST01Row, ByVal relation As ModelRelation)
			MyBase.New("QUVI_QUVIST01", parentRow, relation)
		End Sub

#End Region

#Region "Create Columns"

		''' <summary>
		''' Takes the QUVIST01 and USERCTRL tables from _tables by name. This requires _tables to be
		''' a PeerToPeerDictionary and those entries to be of these table types. Each view column
		''' then wraps one source column under a "&lt;table&gt;_&lt;column&gt;" name. Only
		''' CONDITION, DESCRIPTION and XAMLCODE from QUVIST01 and five USERCTRL columns are
		''' projected; keys, IDX and QUVIST01ST01 are not.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			Dim table01 = DirectCast(CType(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("QUVIST01"), QUVIST01Table)
			Dim table02 = DirectCast(CType(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("USERCTRL"), USERCTRLTable)

			' Each field is assigned before its column is added, so the accessor properties are
			' filled once this method returns.
			_QUVIST01_CONDITIONColumn = New ModelColumn(Of String, String)("QUVIST01_CONDITION", table01.CONDITIONColumn, Nothing, Nothing, New ModelColumnFilter() {})
			MyBase.Columns.Add(_QUVIST01_CONDITIONColumn)
			_QUVIST01_DESCRIPTIONColumn = New ModelColumn(Of String, String)("QUVIST01_DESCRIPTION", table01.DESCRIPTIONColumn, Nothing, Nothing, New ModelColumnFilter() {})
			MyBase.Columns.Add(_QUVIST01_DESCRIPTIONColumn)
			_QUVIST01_XAMLCODEColumn = New ModelColumn(Of String, String)("QUVIST01_XAMLCODE", table01.XAMLCODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
			MyBase.Columns.Add(_QUVIST01_XAMLCODEColumn)
			_USERCTRL_VALUEColumn = New ModelColumn(Of String, String)("USERCTRL_VALUE", table02.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
			MyBase.Columns.Add(_USERCTRL_VALUEColumn)
			_USERCTRL_VALUEDBColumn = New ModelColumn(Of String, String)("USERCTRL_VALUEDB", table02.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
			MyBase.Columns.Add(_USERCTRL_VALUEDBColumn)
			_USERCTRL_VALUEFICColumn = New ModelColumn(Of String, String)("USERCTRL_VALUEFIC", table02.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
			MyBase.Columns.Add(_USERCTRL_VALUEFICColumn)
			_USERCTRL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("USERCTRL_VALUEINFOCONDPARAM", table02.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
			MyBase.Columns.Add(_USERCTRL_VALUEINFOCONDPARAMColumn)
			_USERCTRL_VALUEQMODEColumn = New ModelColumn(Of String, String)("USERCTRL_VALUEQMODE", table02.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
			MyBase.Columns.Add(_USERCTRL_VALUEQMODEColumn)
		End Sub

		Public ReadOnly Property QUVIST01_CONDITIONColumn() As ModelColumn(Of String, String)
			Get
				Return _QUVIST01_CONDITIONColumn
			End Get
		End Property

		Public ReadOnly Property QUVIST01_DESCRIPTIONColumn() As ModelColumn(Of String, String)
			Get
				Return _QUVIST01_DESCRIPTIONColumn
			End Get
		End Property

		Public ReadOnly Property QUVIST01_XAMLCODEColumn() As ModelColumn(Of String, String)
			Get
				Return _QUVIST01_XAMLCODEColumn
			End Get
		End Property

		Public ReadOnly Property USERCTRL_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _USERCTRL_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property USERCTRL_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _USERCTRL_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property USERCTRL_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _USERCTRL_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property USERCTRL_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _USERCTRL_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property USERCTRL_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _USERCTRL_VALUEQMODEColumn
			End Get
		End Property

#End Region

#Region "Access Data"

		''' <summary>
		''' Wraps a table row in the typed row view. The CType requires innerRow to be a
		''' QUVIST01Row.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New QUVIST01RowView(Me, CType(innerRow, QUVIST01Table.QUVIST01Row))
		End Function

		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(QUVIST01RowView)
			End Get
		End Property

#End Region

#Region "Row class"

		Partial Public Class QUVIST01RowView
			Inherits ModelRowView



			''' <summary>
			''' Every row-view property casts _container to QUVIST01View. It then narrows the view's
			''' ModelColumn(Of String, String) to ModelColumn(Of String) so it can call Get and Set,
			''' and each DisplayName carries the label under which the value is shown.
			''' </summary>
			<System.ComponentModel.DisplayName("CONDITION")> _
			Public Property QUVIST01_CONDITION() As String
				Get
					Return Me.Get(DirectCast(DirectCast(_container, QUVIST01View).QUVIST01_CONDITIONColumn, ModelColumn(Of String)))
				End Get
				Set
					Me.[Set](DirectCast(DirectCast(_container, QUVIST01View).QUVIST01_CONDITIONColumn, ModelColumn(Of String)), Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("DESCRIPTION")> _
			Public Property QUVIST01_DESCRIPTION() As String
				Get
					Return Me.Get(DirectCast(DirectCast(_container, QUVIST01View).QUVIST01_DESCRIPTIONColumn, ModelColumn(Of String)))
				End Get
				Set
					Me.[Set](DirectCast(DirectCast(_container, QUVIST01View).QUVIST01_DESCRIPTIONColumn, ModelColumn(Of String)), Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("XAMLCODE")> _
			Public Property QUVIST01_XAMLCODE() As String
				Get
					Return Me.Get(DirectCast(DirectCast(_container, QUVIST01View).QUVIST01_XAMLCODEColumn, ModelColumn(Of String)))
				End Get
				Set
					Me.[Set](DirectCast(DirectCast(_container, QUVIST01View).QUVIST01_XAMLCODEColumn, ModelColumn(Of String)), Value)
				End Set
			End Property

			''' <summary>
			''' Labelled USERCTRL_DESC to match QUVIST01Row.USERCTRL_DESC, which also reads VALUE.
			''' </summary>
			<System.ComponentModel.DisplayName("USERCTRL_DESC")> _
			Public Property USERCTRL_VALUE() As String
				Get
					Return Me.Get(DirectCast(DirectCast(_container, QUVIST01View).USERCTRL_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set
					Me.[Set](DirectCast(DirectCast(_container, QUVIST01View).USERCTRL_VALUEColumn, ModelColumn(Of String)), Value)
				End Set
			End Property

			''' <summary>
			''' Labelled USERCTRL to match QUVIST01Row.USERCTRL, which reads VALUEDB. This setter
			''' only calls Set on the VALUEDB view column; unlike QUVIST01Row.USERCTRL, it does not
			''' itself copy the value into VALUE.
			''' </summary>
			<System.ComponentModel.DisplayName("USERCTRL")> _
			Public Property USERCTRL_VALUEDB() As String
				Get
					Return Me.Get(DirectCast(DirectCast(_container, QUVIST01View).USERCTRL_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set
					Me.[Set](DirectCast(DirectCast(_container, QUVIST01View).USERCTRL_VALUEDBColumn, ModelColumn(Of String)), Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("USERCTRL_VALUEFIC")> _
			Public Property USERCTRL_VALUEFIC() As String
				Get
					Return Me.Get(DirectCast(DirectCast(_container, QUVIST01View).USERCTRL_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set
					Me.[Set](DirectCast(DirectCast(_container, QUVIST01View).USERCTRL_VALUEFICColumn, ModelColumn(Of String)), Value)
				End Set
			End Property

			''' <summary>
			''' Exposes the VALUEINFOCONDPARAM column of the same USERCTRL child; the display name
			''' is kept as the prefixed name.
			''' </summary>
			<System.ComponentModel.DisplayName("USERCTRL_VALUEINFOCONDPARAM")> _
			Public Property USERCTRL_VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(DirectCast(DirectCast(_container, QUVIST01View).USERCTRL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set
					Me.[Set](DirectCast(DirectCast(_container, QUVIST01View).USERCTRL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
				End Set
			End Property

			''' <summary>
			''' Last projected USERCTRL column. Like the others, it fails on the cast if the row
			''' view sits in a container other than QUVIST01View.
			''' </summary>
			<System.ComponentModel.DisplayName("USERCTRL_VALUEQMODE")> _
			Public Property USERCTRL_VALUEQMODE() As String
				Get
					Return Me.Get(DirectCast(DirectCast(_container, QUVIST01View).USERCTRL_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set
					Me.[Set](DirectCast(DirectCast(_container, QUVIST01View).USERCTRL_VALUEQMODEColumn, ModelColumn(Of String)), Value)
				End Set
			End Property

		End Class

#End Region

	End Class

End Namespace
