' Presents PFAMST02ST01 records, each with its PUBNUMBER child row, as one flattened view whose
' columns combine the record's PUBDATE with the child's VALUE, VALUEFIC, VALUEQMODE,
' VALUEINFOCONDPARAM and VALUEDB. PFAMST02ST01Table holds the records. When it is built under a
' PFAMST02 table, it creates a PUBNUMBERTable beneath itself and relates its own PKEY to the
' child's REFPKEY. The view's CreateColumns maps each view column onto a column of those two
' tables, and NewRow wraps table rows in PFAMST02ST01RowView. The table's CreateView picks the
' view constructor that fits the kind of parent row it is given. Typed rows reach their child
' through PUBNUMBER_Row, which adds a child row on first access if none carries the record's PKEY
' as REFPKEY.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PI.PFAM

	''' <summary>
	''' The view is registered under the name "PFAMST02_PFAMST02ST01" by every constructor, so all
	''' instances, root or nested, share that one name whatever their parent.
	''' </summary>
	Public Class PFAMST02ST01View
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' Root form: the view reads straight from the given table with no parent row or relation;
		''' CreateView uses it when no parent row is passed.
		''' </summary>
		Public Sub New(mt As PFAMST02ST01Table)
			MyBase.New("PFAMST02_PFAMST02ST01", mt)
		End Sub

		''' <summary>
		''' Nested form for a PFAMST02 row view parent; the relation is handed to the base unchanged
		''' to select the matching child rows.
		''' </summary>
		Public Sub New(parentRow As PFAMST02View.PFAMST02RowView, relation As ModelRelation)
			MyBase.New("PFAMST02_PFAMST02ST01", parentRow, relation)
		End Sub
		''' <summary>
		''' Nested form for a raw PFAMST02 table row, as opposed to its row view wrapper.
		''' </summary>
		Public Sub New(parentRow As PFAMST02View.PFAMST02Table.PFAMST02Row, relation As ModelRelation)
			MyBase.New("PFAMST02_PFAMST02ST01", parentRow, relation)
		End Sub
		''' <summary>
		''' Nested form whose parent is a row view of this same view type, so a PFAMST02ST01 view
		''' can be nested under one of its own rows.
		''' </summary>
		Public Sub New(parentRow As PFAMST02ST01RowView, relation As ModelRelation)
			MyBase.New("PFAMST02_PFAMST02ST01", parentRow, relation)
		End Sub

		''' <summary>
		''' Same as the previous overload, but for a raw PFAMST02ST01Row parent.
		''' </summary>
		Public Sub New(parentRow As PFAMST02ST01Table.PFAMST02ST01Row, relation As ModelRelation)
			MyBase.New("PFAMST02_PFAMST02ST01", parentRow, relation)
		End Sub

		''' <summary>
		''' Builds the view's column set from the source tables the base keeps by name; each view
		''' column is named "&lt;table&gt;_&lt;column&gt;" and is bound to the matching column
		''' object of that table.
		''' </summary>
		Protected Overrides Sub CreateColumns()

			' Both name lookups must give tables of these exact types: a wrong type makes
			' DirectCast throw InvalidCastException, and Nothing would fail at the first column
			' access below.
			Dim tblPFAMST02ST01 = DirectCast(_tables("PFAMST02ST01"), PFAMST02ST01Table)
			Dim tblPUBNUMBER = DirectCast(_tables("PUBNUMBER"), PUBNUMBERTable)
			' The Date.MinValue passed here matches the default declared for the table's own
			' PUBDATE column, so an unset date reads the same through the view as through the
			' table row.
			_PFAMST02ST01_PUBDATEColumn = New ModelColumn(Of Date, Date)("PFAMST02ST01_PUBDATE", tblPFAMST02ST01.PUBDATEColumn, Nothing, Date.MinValue)
			Columns.Add(_PFAMST02ST01_PUBDATEColumn)

			' The five PUBNUMBER columns all pass Nothing for both trailing arguments, in line
			' with the table's string columns, whose defaults are Nothing.
			_PUBNUMBER_VALUEColumn = New ModelColumn(Of String, String)("PUBNUMBER_VALUE", tblPUBNUMBER.VALUEColumn, Nothing, Nothing)
			Columns.Add(_PUBNUMBER_VALUEColumn)

			_PUBNUMBER_VALUEFICColumn = New ModelColumn(Of String, String)("PUBNUMBER_VALUEFIC", tblPUBNUMBER.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_PUBNUMBER_VALUEFICColumn)

			_PUBNUMBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PUBNUMBER_VALUEQMODE", tblPUBNUMBER.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_PUBNUMBER_VALUEQMODEColumn)

			_PUBNUMBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PUBNUMBER_VALUEINFOCONDPARAM", tblPUBNUMBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_PUBNUMBER_VALUEINFOCONDPARAMColumn)

			_PUBNUMBER_VALUEDBColumn = New ModelColumn(Of String, String)("PUBNUMBER_VALUEDB", tblPUBNUMBER.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_PUBNUMBER_VALUEDBColumn)
		End Sub

		''' <summary>
		''' The backing fields stay Nothing until CreateColumns runs, and they are assigned nowhere
		''' else, so the public column properties return Nothing before that point.
		''' </summary>
		Protected _PFAMST02ST01_PUBDATEColumn As ModelColumn(Of Date, Date)
		Protected _PUBNUMBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _PUBNUMBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _PUBNUMBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _PUBNUMBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _PUBNUMBER_VALUEDBColumn As ModelColumn(Of String, String)

		''' <summary>
		''' Read by PFAMST02ST01RowView, which casts its container to this view and reads or writes
		''' through these column objects.
		''' </summary>
		Public ReadOnly Property PFAMST02ST01_PUBDATEColumn As ModelColumn(Of Date, Date)
			Get
				Return _PFAMST02ST01_PUBDATEColumn
			End Get
		End Property
		Public ReadOnly Property PUBNUMBER_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _PUBNUMBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property PUBNUMBER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _PUBNUMBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property PUBNUMBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _PUBNUMBER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property PUBNUMBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _PUBNUMBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property PUBNUMBER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _PUBNUMBER_VALUEDBColumn
			End Get
		End Property
		''' <summary>
		''' Each inner row is cast to PFAMST02ST01Row, so an inner row from any other table type
		''' throws InvalidCastException rather than yielding a wrapper.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
			Return New PFAMST02ST01RowView(Me, DirectCast(innerRow, PFAMST02ST01Table.PFAMST02ST01Row))
		End Function

		''' <summary>
		''' Reports the wrapper type that NewRow produces, which is different from the table-level
		''' row type.
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(PFAMST02ST01RowView)
			End Get
		End Property

		''' <summary>
		''' Table of PFAMST02ST01 records; besides its plain columns it owns the PUBNUMBER child
		''' table and the relation that joins them.
		''' </summary>
		Public Class PFAMST02ST01Table
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Builds only the columns and skips the child table and relation; Clone relies on this
			''' form through InitClone.
			''' </summary>
			Protected Sub New()
				MyBase.New("PFAMST02ST01")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Order matters here: columns must exist before the relation can look up PKEY, and the
			''' child table must exist before Me.Column("PUBNUMBER", "REFPKEY") can find it;
			''' InitClass runs last, after both.
			''' </summary>
			Public Sub New(parentTable As PFAMST02View.PFAMST02Table)
				MyBase.New("PFAMST02ST01", parentTable)

				'ModelRelation
				AddColumns()
				CreateChildTables()
				' Joins this table's PKEY to the child's REFPKEY, the same pairing that
				' PUBNUMBER_Row uses when it searches the REFPKEY index.
				CreateRelation("PFAMST02ST01_PUBNUMBER", Me.Columns("PKEY"), Me.Column("PUBNUMBER", "REFPKEY"), True)
				InitClass()
			End Sub

			''' <summary>
			''' The clone starts from the parameterless constructor, so whatever InitClone copies,
			''' the clone is not created with its own PUBNUMBER child table or relation.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return Me.InitClone(New PFAMST02ST01Table)
			End Function

			Protected Sub AddColumns()

				Columns.Add(PKEYColumn)
				Columns.Add(USERDATZUIDBERColumn)
				Columns.Add(USERDATAENIDBERColumn)
				Columns.Add(REFPKEYColumn)
				Columns.Add(REFPKEYMAINColumn)
				Columns.Add(IDXColumn)
				Columns.Add(PUBDATEColumn)
			End Sub

			''' <summary>
			''' The new child table is never stored in the local variable's scope; it is passed this
			''' table as its parent, and the relation lookup in the constructor then finds it by the
			''' name "PUBNUMBER".
			''' </summary>
			Protected Overridable Sub CreateChildTables()

				Dim tblPUBNUMBER = New PUBNUMBERTable(Me)
			End Sub

			''' <summary>
			''' Chooses a view constructor by the runtime type of parentRow, checking in turn for no
			''' parent, a PFAMST02 row view, a PFAMST02 row, a row view of this type and a row of
			''' this type.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView

				Dim result As ObroFen.Data.ModelView

				' With no parent row the relation is ignored, and the view is built over this
				' whole table.
				If parentRow Is Nothing Then
					result = New PFAMST02ST01View(Me)
				ElseIf TypeOf parentRow Is PFAMST02View.PFAMST02RowView Then
					result = New PFAMST02ST01View(DirectCast(parentRow, PFAMST02View.PFAMST02RowView), parentRelation)
				ElseIf TypeOf parentRow Is PFAMST02View.PFAMST02Table.PFAMST02Row Then
					result = New PFAMST02ST01View(DirectCast(parentRow, PFAMST02View.PFAMST02Table.PFAMST02Row), parentRelation)
				ElseIf TypeOf parentRow Is PFAMST02ST01View.PFAMST02ST01RowView Then
					result = New PFAMST02ST01View(DirectCast(parentRow, PFAMST02ST01View.PFAMST02ST01RowView), parentRelation)
				ElseIf TypeOf parentRow Is PFAMST02ST01View.PFAMST02ST01Table.PFAMST02ST01Row Then
					result = New PFAMST02ST01View(DirectCast(parentRow, PFAMST02ST01View.PFAMST02ST01Table.PFAMST02ST01Row), parentRelation)
				Else

					' Any parent row type not listed above falls back to the base implementation.
					result = MyBase.CreateView(parentRelation, parentRow)
				End If

				Return result
			End Function
			''' <summary>
			''' Every new row gets its RowIdentifier as its primary key, so a row has a PKEY before
			''' it is added or linked to children.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			''' <summary>
			''' Table rows are created only through InitRow, which keeps the primary-key rule above
			''' in force for each of them.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New PFAMST02ST01Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(PFAMST02ST01Row)
				End Get
			End Property

			''' <summary>
			''' Reports this table as the EXTENSION kind; the PUBNUMBER child table reports CHANGE.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.enumTableKind_EXTENSION
				End Get
			End Property
			''' <summary>
			''' Typed access to one record. Each property casts its container to PFAMST02ST01Table,
			''' so the row must belong to a table of that type.
			''' </summary>
			Public Class PFAMST02ST01Row
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As PFAMST02ST01Table)
					MyBase.New(table)
				End Sub

				Public Property PKEY As System.String
					Get
						Return Me.Get(DirectCast(_container, PFAMST02ST01Table).PKEYColumn)
					End Get
					Set(value As System.String)
						Me.Set(DirectCast(_container, PFAMST02ST01Table).PKEYColumn, value)
					End Set
				End Property
				Public Property USERDATZUIDBER As System.String
					Get
						Return Me.Get(DirectCast(_container, PFAMST02ST01Table).USERDATZUIDBERColumn)
					End Get
					Set(value As System.String)
						Me.Set(DirectCast(_container, PFAMST02ST01Table).USERDATZUIDBERColumn, value)
					End Set
				End Property
				Public Property USERDATAENIDBER As System.String
					Get
						Return Me.Get(DirectCast(_container, PFAMST02ST01Table).USERDATAENIDBERColumn)
					End Get
					Set(value As System.String)
						Me.Set(DirectCast(_container, PFAMST02ST01Table).USERDATAENIDBERColumn, value)
					End Set
				End Property
				Public Property REFPKEY As System.String
					Get
						Return Me.Get(DirectCast(_container, PFAMST02ST01Table).REFPKEYColumn)
					End Get
					Set(value As System.String)
						Me.Set(DirectCast(_container, PFAMST02ST01Table).REFPKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEYMAIN As System.String
					Get
						Return Me.Get(DirectCast(_container, PFAMST02ST01Table).REFPKEYMAINColumn)
					End Get
					Set(value As System.String)
						Me.Set(DirectCast(_container, PFAMST02ST01Table).REFPKEYMAINColumn, value)
					End Set
				End Property
				''' <summary>
				''' IDX is an Int32 column whose declared default is 0.
				''' </summary>
				Public Property IDX As System.Int32
					Get
						Return Me.Get(DirectCast(_container, PFAMST02ST01Table).IDXColumn)
					End Get
					Set(value As System.Int32)
						Me.Set(DirectCast(_container, PFAMST02ST01Table).IDXColumn, value)
					End Set
				End Property
				''' <summary>
				''' The declared default for PUBDATE is Date.MinValue.
				''' </summary>
				Public Property PUBDATE As System.DateTime
					Get
						Return Me.Get(DirectCast(_container, PFAMST02ST01Table).PUBDATEColumn)
					End Get
					Set(value As System.DateTime)
						Me.Set(DirectCast(_container, PFAMST02ST01Table).PUBDATEColumn, value)
					End Set
				End Property

				''' <summary>
				''' Returns the child row for this record. If none exists, it creates one and adds
				''' it to the child table, so even a read can add a row.
				''' </summary>
				Public ReadOnly Property PUBNUMBER_Row As PUBNUMBERTable.PUBNUMBERRow
					Get

						' The child table is fetched by the name "PUBNUMBER", the same name its
						' constructor gave it.
						Dim childTable = DirectCast(GetSafeChildTableProperties("PUBNUMBER"), PUBNUMBERTable)
						' Looks up child rows through the index on REFPKEY, using this row's PKEY
						' as the key.
						Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
						' Example: a record with PKEY "A" and no child gets a fresh PUBNUMBER row
						' whose REFPKEY is "A"; that row is then returned.
						If rows.Count = 0 Then

							Dim result = DirectCast(childTable.NewRow, PUBNUMBERTable.PUBNUMBERRow)
							' InitRow has already set the key to the row's RowIdentifier; here it
							' is replaced by a new GUID in "N" format, which is 32 hex digits with
							' no hyphens.
							result.PKEY = System.Guid.NewGuid.ToString("N")
							result.REFPKEY = Me.PKEY
							childTable.AddRow(result)
							Return result
						Else
							' If several children share this REFPKEY, only the first row returned
							' by the index is used.
							Return DirectCast(rows(0), PUBNUMBERTable.PUBNUMBERRow)
						End If
					End Get
				End Property
				''' <summary>
				''' Reads and writes the child's VALUEDB, creating the child row on first use
				''' through PUBNUMBER_Row.
				''' </summary>
				Public Property PUBNUMBER As String
					Get

						Return PUBNUMBER_Row.VALUEDB
					End Get
					Set(value As String)

						' The child row is fetched once and reused, so both writes below go to the
						' same row.
						Dim it = PUBNUMBER_Row
						' Only a value that Compare.String reports as different is written. When
						' it is written, VALUE is set to the same text, so VALUE and VALUEDB match
						' after each effective set.
						If Compare.String.Invoke(it.VALUEDB, value) = False Then
							it.VALUEDB = value
							it.VALUE = value
						End If
					End Set
				End Property
				''' <summary>
				''' Returns the child's VALUE, which the PUBNUMBER setter keeps equal to VALUEDB;
				''' like the other accessors it may create the child row.
				''' </summary>
				Public ReadOnly Property PUBNUMBER_DESC As String
					Get

						Return PUBNUMBER_Row.VALUE
					End Get
				End Property

			End Class
			''' <summary>
			''' Only PKEY is flagged as the primary key; InitRow fills it for each new row.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", DirectCast(Nothing, String)) With {.IsPKey = True}
			Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER", DirectCast(Nothing, String))
			Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER", DirectCast(Nothing, String))
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", DirectCast(Nothing, String))
			Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", DirectCast(Nothing, String))
			''' <summary>
			''' Declared default is 0, so an unset IDX reads as 0 and not Nothing.
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0)
			Public ReadOnly PUBDATEColumn As ModelColumn(Of System.DateTime) = New ModelColumn(Of System.DateTime)("PUBDATE", Date.MinValue)
		End Class

		''' <summary>
		''' Child table holding the PUBNUMBER values of PFAMST02ST01 records. Its rows are linked to
		''' their parent through REFPKEY, and it has no child tables of its own.
		''' </summary>
		Public Class PUBNUMBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Used by Clone; unlike the public form, it does not attach the table to a parent.
			''' </summary>
			Protected Sub New()
				MyBase.New("PUBNUMBER")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Unlike the parent table, this form adds no child tables or relations; it only sets
			''' up columns and runs InitClass.
			''' </summary>
			Public Sub New(parentTable As PFAMST02ST01Table)
				MyBase.New("PUBNUMBER", parentTable)

				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return Me.InitClone(New PUBNUMBERTable)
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

			''' <summary>
			''' Applies the same primary-key rule as the parent table: each new row starts with its
			''' RowIdentifier as PKEY, which PUBNUMBER_Row then replaces with a GUID.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New PUBNUMBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(PUBNUMBERRow)
				End Get
			End Property

			''' <summary>
			''' Reports this table as the CHANGE kind, in contrast to the parent's EXTENSION kind.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.enumTableKind_CHANGE
				End Get
			End Property
			''' <summary>
			''' Typed access to one PUBNUMBER row. Each property casts its container to
			''' PUBNUMBERTable, so the row must belong to a table of that type.
			''' </summary>
			Public Class PUBNUMBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As PUBNUMBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As System.String
					Get
						Return Me.Get(DirectCast(_container, PUBNUMBERTable).PKEYColumn)
					End Get
					Set(value As System.String)
						Me.Set(DirectCast(_container, PUBNUMBERTable).PKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEY As System.String
					Get
						Return Me.Get(DirectCast(_container, PUBNUMBERTable).REFPKEYColumn)
					End Get
					Set(value As System.String)
						Me.Set(DirectCast(_container, PUBNUMBERTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property IDX As System.Int32
					Get
						Return Me.Get(DirectCast(_container, PUBNUMBERTable).IDXColumn)
					End Get
					Set(value As System.Int32)
						Me.Set(DirectCast(_container, PUBNUMBERTable).IDXColumn, value)
					End Set
				End Property
				Public Property VALUE As System.String
					Get
						Return Me.Get(DirectCast(_container, PUBNUMBERTable).VALUEColumn)
					End Get
					Set(value As System.String)
						Me.Set(DirectCast(_container, PUBNUMBERTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC As System.String
					Get
						Return Me.Get(DirectCast(_container, PUBNUMBERTable).VALUEFICColumn)
					End Get
					Set(value As System.String)
						Me.Set(DirectCast(_container, PUBNUMBERTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE As System.String
					Get
						Return Me.Get(DirectCast(_container, PUBNUMBERTable).VALUEQMODEColumn)
					End Get
					Set(value As System.String)
						Me.Set(DirectCast(_container, PUBNUMBERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM As System.String
					Get
						Return Me.Get(DirectCast(_container, PUBNUMBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As System.String)
						Me.Set(DirectCast(_container, PUBNUMBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				''' <summary>
				''' The PUBNUMBER property of the parent row reads and writes this field, and copies
				''' each effective write into VALUE as well.
				''' </summary>
				Public Property VALUEDB As System.String
					Get
						Return Me.Get(DirectCast(_container, PUBNUMBERTable).VALUEDBColumn)
					End Get
					Set(value As System.String)
						Me.Set(DirectCast(_container, PUBNUMBERTable).VALUEDBColumn, value)
					End Set
				End Property
			End Class
			''' <summary>
			''' Column definitions are instance fields, so every PUBNUMBERTable, clones included,
			''' has its own column objects.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", DirectCast(Nothing, String)) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", DirectCast(Nothing, String))
			Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0)
			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", DirectCast(Nothing, String))
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", DirectCast(Nothing, String))
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", DirectCast(Nothing, String))
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", DirectCast(Nothing, String))
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", DirectCast(Nothing, String))
		End Class
		Partial Public Class PFAMST02ST01RowView
			Inherits ModelRowView

			''' <summary>
			''' Each property casts its container to PFAMST02ST01View, so this row view only works
			''' inside that view; the class is Partial, so other parts may add members.
			''' </summary>
			<System.ComponentModel.DisplayName("PUBDATE")>
			Public Property PFAMST02ST01_PUBDATE As System.DateTime
				Get
					Return Me.Get(DirectCast(_container, PFAMST02ST01View).PFAMST02ST01_PUBDATEColumn)
				End Get
				Set(value As System.DateTime)
					Me.Set(DirectCast(_container, PFAMST02ST01View).PFAMST02ST01_PUBDATEColumn, value)
				End Set
			End Property

			''' <summary>
			''' Shown under the name "PUBNUMBER_DESC", which matches the table row property that
			''' returns VALUE.
			''' </summary>
			<System.ComponentModel.DisplayName("PUBNUMBER_DESC")>
			Public Property PUBNUMBER_VALUE As System.String
				Get
					Return Me.Get(DirectCast(_container, PFAMST02ST01View).PUBNUMBER_VALUEColumn)
				End Get
				Set(value As System.String)
					Me.Set(DirectCast(_container, PFAMST02ST01View).PUBNUMBER_VALUEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("PUBNUMBER_VALUEFIC")>
			Public Property PUBNUMBER_VALUEFIC As System.String
				Get
					Return Me.Get(DirectCast(_container, PFAMST02ST01View).PUBNUMBER_VALUEFICColumn)
				End Get
				Set(value As System.String)
					Me.Set(DirectCast(_container, PFAMST02ST01View).PUBNUMBER_VALUEFICColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("PUBNUMBER_VALUEQMODE")>
			Public Property PUBNUMBER_VALUEQMODE As System.String
				Get
					Return Me.Get(DirectCast(_container, PFAMST02ST01View).PUBNUMBER_VALUEQMODEColumn)
				End Get
				Set(value As System.String)
					Me.Set(DirectCast(_container, PFAMST02ST01View).PUBNUMBER_VALUEQMODEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("PUBNUMBER_VALUEINFOCONDPARAM")>
			Public Property PUBNUMBER_VALUEINFOCONDPARAM As System.String
				Get
					Return Me.Get(DirectCast(_container, PFAMST02ST01View).PUBNUMBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As System.String)
					Me.Set(DirectCast(_container, PFAMST02ST01View).PUBNUMBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' Shown under the name "PUBNUMBER", which matches the table row property that reads
			''' and writes VALUEDB.
			''' </summary>
			<System.ComponentModel.DisplayName("PUBNUMBER")>
			Public Property PUBNUMBER_VALUEDB As System.String
				Get
					Return Me.Get(DirectCast(_container, PFAMST02ST01View).PUBNUMBER_VALUEDBColumn)
				End Get
				Set(value As System.String)
					Me.Set(DirectCast(_container, PFAMST02ST01View).PUBNUMBER_VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class

End Namespace
