' Defines a view over a table named "S495" with the columns PKEY, BEZEICHNUNG and DOVEVERZ. It
' also defines that table, its typed row, and two child tables, USERDATAENIDBER and
' USERDATZUIDBER, whose REFPKEY column points at the parent's PKEY. The view wraps an S495Table:
' CreateColumns binds one view column to each table column, and NewRow wraps each table row in an
' S495RowView. The document constructor of S495Table adds its columns, creates both child tables
' and then creates two relations, in that order, before calling InitClass. On S495Row,
' LastModifiedBy, Author and their _DESC forms read and write a single child row, which is found
' through the REFPKEY index and is created and added the first time none matches.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Common
Imports ObroFen.Interfaces
Imports PatConstants

Namespace BaseTypes.PS.S495

	Partial Public Class S495View
		Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"
		''' <summary>
		''' View-side column fields, assigned only in CreateColumns; until that override has run
		''' they are Nothing, and the matching read-only properties return Nothing too.
		''' </summary>
		Protected _S495_BEZEICHNUNGColumn As ModelColumn(Of String, String)
		Protected _S495_DOVEVERZColumn As ModelColumn(Of Integer, Integer)
		Protected _S495_PKEYColumn As ModelColumn(Of String, String)

#End Region
#Region "Ctor"
		''' <summary>
		''' Builds a fresh S495Table for the document, so the table's columns, child tables and
		''' relations exist before the base view receives it.
		''' </summary>
		Public Sub New(ByVal document As S495Document)
			MyClass.New(New S495Table(document))
		End Sub

		''' <summary>
		''' The view name "S495" is also the key that CreateColumns later uses to fetch the table
		''' from _tables.
		''' </summary>
		Public Sub New(ByVal mt As S495Table)
			MyBase.New("S495", mt)
		End Sub

		''' <summary>
		''' Builds a view of the rows related to parentRow through relation, under the same name
		''' "S495".
		''' </summary>
		Public Sub New(ByVal parentRow As S495RowView, ByVal relation As ModelRelation)
			MyBase.New("S495", parentRow, relation)
		End Sub

		''' <summary>
		''' Same as the S495RowView overload, but starts from a table row rather than a view row.
		''' </summary>
		Public Sub New(ByVal parentRow As S495Table.S495Row, ByVal relation As ModelRelation)
			MyBase.New("S495", parentRow, relation)
		End Sub
#End Region
#Region "Columns Creation"
		''' <summary>
		''' Fetches the table stored under "S495" and casts it; an entry of another type makes the
		''' CType throw InvalidCastException.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			Dim t = CType(_tables("S495"), S495Table)

			' Each view column is named "S495_" plus the table column's name, so table column
			' "BEZEICHNUNG" becomes view column "S495_BEZEICHNUNG", and each one reads through to
			' that table column.
			_S495_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("S495_BEZEICHNUNG", t.BEZEICHNUNGColumn)
			Me.Columns.Add(_S495_BEZEICHNUNGColumn)

			_S495_DOVEVERZColumn = New ModelColumn(Of Integer, Integer)("S495_DOVEVERZ", t.DOVEVERZColumn)
			Me.Columns.Add(_S495_DOVEVERZColumn)

			_S495_PKEYColumn = New ModelColumn(Of String, String)("S495_PKEY", t.PKEYColumn)
			Me.Columns.Add(_S495_PKEYColumn)

		End Sub
#End Region
#Region "Columns properties"
		Public ReadOnly Property S495_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
			Get
				Return _S495_BEZEICHNUNGColumn
			End Get
		End Property
		Public ReadOnly Property S495_DOVEVERZColumn() As ModelColumn(Of Integer, Integer)
			Get
				Return _S495_DOVEVERZColumn
			End Get
		End Property
		Public ReadOnly Property S495_PKEYColumn() As ModelColumn(Of String, String)
			Get
				Return _S495_PKEYColumn
			End Get
		End Property

