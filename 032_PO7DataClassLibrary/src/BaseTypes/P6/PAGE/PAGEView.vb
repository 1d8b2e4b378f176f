' Builds a single view over PAGE rows that also carries values from the WSL child table, together
' with the typed tables and rows behind that view. A PAGETable built from a document declares its
' own columns, creates four child tables and then relates each child's REFPKEY column to
' PAGE.PKEY. PAGEView.CreateColumns wraps PAGE and WSL table columns in view columns, and
' PAGERowView reads and writes values through them. PAGERow exposes typed fields plus child
' accessors that look up rows through an index on REFPKEY, and some of these accessors create
' missing child rows on demand. The two single-row child tables back the LastModifiedBy and Author
' value pairs.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.P6.PAGE

	''' <summary>
	''' View named "PAGE" whose columns come partly from the PAGE table and partly from its WSL
	''' child table, so one row view shows both side by side.
	''' </summary>
	Public Class PAGEView

		Inherits Specialized.ModelView

		''' <summary>
		''' View columns, one per exposed PAGE or WSL column. They stay Nothing until CreateColumns
		''' has run, and the read-only properties below return them unchanged.
		''' </summary>
		Protected _PAGE_BEZEICHNUNGColumn As ModelColumn(Of String, String)
		Protected _PAGE_DATUMÄN1Column As ModelColumn(Of Date, Date)
		Protected _PAGE_DATUMÄN2Column As ModelColumn(Of Date, Date)
		Protected _PAGE_DATUMÄN3Column As ModelColumn(Of Date, Date)
		Protected _PAGE_DATUMZUColumn As ModelColumn(Of Date, Date)
		Protected _PAGE_PKEYColumn As ModelColumn(Of String, String)
		Protected _PAGE_PREISDATUMColumn As ModelColumn(Of Date, Date)
		Protected _PAGE_USERÄN1Column As ModelColumn(Of String, String)
		Protected _PAGE_USERÄN2Column As ModelColumn(Of String, String)
		Protected _PAGE_USERÄN3Column As ModelColumn(Of String, String)
		Protected _PAGE_USERZUColumn As ModelColumn(Of String, String)
		Protected _WSL_VALUEColumn As ModelColumn(Of String, String)
		Protected _WSL_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _WSL_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _WSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _WSL_VALUEQMODEColumn As ModelColumn(Of String, String)

		''' <summary>
		''' Creates a fresh PAGETable for the document, which also creates the child tables and
		''' their relations, then continues in the table-based constructor.
		''' </summary>
		Public Sub New(document As PAGEDocument)
			MyClass.New(New PAGETable(document))
		End Sub
		''' <summary>
		''' CreateColumns later resolves both "PAGE" and "WSL" through Me.Tables, so the table
		''' passed here needs a WSL child table reachable by that name, as the PAGETable document
		''' constructor creates.
		''' </summary>
		Public Sub New(mt As PAGETable)
			MyBase.New("PAGE", mt)
		End Sub

		''' <summary>
		''' Binds the view to one parent row through a relation. The parent can be given as a row
		''' view or as a raw PAGERow, and the base receives the same "PAGE" name as with the table
		''' constructors.
		''' </summary>
		Public Sub New(parentRow As PAGERowView, relation As ModelRelation)
			MyBase.New("PAGE", parentRow, relation)
		End Sub
		Public Sub New(parentRow As PAGETable.PAGERow, relation As ModelRelation)
			MyBase.New("PAGE", parentRow, relation)
		End Sub

		''' <summary>
		''' Each view column gets a name prefixed with its source table, plus the underlying table
		''' column and Nothing. It is added to Columns at once, so the order of the Add calls fixes
		''' the column order of this view.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			' Both lookups convert the base table type implicitly, so Tables("PAGE") must hold a
			' PAGETable and Tables("WSL") a WSLView.WSLTable, or the conversion throws
			' InvalidCastException.
			Dim _PAGE_View As PAGETable = Me.Tables("PAGE")
			Dim _WSL_View As WSLView.WSLTable = Me.Tables("WSL")
			Me._PAGE_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("PAGE_BEZEICHNUNG",
																		   _PAGE_View.BEZEICHNUNGColumn, Nothing)
			Me.Columns.Add(Me._PAGE_BEZEICHNUNGColumn)
			Me._PAGE_DATUMÄN1Column = New ModelColumn(Of Date, Date)("PAGE_DATUMÄN1",
																		   _PAGE_View.DATUMÄN1Column, Nothing)
			Me.Columns.Add(Me._PAGE_DATUMÄN1Column)
			Me._PAGE_DATUMÄN2Column = New ModelColumn(Of Date, Date)("PAGE_DATUMÄN2",
																		   _PAGE_View.DATUMÄN2Column, Nothing)
			Me.Columns.Add(Me._PAGE_DATUMÄN2Column)
			Me._PAGE_DATUMÄN3Column = New ModelColumn(Of Date, Date)("PAGE_DATUMÄN3",
																		   _PAGE_View.DATUMÄN3Column, Nothing)
			Me.Columns.Add(Me._PAGE_DATUMÄN3Column)
			Me._PAGE_DATUMZUColumn = New ModelColumn(Of Date, Date)("PAGE_DATUMZU",
																		   _PAGE_View.DATUMZUColumn, Nothing)
			Me.Columns.Add(Me._PAGE_DATUMZUColumn)
			Me._PAGE_PKEYColumn = New ModelColumn(Of String, String)("PAGE_PKEY",
																		   _PAGE_View.PKEYColumn, Nothing)
			Me.Columns.Add(Me._PAGE_PKEYColumn)
			Me._PAGE_PREISDATUMColumn = New ModelColumn(Of Date, Date)("PAGE_PREISDATUM",
																		   _PAGE_View.PREISDATUMColumn, Nothing)
			Me.Columns.Add(Me._PAGE_PREISDATUMColumn)
			Me._PAGE_USERÄN1Column = New ModelColumn(Of String, String)("PAGE_USERÄN1",
																		   _PAGE_View.USERÄN1Column, Nothing)
			Me.Columns.Add(Me._PAGE_USERÄN1Column)
			Me._PAGE_USERÄN2Column = New ModelColumn(Of String, String)("PAGE_USERÄN2",
																		   _PAGE_View.USERÄN2Column, Nothing)
			Me.Columns.Add(Me._PAGE_USERÄN2Column)
			Me._PAGE_USERÄN3Column = New ModelColumn(Of String, String)("PAGE_USERÄN3",
																		   _PAGE_View.USERÄN3Column, Nothing)
			Me.Columns.Add(Me._PAGE_USERÄN3Column)
			Me._PAGE_USERZUColumn = New ModelColumn(Of String, String)("PAGE_USERZU",
																		   _PAGE_View.USERZUColumn, Nothing)
			Me.Columns.Add(Me._PAGE_USERZUColumn)
			' From here on the columns come from the WSL child table, not from PAGE, and they need
			' the WSL table to exist already at this point.
			Me._WSL_VALUEColumn = New ModelColumn(Of String, String)("WSL_VALUE",
																		   _WSL_View.VALUEColumn, Nothing)
			Me.Columns.Add(Me._WSL_VALUEColumn)
			Me._WSL_VALUEDBColumn = New ModelColumn(Of String, String)("WSL_VALUEDB",
																		   _WSL_View.VALUEDBColumn, Nothing)
			Me.Columns.Add(Me._WSL_VALUEDBColumn)
			Me._WSL_VALUEFICColumn = New ModelColumn(Of String, String)("WSL_VALUEFIC",
																		   _WSL_View.VALUEFICColumn, Nothing)
			Me.Columns.Add(Me._WSL_VALUEFICColumn)
			Me._WSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("WSL_VALUEINFOCONDPARAM",
																		   _WSL_View.VALUEINFOCONDPARAMColumn, Nothing)
			Me.Columns.Add(Me._WSL_VALUEINFOCONDPARAMColumn)
			Me._WSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("WSL_VALUEQMODE",
																		   _WSL_View.VALUEQMODEColumn, Nothing)
			Me.Columns.Add(Me._WSL_VALUEQMODEColumn)
		End Sub

		''' <summary>
		''' Used by PAGERowView for every get and set. Read before CreateColumns has run, these
		''' accessors return Nothing.
		''' </summary>
		Public ReadOnly Property PAGE_BEZEICHNUNGColumn As ModelColumn(Of String, String)
			Get
				Return Me._PAGE_BEZEICHNUNGColumn
			End Get
		End Property
		Public ReadOnly Property PAGE_DATUMÄN1Column As ModelColumn(Of Date, Date)
			Get
				Return Me._PAGE_DATUMÄN1Column
			End Get
		End Property
		Public ReadOnly Property PAGE_DATUMÄN2Column As ModelColumn(Of Date, Date)
			Get
				Return Me._PAGE_DATUMÄN2Column
			End Get
		End Property
		Public ReadOnly Property PAGE_DATUMÄN3Column As ModelColumn(Of Date, Date)
			Get
				Return Me._PAGE_DATUMÄN3Column
			End Get
		End Property
		Public ReadOnly Property PAGE_DATUMZUColumn As ModelColumn(Of Date, Date)
			Get
				Return Me._PAGE_DATUMZUColumn
			End Get
		End Property
		Public ReadOnly Property PAGE_PKEYColumn As ModelColumn(Of String, String)
			Get
				Return Me._PAGE_PKEYColumn
			End Get
		End Property
		Public ReadOnly Property PAGE_PREISDATUMColumn As ModelColumn(Of Date, Date)
			Get
				Return Me._PAGE_PREISDATUMColumn
			End Get
		End Property
		Public ReadOnly Property PAGE_USERÄN1Column As ModelColumn(Of String, String)
			Get
				Return Me._PAGE_USERÄN1Column
			End Get
		End Property
		Public ReadOnly Property PAGE_USERÄN2Column As ModelColumn(Of String, String)
			Get
				Return Me._PAGE_USERÄN2Column
			End Get
		End Property
		Public ReadOnly Property PAGE_USERÄN3Column As ModelColumn(Of String, String)
			Get
				Return Me._PAGE_USERÄN3Column
			End Get
		End Property
		Public ReadOnly Property PAGE_USERZUColumn As ModelColumn(Of String, String)
			Get
				Return Me._PAGE_USERZUColumn
			End Get
		End Property
		Public ReadOnly Property WSL_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return Me._WSL_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property WSL_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return Me._WSL_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property WSL_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return Me._WSL_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property WSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return Me._WSL_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property WSL_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return Me._WSL_VALUEQMODEColumn
			End Get
		End Property

		''' <summary>
		''' After the base has handled the given loadable, this view and the WSL table go to the
		''' two-argument overload as well, so the table behind the five WSL view columns is also
		''' hooked.
		''' </summary>
		Protected Overrides Sub AddLoadedHandler([loadable] As Global.ObroFen.Interfaces.ILoadable)
			MyBase.AddLoadedHandler([loadable])
			AddLoadedHandler(Me, Me.Tables("WSL"))
		End Sub

		''' <summary>
		''' Wraps each inner row in a PAGERowView so the typed properties at the end of the class
		''' work on it. RowType below reports the same type, and the two must stay in step.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
			Return New PAGERowView(Me, innerRow)
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(PAGERowView)
			End Get
		End Property

		''' <summary>
		''' Typed table for PAGE data. PKEY is its primary key, and the column fields are assigned
		''' in each constructor.
		''' </summary>
		Public Class PAGETable

			Inherits Specialized.ModelTable

			''' <summary>
			''' These fields are ReadOnly, so each constructor has to assign all eleven before
			''' AddColumns puts them into Columns. A field left unassigned would be added as
			''' Nothing.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date)
			Public ReadOnly USERÄN1Column As ModelColumn(Of String)
			Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date)
			Public ReadOnly USERÄN2Column As ModelColumn(Of String)
			Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date)
			Public ReadOnly USERÄN3Column As ModelColumn(Of String)
			Public ReadOnly DATUMZUColumn As ModelColumn(Of Date)
			Public ReadOnly USERZUColumn As ModelColumn(Of String)
			Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
			Public ReadOnly PREISDATUMColumn As ModelColumn(Of Date)


			''' <summary>
			''' Bare constructor used by Clone. It creates the same eleven columns but no child
			''' tables and no relations, and being Protected it cannot be called from outside the
			''' type.
			''' </summary>
			Protected Sub New()
				MyBase.New("PAGE")
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Nothing)
				USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
				DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Nothing)
				USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
				DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Nothing)
				USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
				DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Nothing)
				USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
				BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
				PREISDATUMColumn = New ModelColumn(Of Date)("PREISDATUM", Nothing)
				AddColumns()
				InitClass()
			End Sub


			''' <summary>
			''' Order matters here. The columns come first, then CreateChildTables, then the
			''' relations, because Me(name, column) looks up each child table and its REFPKEY
			''' column, and those exist only after CreateChildTables. InitClass runs last, once
			''' columns, children and relations are in place.
			''' </summary>
			Public Sub New(document As PAGEDocument)
				MyBase.New("PAGE", document)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Nothing)
				USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
				DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Nothing)
				USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
				DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Nothing)
				USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
				DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Nothing)
				USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
				BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
				PREISDATUMColumn = New ModelColumn(Of Date)("PREISDATUM", Nothing)
				AddColumns()
				CreateChildTables()
				' Four relations, one per child table, each from PKEY to the child's REFPKEY. The
				' table names used here must match the tables CreateChildTables builds.
				CreateRelation("PAGE_BV_PREISBER", Columns("PKEY"), Me("BV_PREISBER", "REFPKEY"), True)
				CreateRelation("PAGE_USERDATAENIDBER", Columns("PKEY"), Me("USERDATAENIDBER", "REFPKEY"), True)
				CreateRelation("PAGE_USERDATZUIDBER", Columns("PKEY"), Me("USERDATZUIDBER", "REFPKEY"), True)
				CreateRelation("PAGE_WSL", Columns("PKEY"), Me("WSL", "REFPKEY"), True)
				InitClass()

			End Sub

			''' <summary>
			''' Returns the result of InitClone applied to a bare table from the Protected
			''' constructor, which starts without child tables or relations.
			''' </summary>
			Public Overrides Function Clone() As ModelTable
				Return InitClone(New PAGETable())
			End Function

			''' <summary>
			''' Shared by both constructors. Column order in Columns follows this sequence, which
			''' differs from the order used by PAGEView.CreateColumns.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(PKEYColumn)
				Me.Columns.Add(DATUMÄN1Column)
				Me.Columns.Add(USERÄN1Column)
				Me.Columns.Add(DATUMÄN2Column)
				Me.Columns.Add(USERÄN2Column)
				Me.Columns.Add(DATUMÄN3Column)
				Me.Columns.Add(USERÄN3Column)
				Me.Columns.Add(DATUMZUColumn)
				Me.Columns.Add(USERZUColumn)
				Me.Columns.Add(BEZEICHNUNGColumn)
				Me.Columns.Add(PREISDATUMColumn)
			End Sub

			''' <summary>
			''' Each child table receives this table as its parent in its constructor, and the
			''' document constructor then finds them by name. An override must still provide tables
			''' named BV_PREISBER, USERDATAENIDBER, USERDATZUIDBER and WSL with a REFPKEY column,
			''' since the constructor relates to all four.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				Dim BV_PREISBER As New BV_PREISBERView.BV_PREISBERTable(Me)
				Dim USERDATAENIDBER As New PAGEView.USERDATAENIDBERTable(Me)
				Dim USERDATZUIDBER As New PAGEView.USERDATZUIDBERTable(Me)
				Dim WSL As New WSLView.WSLTable(Me)
			End Sub

			''' <summary>
			''' Builds a PAGEView from this table alone through PAGEView.New(mt). No parent row or
			''' relation is passed on to it.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
				Return New PAGEView(Me)
			End Function

			''' <summary>
			''' Each new PAGE row starts with the shared initialPrimaryKeyValue as its key, unlike
			''' the child tables, which use the row's RowIdentifier. The child accessors key
			''' children by Me.PKEY, so a row's real PKEY should be set before children are read or
			''' created through them.
			''' </summary>
			Protected Overloads Overrides Function InitRow(result As ModelRow) As ModelRow
				result(PrimaryKeyColumn) = Specialized.ModelTable.initialPrimaryKeyValue
				Return result
			End Function

			''' <summary>
			''' Creates and initialises a row but does not add it to the table. Callers add it
			''' themselves, as the child accessors do with AddRow.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New PAGERow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(PAGERow)
				End Get
			End Property
			''' <summary>
			''' In VB, Nothing converted to an enum gives its zero value.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return Nothing
				End Get
			End Property

			''' <summary>
			''' Typed row for PAGETable. Each property casts _container to PAGETable and reads or
			''' writes the matching column field, so the cast throws InvalidCastException for a row
			''' whose container is another type.
			''' </summary>
			Public Class PAGERow
				Inherits ModelRow
				Public Sub New(table As PAGETable)
					MyBase.New(table)
				End Sub

				Public Property [PKEY] As String
					Get
						Return [Get](CType(_container, PAGETable).PKEYColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, PAGETable).PKEYColumn, value)
					End Set
				End Property
				Public Property [DATUMÄN1] As Date
					Get
						Return [Get](CType(_container, PAGETable).DATUMÄN1Column)
					End Get
					Set(value As Date)
						[Set](CType(_container, PAGETable).DATUMÄN1Column, value)
					End Set
				End Property
				Public Property [USERÄN1] As String
					Get
						Return [Get](CType(_container, PAGETable).USERÄN1Column)
					End Get
					Set(value As String)
						[Set](CType(_container, PAGETable).USERÄN1Column, value)
					End Set
				End Property
				Public Property [DATUMÄN2] As Date
					Get
						Return [Get](CType(_container, PAGETable).DATUMÄN2Column)
					End Get
					Set(value As Date)
						[Set](CType(_container, PAGETable).DATUMÄN2Column, value)
					End Set
				End Property
				Public Property [USERÄN2] As String
					Get
						Return [Get](CType(_container, PAGETable).USERÄN2Column)
					End Get
					Set(value As String)
						[Set](CType(_container, PAGETable).USERÄN2Column, value)
					End Set
				End Property
				Public Property [DATUMÄN3] As Date
					Get
						Return [Get](CType(_container, PAGETable).DATUMÄN3Column)
					End Get
					Set(value As Date)
						[Set](CType(_container, PAGETable).DATUMÄN3Column, value)
					End Set
				End Property
				Public Property [USERÄN3] As String
					Get
						Return [Get](CType(_container, PAGETable).USERÄN3Column)
					End Get
					Set(value As String)
						[Set](CType(_container, PAGETable).USERÄN3Column, value)
					End Set
				End Property
				Public Property [DATUMZU] As Date
					Get
						Return [Get](CType(_container, PAGETable).DATUMZUColumn)
					End Get
					Set(value As Date)
						[Set](CType(_container, PAGETable).DATUMZUColumn, value)
					End Set
				End Property
				Public Property [USERZU] As String
					Get
						Return [Get](CType(_container, PAGETable).USERZUColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, PAGETable).USERZUColumn, value)
					End Set
				End Property
				Public Property [BEZEICHNUNG] As String
					Get
						Return [Get](CType(_container, PAGETable).BEZEICHNUNGColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, PAGETable).BEZEICHNUNGColumn, value)
					End Set
				End Property
				Public Property [PREISDATUM] As Date
					Get
						Return [Get](CType(_container, PAGETable).PREISDATUMColumn)
					End Get
					Set(value As Date)
						[Set](CType(_container, PAGETable).PREISDATUMColumn, value)
					End Set
				End Property

				''' <summary>
				''' Default indexer returning the child at position rowIndex among the BV_PREISBER
				''' rows whose REFPKEY equals this row's PKEY. When there are too few and ensureRow
				''' is True, it appends rows until that position exists. For example, with one child
				''' and rowIndex 3 it adds rows with IDX 1, 2 and 3 and returns the last one.
				''' Without ensureRow, a missing position returns Nothing.
				''' </summary>
				Default Public ReadOnly Property [BV_PREISBER_Row](rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_PREISBERView.BV_PREISBERTable.BV_PREISBERRow
					Get
						Dim childTable = DirectCast(GetSafeChildTableProperties("BV_PREISBER"), BV_PREISBERView.BV_PREISBERTable)
						' The index on REFPKEY gives the children in the collection's own order.
						' rowIndex counts positions in that collection, not IDX values.
						Dim childRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
						Dim res As BV_PREISBERView.BV_PREISBERTable.BV_PREISBERRow
						If childRows.Count > rowIndex Then
							res = childRows(rowIndex)
						ElseIf ensureRow Then
							' Each new child gets a fresh 32-digit GUID string as key, this row's
							' PKEY as REFPKEY, and the count before adding as IDX. The loop tests
							' childRows.Count again after each AddRow, so it ends only if the
							' collection returned by Rows grows as rows are added.
							Do
								res = childTable.NewRow()
								res.PKEY = Guid.NewGuid.ToString("N")
								res.REFPKEY = Me.PKEY
								res.IDX = childRows.Count
								childTable.AddRow(res)
							Loop Until childRows.Count > rowIndex
						Else
							res = Nothing
						End If
						Return res
					End Get
				End Property
				''' <summary>
				''' Uses the same REFPKEY index lookup as the indexer but never creates rows.
				''' </summary>
				Public ReadOnly Property [BV_PREISBER_Rows] As IEnumerable(Of BV_PREISBERView.BV_PREISBERTable.BV_PREISBERRow)
					Get
						Dim childTable = DirectCast(GetSafeChildTableProperties("BV_PREISBER"), BV_PREISBERView.BV_PREISBERTable)
						Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_PREISBERView.BV_PREISBERTable.BV_PREISBERRow)
					End Get
				End Property
				''' <summary>
				''' A read never creates a BV_PREISBER row and returns Nothing for a missing
				''' position. A write calls the indexer with ensureRow True, so setting index 2 on a
				''' row with no children creates three child rows and stores the value in the last
				''' one.
				''' </summary>
				Public Property PREISEl(index As Integer) As String
					Get
						Dim row = Me.BV_PREISBER_Row(index)
						If row IsNot Nothing Then
							Return row.PREIS
						Else
							Return Nothing
						End If
					End Get
					Set(value As String)
						Me.BV_PREISBER_Row(index, True).PREIS = value
					End Set
				End Property
				''' <summary>
				''' Same read and write rule as PREISEl, applied to TAXANLASS. Both values at one
				''' index therefore live on the same child row.
				''' </summary>
				Public Property TAXANLASSEl(index As Integer) As String
					Get
						Dim row = Me.BV_PREISBER_Row(index)
						If row IsNot Nothing Then
							Return row.TAXANLASS
						Else
							Return Nothing
						End If
					End Get
					Set(value As String)
						Me.BV_PREISBER_Row(index, True).TAXANLASS = value
					End Set
				End Property

				''' <summary>
				''' Returns the first USERDATAENIDBER row for this PKEY. If there is none, it
				''' creates one with a GUID key and this PKEY as REFPKEY and adds it, so even a read
				''' can add a row. IDX is not set, and any rows after the first are never returned.
				''' </summary>
				Public ReadOnly Property [USERDATAENIDBER_Row] As USERDATAENIDBERTable.USERDATAENIDBERRow
					Get
						Dim childTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
						Dim childRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
						Dim res As USERDATAENIDBERTable.USERDATAENIDBERRow
						If childRows.Count <> 0 Then
							res = childRows(0)
						Else
							res = childTable.NewRow()
							res.PKEY = Guid.NewGuid.ToString("N")
							res.REFPKEY = Me.PKEY
							childTable.AddRow(res)
						End If
						Return res
					End Get
				End Property
				''' <summary>
				''' Reads VALUEDB from the single child row, so reading can also create that row if
				''' it is missing.
				''' </summary>
				Public Property LastModifiedBy As String
					Get
						Return Me.USERDATAENIDBER_Row.VALUEDB
					End Get
					Set(value As String)
						' Only when Compare.String reports a difference are VALUEDB and VALUE both
						' set to the new value, so LastModifiedBy_DESC then returns the same raw
						' value. An equal value writes nothing to either field.
						With Me.USERDATAENIDBER_Row
							If Not Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property
				''' <summary>
				''' Reads VALUE, the other field of the pair, which can differ from VALUEDB when it
				''' is written somewhere else. Like the getter above, reading can create the child
				''' row.
				''' </summary>
				Public ReadOnly Property LastModifiedBy_DESC As String
					Get
						Return Me.USERDATAENIDBER_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Same get-or-create rule as USERDATAENIDBER_Row, applied to the USERDATZUIDBER
				''' child table.
				''' </summary>
				Public ReadOnly Property [USERDATZUIDBER_Row] As USERDATZUIDBERTable.USERDATZUIDBERRow
					Get
						Dim childTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
						Dim childRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
						Dim res As USERDATZUIDBERTable.USERDATZUIDBERRow
						If childRows.Count <> 0 Then
							res = childRows(0)
						Else
							res = childTable.NewRow()
							res.PKEY = Guid.NewGuid.ToString("N")
							res.REFPKEY = Me.PKEY
							childTable.AddRow(res)
						End If
						Return res
					End Get
				End Property
				''' <summary>
				''' Same pattern as LastModifiedBy, over USERDATZUIDBER_Row: the getter reads
				''' VALUEDB, the setter writes both fields only on a change, and Author_DESC reads
				''' VALUE.
				''' </summary>
				Public Property Author As String
					Get
						Return Me.USERDATZUIDBER_Row.VALUEDB
					End Get
					Set(value As String)
						With Me.USERDATZUIDBER_Row
							If Not Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property
				Public ReadOnly Property Author_DESC As String
					Get
						Return Me.USERDATZUIDBER_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Positional accessor for WSL children with the same growth rule as
				''' BV_PREISBER_Row. Missing positions are filled with rows that get a GUID key,
				''' REFPKEY and IDX equal to the count before adding, and without ensureRow they
				''' return Nothing.
				''' </summary>
				Public ReadOnly Property [WSL_Row](rowIndex As Integer, Optional ensureRow As Boolean = False) As WSLView.WSLTable.WSLRow
					Get
						Dim childTable = DirectCast(GetSafeChildTableProperties("WSL"), WSLView.WSLTable)
						Dim childRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
						Dim res As WSLView.WSLTable.WSLRow
						If childRows.Count > rowIndex Then
							res = childRows(rowIndex)
						ElseIf ensureRow Then
							Do
								res = childTable.NewRow()
								res.PKEY = Guid.NewGuid.ToString("N")
								res.REFPKEY = Me.PKEY
								res.IDX = childRows.Count
								childTable.AddRow(res)
							Loop Until childRows.Count > rowIndex
						Else
							res = Nothing
						End If
						Return res
					End Get
				End Property
				''' <summary>
				''' Returns every WSL child of this row through the REFPKEY index, without creating
				''' any.
				''' </summary>
				Public ReadOnly Property [WSL_Rows] As IEnumerable(Of WSLView.WSLTable.WSLRow)
					Get
						Dim childTable = DirectCast(GetSafeChildTableProperties("WSL"), WSLView.WSLTable)
						Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of WSLView.WSLTable.WSLRow)
					End Get
				End Property

			End Class

		End Class

		''' <summary>
		''' Child table of PAGE with thirteen columns: PKEY, REFPKEY, IDX, an ID group and a VALUE
		''' group. PAGETable relates its PKEY to this table's REFPKEY, and PAGERow reads it as a
		''' single row per PAGE row.
		''' </summary>
		Public Class USERDATAENIDBERTable

			Inherits Specialized.ModelTable

			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly IDColumn As ModelColumn(Of String)
			Public ReadOnly IDFICColumn As ModelColumn(Of String)
			Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
			Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly IDDBColumn As ModelColumn(Of String)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)


			''' <summary>
			''' Parentless constructor used only by Clone. It builds the same thirteen columns as
			''' the parent constructor.
			''' </summary>
			Protected Sub New()
				MyBase.New("USERDATAENIDBER")
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
				IDColumn = New ModelColumn(Of String)("ID", Nothing)
				IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
				IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
				IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
				IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Called from PAGETable.CreateChildTables with that table as parent. The column set
			''' and the AddColumns order match the parentless constructor.
			''' </summary>
			Public Sub New(parentTable As PAGEView.PAGETable)
				MyBase.New("USERDATAENIDBER", parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
				IDColumn = New ModelColumn(Of String)("ID", Nothing)
				IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
				IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
				IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
				IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()

			End Sub
			''' <summary>
			''' The clone starts from the parentless constructor, not from the parent one.
			''' </summary>
			Public Overrides Function Clone() As ModelTable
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
			''' Unlike PAGETable, the starting primary key is the row's own RowIdentifier. The
			''' get-or-create accessor in PAGERow then overwrites PKEY with a new GUID string.
			''' </summary>
			Protected Overloads Overrides Function InitRow(result As ModelRow) As ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New USERDATAENIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(USERDATAENIDBERRow)
				End Get
			End Property

			''' <summary>
			''' Returns 2 through implicit conversion to the enum, whereas PAGETable returns the
			''' zero value.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return 2
				End Get
			End Property

			''' <summary>
			''' Typed row whose properties cast _container to USERDATAENIDBERTable, so the cast
			''' throws InvalidCastException for a row from another table.
			''' </summary>
			Public Class USERDATAENIDBERRow
				Inherits ModelRow
				Public Sub New(table As USERDATAENIDBERTable)
					MyBase.New(table)
				End Sub

				Public Property [PKEY] As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).PKEYColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
					End Set
				End Property
				Public Property [REFPKEY] As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
					End Set
				End Property
				''' <summary>
				''' The single-row accessor in PAGERow never sets IDX, so rows it creates keep the
				''' value the row gives this column by default.
				''' </summary>
				Public Property [IDX] As Integer
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						[Set](CType(_container, USERDATAENIDBERTable).IDXColumn, value)
					End Set
				End Property
				Public Property [ID] As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDColumn, value)
					End Set
				End Property
				Public Property [IDFIC] As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDFICColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
					End Set
				End Property
				Public Property [IDQMODE] As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
					End Set
				End Property
				Public Property [IDINFOCONDPARAM] As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property [IDDB] As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDDBColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
					End Set
				End Property
				''' <summary>
				''' VALUE is what LastModifiedBy_DESC returns, and the LastModifiedBy setter writes
				''' it together with VALUEDB.
				''' </summary>
				Public Property [VALUE] As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEColumn)
					End Get
					Set(newValue As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEColumn, newValue)
					End Set
				End Property
				Public Property [VALUEFIC] As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property [VALUEQMODE] As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property [VALUEINFOCONDPARAM] As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				''' <summary>
				''' VALUEDB is what LastModifiedBy reads and compares before writing.
				''' </summary>
				Public Property [VALUEDB] As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
					End Set
				End Property
			End Class

		End Class

		''' <summary>
		''' Same thirteen columns as USERDATAENIDBERTable, under the name USERDATZUIDBER. PAGERow
		''' uses it as the single row behind Author and Author_DESC.
		''' </summary>
		Public Class USERDATZUIDBERTable

			Inherits Specialized.ModelTable

			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly IDColumn As ModelColumn(Of String)
			Public ReadOnly IDFICColumn As ModelColumn(Of String)
			Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
			Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly IDDBColumn As ModelColumn(Of String)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)


			''' <summary>
			''' Parentless constructor used only by Clone.
			''' </summary>
			Protected Sub New()
				MyBase.New("USERDATZUIDBER")
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
				IDColumn = New ModelColumn(Of String)("ID", Nothing)
				IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
				IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
				IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
				IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Called from PAGETable.CreateChildTables with that table as parent.
			''' </summary>
			Public Sub New(parentTable As PAGEView.PAGETable)
				MyBase.New("USERDATZUIDBER", parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
				IDColumn = New ModelColumn(Of String)("ID", Nothing)
				IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
				IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
				IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
				IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' The clone starts from the parentless constructor.
			''' </summary>
			Public Overrides Function Clone() As ModelTable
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
			''' Starts the key at the row's RowIdentifier. USERDATZUIDBER_Row then replaces it with
			''' a GUID string.
			''' </summary>
			Protected Overloads Overrides Function InitRow(result As ModelRow) As ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New USERDATZUIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(USERDATZUIDBERRow)
				End Get
			End Property

			''' <summary>
			''' Same value, 2, as USERDATAENIDBERTable.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return 2
				End Get
			End Property

			''' <summary>
			''' Typed row whose properties cast _container to USERDATZUIDBERTable.
			''' </summary>
			Public Class USERDATZUIDBERRow
				Inherits ModelRow
				Public Sub New(table As USERDATZUIDBERTable)
					MyBase.New(table)
				End Sub

				Public Property [PKEY] As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).PKEYColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
					End Set
				End Property
				Public Property [REFPKEY] As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property [IDX] As Integer
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						[Set](CType(_container, USERDATZUIDBERTable).IDXColumn, value)
					End Set
				End Property
				Public Property [ID] As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDColumn, value)
					End Set
				End Property
				Public Property [IDFIC] As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDFICColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
					End Set
				End Property
				Public Property [IDQMODE] As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
					End Set
				End Property
				Public Property [IDINFOCONDPARAM] As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property [IDDB] As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDDBColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
					End Set
				End Property
				''' <summary>
				''' VALUE is what Author_DESC returns, and the Author setter writes it together with
				''' VALUEDB.
				''' </summary>
				Public Property [VALUE] As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEColumn)
					End Get
					Set(newValue As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEColumn, newValue)
					End Set
				End Property
				Public Property [VALUEFIC] As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property [VALUEQMODE] As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property [VALUEINFOCONDPARAM] As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				''' <summary>
				''' VALUEDB is what Author reads and compares before writing.
				''' </summary>
				Public Property [VALUEDB] As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
					End Set
				End Property
			End Class

		End Class


		Partial Public Class PAGERowView

			Inherits ModelRowView

			''' <summary>
			''' Each property goes through the view column fields of PAGEView, so it casts
			''' _container to PAGEView and relies on CreateColumns having filled those fields.
			''' DisplayName sets the label shown for the property.
			''' </summary>
			<DisplayName("BEZEICHNUNG")>
			Public Property PAGE_BEZEICHNUNG As String
				Get
					Return Me.Get(CType(_container, PAGEView).PAGE_BEZEICHNUNGColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, PAGEView).PAGE_BEZEICHNUNGColumn, value)
				End Set
			End Property
			<DisplayName("DATUMÄN1")>
			Public Property PAGE_DATUMÄN1 As Date
				Get
					Return Me.Get(CType(_container, PAGEView).PAGE_DATUMÄN1Column)
				End Get
				Set(value As Date)
					Me.Set(CType(_container, PAGEView).PAGE_DATUMÄN1Column, value)
				End Set
			End Property
			<DisplayName("DATUMÄN2")>
			Public Property PAGE_DATUMÄN2 As Date
				Get
					Return Me.Get(CType(_container, PAGEView).PAGE_DATUMÄN2Column)
				End Get
				Set(value As Date)
					Me.Set(CType(_container, PAGEView).PAGE_DATUMÄN2Column, value)
				End Set
			End Property
			<DisplayName("DATUMÄN3")>
			Public Property PAGE_DATUMÄN3 As Date
				Get
					Return Me.Get(CType(_container, PAGEView).PAGE_DATUMÄN3Column)
				End Get
				Set(value As Date)
					Me.Set(CType(_container, PAGEView).PAGE_DATUMÄN3Column, value)
				End Set
			End Property
			<DisplayName("DATUMZU")>
			Public Property PAGE_DATUMZU As Date
				Get
					Return Me.Get(CType(_container, PAGEView).PAGE_DATUMZUColumn)
				End Get
				Set(value As Date)
					Me.Set(CType(_container, PAGEView).PAGE_DATUMZUColumn, value)
				End Set
			End Property
			''' <summary>
			''' PAGE_PKEY can be written here like any other column, even though PKEY is the table's
			''' primary key.
			''' </summary>
			<DisplayName("PKEY")>
			Public Property PAGE_PKEY As String
				Get
					Return Me.Get(CType(_container, PAGEView).PAGE_PKEYColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, PAGEView).PAGE_PKEYColumn, value)
				End Set
			End Property
			<DisplayName("PREISDATUM")>
			Public Property PAGE_PREISDATUM As Date
				Get
					Return Me.Get(CType(_container, PAGEView).PAGE_PREISDATUMColumn)
				End Get
				Set(value As Date)
					Me.Set(CType(_container, PAGEView).PAGE_PREISDATUMColumn, value)
				End Set
			End Property
			<DisplayName("USERÄN1")>
			Public Property PAGE_USERÄN1 As String
				Get
					Return Me.Get(CType(_container, PAGEView).PAGE_USERÄN1Column)
				End Get
				Set(value As String)
					Me.Set(CType(_container, PAGEView).PAGE_USERÄN1Column, value)
				End Set
			End Property
			<DisplayName("USERÄN2")>
			Public Property PAGE_USERÄN2 As String
				Get
					Return Me.Get(CType(_container, PAGEView).PAGE_USERÄN2Column)
				End Get
				Set(value As String)
					Me.Set(CType(_container, PAGEView).PAGE_USERÄN2Column, value)
				End Set
			End Property
			<DisplayName("USERÄN3")>
			Public Property PAGE_USERÄN3 As String
				Get
					Return Me.Get(CType(_container, PAGEView).PAGE_USERÄN3Column)
				End Get
				Set(value As String)
					Me.Set(CType(_container, PAGEView).PAGE_USERÄN3Column, value)
				End Set
			End Property
			<DisplayName("USERZU")>
			Public Property PAGE_USERZU As String
				Get
					Return Me.Get(CType(_container, PAGEView).PAGE_USERZUColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, PAGEView).PAGE_USERZUColumn, value)
				End Set
			End Property
			''' <summary>
			''' The labels cross over: WSL_VALUE is shown as "WSL_DESC" and WSL_VALUEDB as "WSL".
			''' This is the same VALUE and VALUEDB split that LastModifiedBy_DESC and LastModifiedBy
			''' use.
			''' </summary>
			<DisplayName("WSL_DESC")>
			Public Property WSL_VALUE As String
				Get
					Return Me.Get(CType(_container, PAGEView).WSL_VALUEColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, PAGEView).WSL_VALUEColumn, value)
				End Set
			End Property
			<DisplayName("WSL")>
			Public Property WSL_VALUEDB As String
				Get
					Return Me.Get(CType(_container, PAGEView).WSL_VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, PAGEView).WSL_VALUEDBColumn, value)
				End Set
			End Property
			''' <summary>
			''' The remaining WSL properties use their own names as their display labels.
			''' </summary>
			<DisplayName("WSL_VALUEFIC")>
			Public Property WSL_VALUEFIC As String
				Get
					Return Me.Get(CType(_container, PAGEView).WSL_VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, PAGEView).WSL_VALUEFICColumn, value)
				End Set
			End Property
			<DisplayName("WSL_VALUEINFOCONDPARAM")>
			Public Property WSL_VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(CType(_container, PAGEView).WSL_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, PAGEView).WSL_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			<DisplayName("WSL_VALUEQMODE")>
			Public Property WSL_VALUEQMODE As String
				Get
					Return Me.Get(CType(_container, PAGEView).WSL_VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, PAGEView).WSL_VALUEQMODEColumn, value)
				End Set
			End Property
		End Class

	End Class

End Namespace
