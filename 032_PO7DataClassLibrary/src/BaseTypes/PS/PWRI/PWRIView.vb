' Defines a model view over a main table named PWRI and two secondary tables, USERDATAENIDBER and
' USERDATZUIDBER, whose REFPKEY column points at a PWRI row's PKEY. PWRIView wraps a PWRITable.
' Its CreateColumns binds six view columns to the table's columns, and PWRIRowView reads and
' writes a row through those view columns. The document-based PWRITable constructor adds its
' columns, builds both child tables and then relates them by PKEY to REFPKEY, in that order.
' PWRIRow finds or creates the child row for its PKEY and exposes that row's VALUEDB and VALUE as
' LastModifiedBy, Author and their _DESC counterparts.
#Region "Imports"

Imports System.ComponentModel
Imports System.Drawing
Imports System.Runtime.CompilerServices
Imports ObroFen.Common
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Documents

Imports Engine = ObroFen.Data.Specialized

#End Region

Namespace BaseTypes.PS.PWRI

	''' <summary>
	''' View over one PWRITable. Rows handed out by the view are PWRIRowView wrappers around
	''' PWRITable.PWRIRow instances, as NewRow and RowType below show.
	''' </summary>
	Public Class PWRIView
		Inherits Engine.ModelView

		''' <summary>
		''' These view columns stay Nothing until CreateColumns runs. The column properties and
		''' PWRIRowView read them through the container, so they are only usable afterwards.
		''' </summary>
		Protected _PWRI_BEZEICHNUNGColumn As ModelColumn(Of String, String)
		Protected _PWRI_COPYMODEColumn As ModelColumn(Of Integer, Integer)
		Protected _PWRI_DESCRIPTIONColumn As ModelColumn(Of String, String)
		Protected _PWRI_DOMAINRESTRICTIONColumn As ModelColumn(Of Integer, Integer)
		Protected _PWRI_PKEYColumn As ModelColumn(Of String, String)
		Protected _PWRI_REGEXPRESSIONColumn As ModelColumn(Of String, String)

		''' <summary>
		''' Builds a brand-new PWRITable for the document, including its child tables and relations,
		''' and then chains to the table-based constructor.
		''' </summary>
		Public Sub New(ByVal document As PWRIDocument)
			Me.New(New PWRITable(document))
		End Sub


		''' <summary>
		''' Registers the table under the name "PWRI". CreateColumns later fetches it from _tables
		''' by that same key, so the two strings must stay in step.
		''' </summary>
		Public Sub New(ByVal mt As PWRITable)
			MyBase.New("PWRI", mt)
		End Sub


		''' <summary>
		''' Builds the view as a child of a parent row view along the given relation. The table is
		''' still looked up under "PWRI".
		''' </summary>
		Public Sub New(ByVal parentRow As PWRIRowView, ByVal relation As ModelRelation)
			MyBase.New("PWRI", parentRow, relation)
		End Sub


		''' <summary>
		''' Same as the constructor above, but the parent is a raw PWRIRow instead of a row view.
		''' </summary>
		Public Sub New(ByVal parentRow As PWRITable.PWRIRow, ByVal relation As ModelRelation)
			MyBase.New("PWRI", parentRow, relation)
		End Sub

		''' <summary>
		''' Fetches the PWRI table by name and casts it to PWRITable. The cast fails if another
		''' table type is registered under that name. Each view column takes a name with the PWRI_
		''' prefix and the matching table column, and passes Nothing for the remaining three
		''' arguments. Columns are added to the view alphabetically, which differs from the table's
		''' own order in which PKEY comes first.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			Dim table As PWRITable = CType(_tables.Value("PWRI"), PWRITable)

			_PWRI_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("PWRI_BEZEICHNUNG", table.BEZEICHNUNGColumn, Nothing, Nothing, Nothing)
			Columns.Add(_PWRI_BEZEICHNUNGColumn)

			_PWRI_COPYMODEColumn = New ModelColumn(Of Integer, Integer)("PWRI_COPYMODE", table.COPYMODEColumn, Nothing, Nothing, Nothing)
			Columns.Add(_PWRI_COPYMODEColumn)

			_PWRI_DESCRIPTIONColumn = New ModelColumn(Of String, String)("PWRI_DESCRIPTION", table.DESCRIPTIONColumn, Nothing, Nothing, Nothing)
			Columns.Add(_PWRI_DESCRIPTIONColumn)

			_PWRI_DOMAINRESTRICTIONColumn = New ModelColumn(Of Integer, Integer)("PWRI_DOMAINRESTRICTION", table.DOMAINRESTRICTIONColumn, Nothing, Nothing, Nothing)
			Columns.Add(_PWRI_DOMAINRESTRICTIONColumn)

			_PWRI_PKEYColumn = New ModelColumn(Of String, String)("PWRI_PKEY", table.PKEYColumn, Nothing, Nothing, Nothing)
			Columns.Add(_PWRI_PKEYColumn)

			_PWRI_REGEXPRESSIONColumn = New ModelColumn(Of String, String)("PWRI_REGEXPRESSION", table.REGEXPRESSIONColumn, Nothing, Nothing, Nothing)
			Columns.Add(_PWRI_REGEXPRESSIONColumn)

		End Sub

#Region "Column properties"

		''' <summary>
		''' Read-only accessors for the view columns. PWRIRowView casts its container to PWRIView
		''' and reads these to get and set cell values.
		''' </summary>
		Public ReadOnly Property PWRI_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
			Get
				Return _PWRI_BEZEICHNUNGColumn
			End Get
		End Property


		Public ReadOnly Property PWRI_COPYMODEColumn() As ModelColumn(Of Integer, Integer)
			Get
				Return _PWRI_COPYMODEColumn
			End Get
		End Property


		Public ReadOnly Property PWRI_DESCRIPTIONColumn() As ModelColumn(Of String, String)
			Get
				Return _PWRI_DESCRIPTIONColumn
			End Get
		End Property


		Public ReadOnly Property PWRI_DOMAINRESTRICTIONColumn() As ModelColumn(Of Integer, Integer)
			Get
				Return _PWRI_DOMAINRESTRICTIONColumn
			End Get
		End Property


		Public ReadOnly Property PWRI_PKEYColumn() As ModelColumn(Of String, String)
			Get
				Return _PWRI_PKEYColumn
			End Get
		End Property


		Public ReadOnly Property PWRI_REGEXPRESSIONColumn() As ModelColumn(Of String, String)
			Get
				Return _PWRI_REGEXPRESSIONColumn
			End Get
		End Property

#End Region

		''' <summary>
		''' Wraps an inner table row in a PWRIRowView. The CType cast means innerRow must be a
		''' PWRITable.PWRIRow, and any other row type throws InvalidCastException.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New PWRIRowView(Me, CType(innerRow, PWRITable.PWRIRow))
		End Function

		''' <summary>
		''' Reports PWRIRowView as the row type of this view, matching what NewRow builds.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(PWRIRowView)
			End Get
		End Property



		''' <summary>
		''' Main table behind the view. It owns six columns with PKEY as primary key. When built
		''' from a document it also owns the two child tables and the relations to them.
		''' </summary>
		Public Class PWRITable
			Inherits Engine.ModelTable

			''' <summary>
			''' ReadOnly fields, so they can only be assigned in the constructors. The constructors
			''' assign them through lower-case spellings, which name the same fields because Visual
			''' Basic identifiers are case-insensitive.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
			Public ReadOnly REGEXPRESSIONColumn As ModelColumn(Of String)
			Public ReadOnly DESCRIPTIONColumn As ModelColumn(Of String)
			Public ReadOnly COPYMODEColumn As ModelColumn(Of Integer)
			Public ReadOnly DOMAINRESTRICTIONColumn As ModelColumn(Of Integer)

			''' <summary>
			''' Parameterless constructor that Clone uses. It sets up columns only and skips
			''' CreateChildTables and both CreateRelation calls, so an instance built here starts
			''' with no child tables or relations.
			''' </summary>
			Protected Sub New()
				MyBase.New("PWRI")

				' The second argument is Nothing for the string columns and 0 for the integer
				' columns. New ModelColumnFilter(-1) {} is an empty array, because an upper bound
				' of -1 gives zero elements.
				pkeyColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter(-1) {})
				' Marks PKEY as the primary key. InitRow later writes the initial key value
				' through PrimaryKeyColumn.
				pkeyColumn.IsPKey = True
				bEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ModelColumnFilter(-1) {})
				rEGEXPRESSIONColumn = New ModelColumn(Of String)("REGEXPRESSION", Nothing, New ModelColumnFilter(-1) {})
				dESCRIPTIONColumn = New ModelColumn(Of String)("DESCRIPTION", Nothing, New ModelColumnFilter(-1) {})
				cOPYMODEColumn = New ModelColumn(Of Integer)("COPYMODE", 0, New ModelColumnFilter(-1) {})
				dOMAINRESTRICTIONColumn = New ModelColumn(Of Integer)("DOMAINRESTRICTION", 0, New ModelColumnFilter(-1) {})
				' Must run after every column field is assigned, otherwise Columns.Add would
				' receive Nothing. InitClass comes last, once the columns are in place.
				AddColumns()

				InitClass()
			End Sub

			''' <summary>
			''' Full constructor for a table attached to a document. It runs in this order: columns,
			''' child tables, relations, then InitClass.
			''' </summary>
			Public Sub New(ByVal document As PWRIDocument)
				MyBase.New("PWRI", document)


				pkeyColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter(-1) {})
				pkeyColumn.IsPKey = True
				bEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ModelColumnFilter(-1) {})
				rEGEXPRESSIONColumn = New ModelColumn(Of String)("REGEXPRESSION", Nothing, New ModelColumnFilter(-1) {})
				dESCRIPTIONColumn = New ModelColumn(Of String)("DESCRIPTION", Nothing, New ModelColumnFilter(-1) {})
				cOPYMODEColumn = New ModelColumn(Of Integer)("COPYMODE", 0, New ModelColumnFilter(-1) {})
				dOMAINRESTRICTIONColumn = New ModelColumn(Of Integer)("DOMAINRESTRICTION", 0, New ModelColumnFilter(-1) {})
				AddColumns()

				' Must run before the CreateRelation calls below, because those look up the child
				' tables' REFPKEY columns by table name through MyBase.Column.
				CreateChildTables()

				' Links this table's PKEY to the REFPKEY column of each child table under the
				' relation names shown. The final True argument is passed to both relations.
				CreateRelation("PWRI_USERDATAENIDBER", Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
				CreateRelation("PWRI_USERDATZUIDBER", Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)

				InitClass()
			End Sub


			''' <summary>
			''' Builds the instance for InitClone with the parameterless constructor, so before
			''' InitClone runs it holds columns but no child tables or relations.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New PWRITable())
			End Function


			''' <summary>
			''' Adds the columns in a fixed order: PKEY, BEZEICHNUNG, REGEXPRESSION, DESCRIPTION,
			''' COPYMODE, DOMAINRESTRICTION.
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(PKEYColumn)
				Columns.Add(BEZEICHNUNGColumn)
				Columns.Add(REGEXPRESSIONColumn)
				Columns.Add(DESCRIPTIONColumn)
				Columns.Add(COPYMODEColumn)
				Columns.Add(DOMAINRESTRICTIONColumn)

			End Sub


			''' <summary>
			''' Constructs both child tables with this table as parent. The local variables are not
			''' used afterwards, so the tables are reached later only by name, as in the relation
			''' lookups and GetSafeChildTableProperties. Overridable, so a subclass can change which
			''' child tables are built.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				Dim tUSERDATAENIDBER As New PWRIView.USERDATAENIDBERTable(Me)
				Dim tUSERDATZUIDBER As New PWRIView.USERDATZUIDBERTable(Me)

			End Sub


			''' <summary>
			''' Ignores both arguments and returns a fresh PWRIView over this table.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				Return New PWRIView(Me)
			End Function

			''' <summary>
			''' Calls the base InitRow and then overwrites the primary key with
			''' ModelTable.initialPrimaryKeyValue. The child tables instead use each row's
			''' RowIdentifier as the key.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				MyBase.InitRow(result)
				result.Item(PrimaryKeyColumn) = Engine.ModelTable.initialPrimaryKeyValue
				Return result
			End Function

			''' <summary>
			''' Every new row is a PWRIRow run through InitRow, so it starts with the initial
			''' primary key value.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New PWRITable.PWRIRow(Me))
			End Function


			''' <summary>
			''' Reports PWRIRow as the row type, matching what NewRow creates.
			''' </summary>
			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(PWRIRow)
				End Get
			End Property

			''' <summary>
			''' Marks this table as a main table. Both child tables report Secondary.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Main
				End Get
			End Property

			''' <summary>
			''' Typed row of PWRITable. Each column property casts _container to PWRITable and goes
			''' through the base [Get] and [Set] with the matching column.
			''' </summary>
			Public Class PWRIRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As PWRITable)
					MyBase.New(table)
				End Sub


				''' <summary>
				''' Primary key of the row. The child lookups below search for this value in the
				''' child tables' REFPKEY index.
				''' </summary>
				Public Property PKEY() As String
					Get
						Return [Get](CType(_container, PWRITable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, PWRITable).PKEYColumn, value)
					End Set
				End Property


				Public Property BEZEICHNUNG() As String
					Get
						Return [Get](CType(_container, PWRITable).BEZEICHNUNGColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, PWRITable).BEZEICHNUNGColumn, value)
					End Set
				End Property


				Public Property REGEXPRESSION() As String
					Get
						Return [Get](CType(_container, PWRITable).REGEXPRESSIONColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, PWRITable).REGEXPRESSIONColumn, value)
					End Set
				End Property


				Public Property DESCRIPTION() As String
					Get
						Return [Get](CType(_container, PWRITable).DESCRIPTIONColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, PWRITable).DESCRIPTIONColumn, value)
					End Set
				End Property


				Public Property COPYMODE() As Integer
					Get
						Return [Get](CType(_container, PWRITable).COPYMODEColumn)
					End Get
					Set(ByVal value As Integer)
						[Set](CType(_container, PWRITable).COPYMODEColumn, value)
					End Set
				End Property


				Public Property DOMAINRESTRICTION() As Integer
					Get
						Return [Get](CType(_container, PWRITable).DOMAINRESTRICTIONColumn)
					End Get
					Set(ByVal value As Integer)
						[Set](CType(_container, PWRITable).DOMAINRESTRICTIONColumn, value)
					End Set
				End Property

				''' <summary>
				''' Finds or creates this row's USERDATAENIDBER child through the REFPKEY index. For
				''' example, with PKEY "A" and no matching child, it creates a child row and sets
				''' its PKEY to a new GUID in "N" format, 32 hex digits with no hyphens. That
				''' replaces the RowIdentifier key set by the child's InitRow. It then sets REFPKEY
				''' to "A" and adds the row, so the next read finds it. If several children match,
				''' the first one is returned. Even a plain read can therefore add a row.
				''' </summary>
				Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
					Get
						Dim childTable As USERDATAENIDBERTable = CType(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
						Dim rowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
						If rowCollection.Count <> 0 Then
							result = CType(rowCollection(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
						Else
							result = CType(childTable.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
							result.PKEY = System.Guid.NewGuid.ToString("N")
							result.REFPKEY = Me.PKEY
							childTable.AddRow(result)
						End If
						Return result
					End Get
				End Property

#Region " ""copy"" of USERDATAENIDBER_Row columns for easy usage"

				''' <summary>
				''' The getter returns the child's VALUEDB, creating the child row first if none
				''' exists.
				''' </summary>
				Public Property LastModifiedBy() As String
					Get

						Return USERDATAENIDBER_Row.VALUEDB

					End Get
					Set(ByVal value As String)
						' A With block evaluates its expression once, so the find-or-create lookup
						' runs a single time for the whole setter.
						With USERDATAENIDBER_Row
							' Writes only when the new value differs from VALUEDB according to
							' CommonFunctions.Compare.String. For example, if VALUEDB is "x",
							' setting "x" writes nothing, while setting "y" sets both VALUEDB and
							' VALUE to "y".
							If Not (CommonFunctions.Compare.String.Invoke(.VALUEDB, value)) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Returns the child's VALUE rather than VALUEDB. The two are equal after the
				''' LastModifiedBy setter, but they can differ if the child row's VALUE is set
				''' directly.
				''' </summary>
				Public ReadOnly Property LastModifiedBy_DESC As String
					Get

						Return USERDATAENIDBER_Row.VALUE

					End Get
				End Property

#End Region

				''' <summary>
				''' Same find-or-create pattern as USERDATAENIDBER_Row, applied to the
				''' USERDATZUIDBER child table. A missing child is created with a GUID key and
				''' REFPKEY set to this row's PKEY.
				''' </summary>
				Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
					Get
						Dim childTable As USERDATZUIDBERTable = CType(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
						Dim rowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
						If rowCollection.Count <> 0 Then
							result = CType(rowCollection(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
						Else
							result = CType(childTable.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
							result.PKEY = System.Guid.NewGuid.ToString("N")
							result.REFPKEY = Me.PKEY
							childTable.AddRow(result)
						End If
						Return result
					End Get
				End Property

#Region " ""copy"" of USERDATZUIDBER_Row columns for easy usage"

				''' <summary>
				''' Reads and writes the USERDATZUIDBER child's VALUEDB. Like LastModifiedBy, the
				''' setter writes VALUEDB and VALUE together, and only when the compared value
				''' changes.
				''' </summary>
				Public Property Author() As String
					Get

						Return USERDATZUIDBER_Row.VALUEDB

					End Get
					Set(ByVal value As String)
						With USERDATZUIDBER_Row
							If Not (CommonFunctions.Compare.String.Invoke(.VALUEDB, value)) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Returns the USERDATZUIDBER child's VALUE, which can differ from Author if VALUE
				''' was written directly.
				''' </summary>
				Public ReadOnly Property Author_DESC As String
					Get

						Return USERDATZUIDBER_Row.VALUE

					End Get
				End Property

#End Region

			End Class
		End Class

		''' <summary>
		''' Secondary table whose rows hang off a PWRI row through REFPKEY. It has thirteen columns:
		''' key, reference, an integer IDX, and two groups of ID and VALUE string columns.
		''' </summary>
		Public Class USERDATAENIDBERTable
			Inherits Engine.ModelTable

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
			''' Parameterless constructor used by Clone. It builds the same columns but gets no
			''' parent table.
			''' </summary>
			Protected Sub New()
				MyBase.New("USERDATAENIDBER")

				pkeyColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter(-1) {})
				pkeyColumn.IsPKey = True
				rEFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter(-1) {})
				iDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter(-1) {})
				iDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter(-1) {})
				iDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter(-1) {})
				iDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter(-1) {})
				iDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter(-1) {})
				iDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter(-1) {})
				vALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter(-1) {})
				vALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter(-1) {})
				vALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter(-1) {})
				vALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter(-1) {})
				vALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter(-1) {})
				' Runs after every column field is assigned so that no Nothing column is added,
				' and InitClass follows.
				AddColumns()

				InitClass()
			End Sub

			''' <summary>
			''' Called from PWRITable.CreateChildTables with the owning main table as parent.
			''' </summary>
			Public Sub New(ByVal parentTable As PWRITable)
				MyBase.New("USERDATAENIDBER", parentTable)

				pkeyColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter(-1) {})
				pkeyColumn.IsPKey = True
				rEFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter(-1) {})
				iDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter(-1) {})
				iDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter(-1) {})
				iDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter(-1) {})
				iDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter(-1) {})
				iDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter(-1) {})
				iDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter(-1) {})
				vALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter(-1) {})
				vALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter(-1) {})
				vALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter(-1) {})
				vALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter(-1) {})
				vALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter(-1) {})
				AddColumns()

				InitClass()
			End Sub

			''' <summary>
			''' Clones through the parameterless constructor, so the instance passed to InitClone
			''' has no parent table of its own.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New USERDATAENIDBERTable())
			End Function


			''' <summary>
			''' Fixes the column order, starting with PKEY and REFPKEY and then IDX.
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(PKEYColumn)
				Columns.Add(REFPKEYColumn)
				Columns.Add(IDXColumn)
				Columns.Add(IDColumn)
				Columns.Add(IDFICColumn)
				Columns.Add(IDQMODEColumn)
				Columns.Add(IDINFOCONDPARAMColumn)
				Columns.Add(IDDBColumn)
				Columns.Add(VALUEColumn)
				Columns.Add(VALUEFICColumn)
				Columns.Add(VALUEQMODEColumn)
				Columns.Add(VALUEINFOCONDPARAMColumn)
				Columns.Add(VALUEDBColumn)

			End Sub


			''' <summary>
			''' Uses the row's RowIdentifier as its primary key. The PWRIRow child lookup overwrites
			''' this with a GUID string right after NewRow.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				MyBase.InitRow(result)
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function


			''' <summary>
			''' Every new row is a USERDATAENIDBERRow with its key set by InitRow.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New USERDATAENIDBERTable.USERDATAENIDBERRow(Me))
			End Function


			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(USERDATAENIDBERRow)
				End Get
			End Property

			''' <summary>
			''' Marks this table as Secondary, in contrast to the Main kind of PWRITable.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Secondary
				End Get
			End Property

			''' <summary>
			''' Typed row of USERDATAENIDBERTable. Each property casts _container to
			''' USERDATAENIDBERTable and uses the matching column.
			''' </summary>
			Public Class USERDATAENIDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As USERDATAENIDBERTable)
					MyBase.New(table)
				End Sub


				Public Property PKEY() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
					End Set
				End Property


				''' <summary>
				''' Holds the parent PWRI row's PKEY. The PWRIRow lookup searches an index on this
				''' column, and the relation created in PWRITable joins on it.
				''' </summary>
				Public Property REFPKEY() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
					End Set
				End Property


				Public Property IDX() As Integer
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						[Set](CType(_container, USERDATAENIDBERTable).IDXColumn, value)
					End Set
				End Property


				Public Property ID() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDColumn, value)
					End Set
				End Property


				Public Property IDFIC() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDFICColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
					End Set
				End Property


				Public Property IDQMODE() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
					End Set
				End Property


				Public Property IDINFOCONDPARAM() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property


				Public Property IDDB() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDDBColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
					End Set
				End Property


				''' <summary>
				''' Display value of the child row. The parent's LastModifiedBy_DESC returns it.
				''' </summary>
				Public Property VALUE() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
					End Set
				End Property


				Public Property VALUEFIC() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
					End Set
				End Property


				Public Property VALUEQMODE() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property


				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property


				''' <summary>
				''' Value the parent's LastModifiedBy reads and compares against before writing.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class
		End Class



		''' <summary>
		''' Second secondary table, with the same column layout, key handling and parent link as
		''' USERDATAENIDBERTable, registered under the name USERDATZUIDBER.
		''' </summary>
		Public Class USERDATZUIDBERTable
			Inherits Engine.ModelTable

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
			''' Parameterless constructor used by Clone. It builds the columns without a parent
			''' table.
			''' </summary>
			Protected Sub New()
				MyBase.New("USERDATZUIDBER")

				pkeyColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter(-1) {})
				pkeyColumn.IsPKey = True
				rEFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter(-1) {})
				iDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter(-1) {})
				iDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter(-1) {})
				iDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter(-1) {})
				iDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter(-1) {})
				iDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter(-1) {})
				iDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter(-1) {})
				vALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter(-1) {})
				vALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter(-1) {})
				vALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter(-1) {})
				vALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter(-1) {})
				vALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter(-1) {})
				AddColumns()

				InitClass()
			End Sub

			''' <summary>
			''' Called from PWRITable.CreateChildTables with the owning main table as parent.
			''' </summary>
			Public Sub New(ByVal parentTable As PWRITable)
				MyBase.New("USERDATZUIDBER", parentTable)

				pkeyColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter(-1) {})
				pkeyColumn.IsPKey = True
				rEFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter(-1) {})
				iDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter(-1) {})
				iDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter(-1) {})
				iDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter(-1) {})
				iDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter(-1) {})
				iDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter(-1) {})
				iDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter(-1) {})
				vALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter(-1) {})
				vALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter(-1) {})
				vALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter(-1) {})
				vALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter(-1) {})
				vALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter(-1) {})
				AddColumns()

				InitClass()
			End Sub

			''' <summary>
			''' Clones through the parameterless constructor, like the other child table.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New USERDATZUIDBERTable())
			End Function


			Protected Sub AddColumns()
				Columns.Add(PKEYColumn)
				Columns.Add(REFPKEYColumn)
				Columns.Add(IDXColumn)
				Columns.Add(IDColumn)
				Columns.Add(IDFICColumn)
				Columns.Add(IDQMODEColumn)
				Columns.Add(IDINFOCONDPARAMColumn)
				Columns.Add(IDDBColumn)
				Columns.Add(VALUEColumn)
				Columns.Add(VALUEFICColumn)
				Columns.Add(VALUEQMODEColumn)
				Columns.Add(VALUEINFOCONDPARAMColumn)
				Columns.Add(VALUEDBColumn)

			End Sub


			''' <summary>
			''' Uses the row's RowIdentifier as its primary key. PWRIRow.USERDATZUIDBER_Row replaces
			''' it with a GUID when it creates the child.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				MyBase.InitRow(result)
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function


			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New USERDATZUIDBERTable.USERDATZUIDBERRow(Me))
			End Function


			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(USERDATZUIDBERRow)
				End Get
			End Property

			''' <summary>
			''' Marks this table as Secondary.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Secondary
				End Get
			End Property

			''' <summary>
			''' Typed row of USERDATZUIDBERTable. Each property casts _container to
			''' USERDATZUIDBERTable.
			''' </summary>
			Public Class USERDATZUIDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As USERDATZUIDBERTable)
					MyBase.New(table)
				End Sub


				Public Property PKEY() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
					End Set
				End Property


				''' <summary>
				''' Holds the parent PWRI row's PKEY. USERDATZUIDBER_Row looks children up by this
				''' value.
				''' </summary>
				Public Property REFPKEY() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
					End Set
				End Property


				Public Property IDX() As Integer
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						[Set](CType(_container, USERDATZUIDBERTable).IDXColumn, value)
					End Set
				End Property


				Public Property ID() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDColumn, value)
					End Set
				End Property


				Public Property IDFIC() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDFICColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
					End Set
				End Property


				Public Property IDQMODE() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
					End Set
				End Property


				Public Property IDINFOCONDPARAM() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property


				Public Property IDDB() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDDBColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
					End Set
				End Property


				Public Property VALUE() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
					End Set
				End Property


				Public Property VALUEFIC() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
					End Set
				End Property


				Public Property VALUEQMODE() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property


				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property


				''' <summary>
				''' Value the parent's Author property reads, compares and writes.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class
		End Class




		''' <summary>
		''' Row wrapper produced by PWRIView.NewRow. Each property casts _container to PWRIView and
		''' reads or writes through that view's PWRI_ column, so the container must be a PWRIView
		''' whose CreateColumns has run.
		''' </summary>
		Public Class PWRIRowView
			Inherits ObroFen.Data.ModelRowView

			''' <summary>
			''' DisplayName from System.ComponentModel gives components that read it the bare column
			''' name without the PWRI_ prefix.
			''' </summary>
			<DisplayName("BEZEICHNUNG")> Public Property PWRI_BEZEICHNUNG() As String
				Get
					Return [Get](Of String)(CType(_container, PWRIView).PWRI_BEZEICHNUNGColumn)
				End Get
				Set(ByVal value As String)
					[Set](CType(_container, PWRIView).PWRI_BEZEICHNUNGColumn, value)
				End Set
			End Property

			''' <summary>
			''' The integer columns use [Get](Of Integer) so the value comes back typed.
			''' </summary>
			<DisplayName("COPYMODE")> Public Property PWRI_COPYMODE() As Integer
				Get
					Return [Get](Of Integer)(CType(_container, PWRIView).PWRI_COPYMODEColumn)
				End Get
				Set(ByVal value As Integer)
					[Set](CType(_container, PWRIView).PWRI_COPYMODEColumn, value)
				End Set
			End Property

			<DisplayName("DESCRIPTION")> Public Property PWRI_DESCRIPTION() As String
				Get
					Return [Get](Of String)(CType(_container, PWRIView).PWRI_DESCRIPTIONColumn)
				End Get
				Set(ByVal value As String)
					[Set](CType(_container, PWRIView).PWRI_DESCRIPTIONColumn, value)
				End Set
			End Property

			<DisplayName("DOMAINRESTRICTION")> Public Property PWRI_DOMAINRESTRICTION() As Integer
				Get
					Return [Get](Of Integer)(CType(_container, PWRIView).PWRI_DOMAINRESTRICTIONColumn)
				End Get
				Set(ByVal value As Integer)
					[Set](CType(_container, PWRIView).PWRI_DOMAINRESTRICTIONColumn, value)
				End Set
			End Property

			''' <summary>
			''' Exposes the primary key through the view. The PWRIRow child lookups use this key to
			''' find their rows.
			''' </summary>
			<DisplayName("PKEY")> Public Property PWRI_PKEY() As String
				Get
					Return [Get](Of String)(CType(_container, PWRIView).PWRI_PKEYColumn)
				End Get
				Set(ByVal value As String)
					[Set](CType(_container, PWRIView).PWRI_PKEYColumn, value)
				End Set
			End Property

			<DisplayName("REGEXPRESSION")> Public Property PWRI_REGEXPRESSION() As String
				Get
					Return [Get](Of String)(CType(_container, PWRIView).PWRI_REGEXPRESSIONColumn)
				End Get
				Set(ByVal value As String)
					[Set](CType(_container, PWRIView).PWRI_REGEXPRESSIONColumn, value)
				End Set
			End Property

		End Class
	End Class

End Namespace