#End Region
#Region "Factory"
		''' <summary>
		''' Wraps each inner table row in a typed view row; innerRow must be an S495Row, or the cast
		''' throws.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New S495RowView(Me, CType(innerRow, S495Table.S495Row))
		End Function

		''' <summary>
		''' Must name the same type that NewRow creates.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(S495RowView)
			End Get
		End Property

#End Region
#Region "T A B L E"
		Partial Public Class S495Table
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Column objects are per-instance read-only fields, so every table instance, clones
			''' included, owns its own set; they join Columns only in AddColumns, and PKEY is
			''' flagged as the primary key.
			''' </summary>
			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG")
			Public ReadOnly DOVEVERZColumn As New ModelColumn(Of Integer)("DOVEVERZ")

			''' <summary>
			''' Parameterless constructor used by Clone: it adds the columns but attaches no
			''' document, creates no child tables and creates no relations.
			''' </summary>
			Protected Sub New()
				MyBase.New("S495")

				AddColumns()
				MyBase.InitClass()
			End Sub

			''' <summary>
			''' The order matters: CreateRelation looks up "PKEY" in this table's Columns and
			''' "REFPKEY" in each child table by name, so the columns and both child tables have to
			''' exist before the relations are made, and InitClass comes last.
			''' </summary>
			Public Sub New(ByVal document As S495Document)
				MyBase.New("S495", document)

				AddColumns()
				CreateChildTables()

				MyBase.CreateRelation("S495_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
				MyBase.CreateRelation("S495_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
				MyBase.InitClass()
			End Sub

			''' <summary>
			''' The new instance comes from the protected constructor, so it has this table's
			''' columns only; InitClone then receives it.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New S495Table())
			End Function

			''' <summary>
			''' Adds the columns in the order PKEY, BEZEICHNUNG, DOVEVERZ; both constructors call
			''' this before anything else that uses Columns.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(PKEYColumn)
				Me.Columns.Add(BEZEICHNUNGColumn)
				Me.Columns.Add(DOVEVERZColumn)

			End Sub

			''' <summary>
			''' Creates one instance of each child table, passing this table as its parent. Because
			''' this method is Overridable, an override must still create both child tables, since
			''' the constructor's CreateRelation calls look them up by name right afterwards.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				Dim childTable As S495View.USERDATAENIDBERTable
				childTable = New S495View.USERDATAENIDBERTable(Me)

				Dim childTable2 As S495View.USERDATZUIDBERTable
				childTable2 = New S495View.USERDATZUIDBERTable(Me)

			End Sub
			''' <summary>
			''' Returns a view built from this table alone; parentRelation and parentRow are not
			''' passed on to it.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				Return New S495View(Me)
			End Function

			''' <summary>
			''' Seeds a new row's key from the base member initialPrimaryKeyValue, whereas both
			''' child tables seed theirs from the row's own RowIdentifier.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = initialPrimaryKeyValue
				Return result
			End Function

			''' <summary>
			''' Every row this table creates goes through InitRow, so its key is set before the
			''' caller sees it.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New S495Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(S495Row)
				End Get
			End Property

			''' <summary>
			''' Marks this as the base table; both child tables report History.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return enumTableKind.Base
				End Get
			End Property

#Region "Row"

			Partial Public Class S495Row
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As S495Table)
					MyBase.New(table)
				End Sub


				''' <summary>
				''' Each typed accessor casts _container to S495Table to reach the column object; a
				''' row held by any other container type throws on access.
				''' </summary>
				Public Property PKEY() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, S495Table).PKEYColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, S495Table).PKEYColumn, Value)
					End Set
				End Property


				Public Property BEZEICHNUNG() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, S495Table).BEZEICHNUNGColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, S495Table).BEZEICHNUNGColumn, Value)
					End Set
				End Property

				Public Property DOVEVERZ() As Integer
					Get
						Return MyBase.Get(Of Integer)(CType(Me._container, S495Table).DOVEVERZColumn)
					End Get
					Set(ByVal Value As Integer)
						MyBase.Set(Of Integer)(CType(Me._container, S495Table).DOVEVERZColumn, Value)
					End Set
				End Property

				''' <summary>
				''' Looks up the REFPKEY index of USERDATAENIDBER using this row's PKEY and returns
				''' the first match, so any further matches are never used. If nothing matches, even
				''' a plain read adds a new child row: for example, parent PKEY "A1" with no child
				''' gives a row whose PKEY is a fresh 32-hex-digit GUID (format "N", no hyphens),
				''' which replaces the RowIdentifier that InitRow set, and whose REFPKEY is "A1".
				''' </summary>
				Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
					Get

						Dim childTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
						Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
						If rows.Count <> 0 Then
							Return CType(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
						Else
							Dim newChildRow = CType(childTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
							newChildRow.PKEY = System.Guid.NewGuid().ToString("N")
							newChildRow.REFPKEY = Me.PKEY

							childTable.AddRow(newChildRow)

							Return newChildRow
						End If

					End Get
				End Property

				''' <summary>
				''' Reading goes through USERDATAENIDBER_Row, so it can add a child row. The setter
				''' writes only when Compare.String reports a difference, and it then writes VALUEDB
				''' and VALUE together. Assigning the current VALUEDB therefore leaves VALUE as it
				''' was, even if VALUE differs from VALUEDB.
				''' </summary>
				Public Property LastModifiedBy() As String
					Get
						Return USERDATAENIDBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						With USERDATAENIDBER_Row
							If Not Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Returns VALUE rather than VALUEDB; the two agree after LastModifiedBy is set,
				''' but they can differ if VALUE is written directly on the child row.
				''' </summary>
				Public ReadOnly Property LastModifiedBy_DESC() As String
					Get
						Return USERDATAENIDBER_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Same lookup-or-create logic as USERDATAENIDBER_Row, but on the USERDATZUIDBER
				''' child table; the new row again takes a "N"-formatted GUID as its PKEY and this
				''' row's PKEY as its REFPKEY.
				''' </summary>
				Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
					Get

						Dim childTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
						Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
						If rows.Count <> 0 Then
							Return CType(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
						Else
							Dim newChildRow = CType(childTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
							newChildRow.PKEY = System.Guid.NewGuid().ToString("N")
							newChildRow.REFPKEY = Me.PKEY

							childTable.AddRow(newChildRow)

							Return newChildRow
						End If

					End Get
				End Property

				''' <summary>
				''' Same rules as LastModifiedBy, applied to the USERDATZUIDBER child row: a read
				''' can add that row, and VALUEDB and VALUE are written together only when
				''' Compare.String finds a change.
				''' </summary>
				Public Property Author() As String
					Get
						Return USERDATZUIDBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						With USERDATZUIDBER_Row
							If Not Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Returns VALUE of the USERDATZUIDBER child row, which matches Author only while
				''' both were last written through the Author setter.
				''' </summary>
				Public ReadOnly Property Author_DESC() As String
					Get
						Return USERDATZUIDBER_Row.VALUE
					End Get
				End Property

			End Class

#End Region
		End Class

		Partial Public Class USERDATAENIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' PKEY is the child row's own key, and REFPKEY holds the parent S495 row's PKEY; the
			''' parent row looks its child up through the index on REFPKEYColumn.
			''' </summary>
			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
			Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
			Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
			Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
			Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
			Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
			Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
			Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
			Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
			Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

			''' <summary>
			''' Parameterless constructor used by Clone; unlike the constructor below, it passes no
			''' parent table to the base.
			''' </summary>
			Protected Sub New()
				MyBase.New("USERDATAENIDBER")

				AddColumns()
				MyBase.InitClass()
			End Sub

			''' <summary>
			''' Registers this table under the name "USERDATAENIDBER" with the S495 table as parent;
			''' the parent's CreateRelation calls look it up by that name.
			''' </summary>
			Public Sub New(ByVal parentTable As S495Table)
				MyBase.New("USERDATAENIDBER", parentTable)

				AddColumns()
				MyBase.InitClass()
			End Sub

			''' <summary>
			''' Clones through the parameterless constructor, so the copy has all 13 columns before
			''' InitClone receives it.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New USERDATAENIDBERTable())
			End Function

			Protected Sub AddColumns()
				Me.Columns.Add(PKEYColumn)
				Me.Columns.Add(REFPKEYColumn)
				Me.Columns.Add(IDXColumn)
				Me.Columns.Add(IDColumn)
				Me.Columns.Add(IDFICColumn)
				Me.Columns.Add(IDQMODEColumn)
				Me.Columns.Add(IDINFOCONDPARAMColumn)
				Me.Columns.Add(IDDBColumn)
				Me.Columns.Add(VALUEColumn)
				Me.Columns.Add(VALUEFICColumn)
				Me.Columns.Add(VALUEQMODEColumn)
				Me.Columns.Add(VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(VALUEDBColumn)

			End Sub

			''' <summary>
			''' The key starts as the row's RowIdentifier; rows created through
			''' S495Row.USERDATAENIDBER_Row then have it overwritten with a GUID string.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New USERDATAENIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(USERDATAENIDBERRow)
				End Get
			End Property

			''' <summary>
			''' History kind, as opposed to the Base kind of the parent table.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return enumTableKind.History
				End Get
			End Property

#Region "Row"

			Partial Public Class USERDATAENIDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As USERDATAENIDBERTable)
					MyBase.New(table)
				End Sub


				''' <summary>
				''' Like S495Row, every accessor casts _container to USERDATAENIDBERTable to reach
				''' its column, so the row has to stay in a table of that type.
				''' </summary>
				Public Property PKEY() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).PKEYColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).PKEYColumn, Value)
					End Set
				End Property


				Public Property REFPKEY() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn, Value)
					End Set
				End Property

				Public Property IDX() As Integer
					Get
						Return MyBase.Get(Of Integer)(CType(Me._container, USERDATAENIDBERTable).IDXColumn)
					End Get
					Set(ByVal Value As Integer)
						MyBase.Set(Of Integer)(CType(Me._container, USERDATAENIDBERTable).IDXColumn, Value)
					End Set
				End Property

				Public Property ID() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDColumn, Value)
					End Set
				End Property

				Public Property IDFIC() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDFICColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDFICColumn, Value)
					End Set
				End Property

				Public Property IDQMODE() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn, Value)
					End Set
				End Property

				Public Property IDINFOCONDPARAM() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
					End Set
				End Property

				Public Property IDDB() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDDBColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDDBColumn, Value)
					End Set
				End Property

				''' <summary>
				''' VALUE and VALUEDB are both written by the parent's LastModifiedBy setter; the
				''' getter reads VALUEDB, and LastModifiedBy_DESC reads VALUE.
				''' </summary>
				Public Property VALUE() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEColumn, Value)
					End Set
				End Property

				Public Property VALUEFIC() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn, Value)
					End Set
				End Property

				Public Property VALUEQMODE() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
					End Set
				End Property

				Public Property VALUEDB() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn, Value)
					End Set
				End Property

			End Class

#End Region
		End Class

		Partial Public Class USERDATZUIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Same 13 columns as USERDATAENIDBERTable; REFPKEY again holds the parent S495 row's
			''' PKEY and is indexed for the parent's lookup.
			''' </summary>
			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
			Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
			Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
			Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
			Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
			Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
			Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
			Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
			Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
			Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

			''' <summary>
			''' Parameterless constructor used by Clone; it has no parent table.
			''' </summary>
			Protected Sub New()
				MyBase.New("USERDATZUIDBER")

				AddColumns()
				MyBase.InitClass()
			End Sub

			''' <summary>
			''' Registers this table under the name "USERDATZUIDBER" with the S495 table as parent,
			''' the name the parent's CreateRelation call uses.
			''' </summary>
			Public Sub New(ByVal parentTable As S495Table)
				MyBase.New("USERDATZUIDBER", parentTable)

				AddColumns()
				MyBase.InitClass()
			End Sub

			''' <summary>
			''' The clone starts from the parameterless constructor and is passed to InitClone.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New USERDATZUIDBERTable())
			End Function

			Protected Sub AddColumns()
				Me.Columns.Add(PKEYColumn)
				Me.Columns.Add(REFPKEYColumn)
				Me.Columns.Add(IDXColumn)
				Me.Columns.Add(IDColumn)
				Me.Columns.Add(IDFICColumn)
				Me.Columns.Add(IDQMODEColumn)
				Me.Columns.Add(IDINFOCONDPARAMColumn)
				Me.Columns.Add(IDDBColumn)
				Me.Columns.Add(VALUEColumn)
				Me.Columns.Add(VALUEFICColumn)
				Me.Columns.Add(VALUEQMODEColumn)
				Me.Columns.Add(VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(VALUEDBColumn)

			End Sub

			''' <summary>
			''' Seeds the key from RowIdentifier; S495Row.USERDATZUIDBER_Row replaces it with a GUID
			''' string when it creates the row.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New USERDATZUIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(USERDATZUIDBERRow)
				End Get
			End Property

			''' <summary>
			''' History kind, like the other child table.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return enumTableKind.History
				End Get
			End Property

#Region "Row"

			Partial Public Class USERDATZUIDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As USERDATZUIDBERTable)
					MyBase.New(table)
				End Sub


				''' <summary>
				''' Every accessor casts _container to USERDATZUIDBERTable, so the row has to belong
				''' to a table of that type.
				''' </summary>
				Public Property PKEY() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).PKEYColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).PKEYColumn, Value)
					End Set
				End Property


				Public Property REFPKEY() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn, Value)
					End Set
				End Property

				Public Property IDX() As Integer
					Get
						Return MyBase.Get(Of Integer)(CType(Me._container, USERDATZUIDBERTable).IDXColumn)
					End Get
					Set(ByVal Value As Integer)
						MyBase.Set(Of Integer)(CType(Me._container, USERDATZUIDBERTable).IDXColumn, Value)
					End Set
				End Property

				Public Property ID() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDColumn, Value)
					End Set
				End Property

				Public Property IDFIC() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDFICColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDFICColumn, Value)
					End Set
				End Property

				Public Property IDQMODE() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn, Value)
					End Set
				End Property

				Public Property IDINFOCONDPARAM() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
					End Set
				End Property

				Public Property IDDB() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDDBColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDDBColumn, Value)
					End Set
				End Property

				''' <summary>
				''' The parent's Author setter writes VALUE together with VALUEDB; Author reads
				''' VALUEDB and Author_DESC reads VALUE.
				''' </summary>
				Public Property VALUE() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEColumn, Value)
					End Set
				End Property

				Public Property VALUEFIC() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn, Value)
					End Set
				End Property

				Public Property VALUEQMODE() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, Value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
					End Set
				End Property

				Public Property VALUEDB() As String
					Get
						Return MyBase.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEDBColumn, Value)
					End Set
				End Property

			End Class

#End Region
		End Class
#End Region
#Region "RowView"
		Partial Public Class S495RowView
			Inherits ModelRowView
			''' <summary>
			''' DisplayName shows the table column name without the "S495_" prefix to
			''' System.ComponentModel consumers; the getter and setter cast _container to S495View
			''' and the view column to ModelColumn(Of String) before calling the base Get and Set.
			''' </summary>
			<System.ComponentModel.DisplayName("BEZEICHNUNG")>
			Public Property S495_BEZEICHNUNG() As String
				Get
					Return MyBase.Get(CType(CType(Me._container, S495View).S495_BEZEICHNUNGColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(CType(CType(Me._container, S495View).S495_BEZEICHNUNGColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			''' <summary>
			''' Same pattern for the integer column: the view column is cast to ModelColumn(Of
			''' Integer), and the row has to sit in an S495View.
			''' </summary>
			<System.ComponentModel.DisplayName("DOVEVERZ")>
			Public Property S495_DOVEVERZ() As Integer
				Get
					Return MyBase.Get(CType(CType(Me._container, S495View).S495_DOVEVERZColumn, ModelColumn(Of Integer)))
				End Get
				Set(ByVal Value As Integer)
					MyBase.Set(CType(CType(Me._container, S495View).S495_DOVEVERZColumn, ModelColumn(Of Integer)), Value)
				End Set
			End Property
			''' <summary>
			''' Exposes the key column through the view; like the other properties, it throws if the
			''' row's container is not an S495View.
			''' </summary>
			<System.ComponentModel.DisplayName("PKEY")>
			Public Property S495_PKEY() As String
				Get
					Return MyBase.Get(CType(CType(Me._container, S495View).S495_PKEYColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(CType(CType(Me._container, S495View).S495_PKEYColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
		End Class
#End Region
	End Class
End Namespace
