' Defines a typed table K507Table with four columns and two child tables, USERDATZUIDBERTable and
' USERDATAENIDBERTable, which share one thirteen-column layout; K507View exposes the parent's
' columns under names prefixed with K507_. A K507Table built from a K507Document creates both
' child tables and relates its PKEY to each child's REFPKEY. Through that key each K507Row reaches
' one child row per child table, creating it the first time it is read. Author and LastModifiedBy
' read and write the VALUEDB and VALUE fields of those child rows. The view's column fields stay
' Nothing until CreateColumns has run against the registered K507 table.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Common.CommonFunctions
Imports System.ComponentModel
Imports ObroFen.Collections.Generic
Imports PatConstants

Namespace BaseTypes.P6.K507
Partial Public Class K507View
	Inherits ObroFen.Data.Specialized.ModelView


#Region "Table Classes"
	''' <summary>
	''' Parent table of the model: four typed columns, two child tables and a relation from PKEY to
	''' each child's REFPKEY when built with a document.
	''' </summary>
	Public Class K507Table
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Shadows hides any base member of the same name, so code holding only a ModelTable
		''' reference sees the base member, not this typed column; IsPKey marks PKEY as the key
		''' column.
		''' </summary>
		Public Shadows ReadOnly PKEYColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
		Public Shadows ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
		''' <summary>
		''' VGRUFAR and HGRUFAR are typed as Double, so their row properties return Double values.
		''' </summary>
		Public Shadows ReadOnly VGRUFARColumn As ModelColumn(Of Double) =
			New ModelColumn(Of Double)("VGRUFAR", Nothing)
		Public Shadows ReadOnly HGRUFARColumn As ModelColumn(Of Double) =
			New ModelColumn(Of Double)("HGRUFAR", Nothing)

#Region "Row Class"
		''' <summary>
		''' Typed row whose properties read and write values through the column fields of the
		''' K507Table that owns it.
		''' </summary>
		Public Class K507Row
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As K507Table)
				MyBase.New(table)
			End Sub
#Region "Properties"

			''' <summary>
			''' Every accessor casts _container to K507Table, so a K507Row held by any other kind of
			''' container fails with InvalidCastException.
			''' </summary>
			Public Property PKEY As String
				Get
					Return MyBase.[Get](DirectCast(_container, K507Table).PKEYColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, K507Table).PKEYColumn, value)
				End Set
			End Property

			Public Property BEZEICHNUNG As String
				Get
					Return MyBase.[Get](DirectCast(_container, K507Table).BEZEICHNUNGColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, K507Table).BEZEICHNUNGColumn, value)
				End Set
			End Property

			Public Property VGRUFAR As Double
				Get
					Return MyBase.[Get](DirectCast(_container, K507Table).VGRUFARColumn)
				End Get
				Set(value As Double)
					MyBase.[Set](DirectCast(_container, K507Table).VGRUFARColumn, value)
				End Set
			End Property

			Public Property HGRUFAR As Double
				Get
					Return MyBase.[Get](DirectCast(_container, K507Table).HGRUFARColumn)
				End Get
				Set(value As Double)
					MyBase.[Set](DirectCast(_container, K507Table).HGRUFARColumn, value)
				End Set
			End Property
#Region "1:1 child handling"
			''' <summary>
			''' Reading this property has a side effect: when no child row refers to this PKEY yet,
			''' a new one is created and added. Reading Author or Author_DESC therefore adds a child
			''' row.
			''' </summary>
			Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
				Get

					' The child table is fetched by the same name the child table passes to its
					' base constructor; DirectCast throws if the object returned is of another
					' type.
					Dim childTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), _
												USERDATZUIDBERTable)

					' 1:1 relationship needs 2 existing columns in the parent and child table!
					Dim criteria As ModelRowCollection = _
						childTable.IndexContainer. _
							GetIndex(New ModelColumn() {childTable.REFPKEYColumn}). _
							Rows(New Object() {PKEY})

					' Count is an Integer used as a Boolean, so any nonzero count counts as a
					' match. With duplicates only the first row is returned, and the rest are
					' never read here.
					If criteria.Count Then
						Return DirectCast(criteria(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
					End If

					' NewRow runs the child's InitRow, which sets the primary key to
					' RowIdentifier; the next line replaces that key.
					Dim newRowByT As USERDATZUIDBERTable.USERDATZUIDBERRow = DirectCast(childTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)

					' The "N" format gives 32 hex digits without hyphens or braces, so each
					' created child row gets its own random key.
					newRowByT.PKEY = Guid.NewGuid.ToString("N")
					' The child row is linked to the parent only by copying its current PKEY. A
					' later change to PKEY leaves this row pointing at the old value, and the next
					' read would create another row.
					newRowByT.REFPKEY = PKEY


					' The lookup above searches only rows of the child table, so the row must be
					' added there to be found on later reads.
					childTable.AddRow(newRowByT)

					Return newRowByT
				End Get
			End Property

			''' <summary>
			''' The getter goes through USERDATZUIDBER_Row, so reading Author on a row without a
			''' child row creates one first and then returns its VALUEDB, which is Nothing for a
			''' fresh row.
			''' </summary>
			Public Property Author As String
				Get
					Return USERDATZUIDBER_Row.VALUEDB
				End Get
				Set(value As String)

					Dim targetRowByR As USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row
					' Both fields are written only when Compare.String reports a difference, so
					' assigning the stored value again leaves the child row untouched.
					If Not Compare.String(targetRowByR.VALUEDB, value) Then
						targetRowByR.VALUEDB = value
						' VALUE receives the same text as VALUEDB, so right after this setter
						' Author_DESC returns what was assigned to Author.
						targetRowByR.VALUE = value
					End If
				End Set
			End Property

			''' <summary>
			''' Returns VALUE rather than VALUEDB; the two differ only when one of them has been
			''' written through some path other than the Author setter.
			''' </summary>
			Public ReadOnly Property Author_DESC As String
				Get
					Return USERDATZUIDBER_Row.VALUE
				End Get
			End Property

			''' <summary>
			''' Same find-or-create logic as USERDATZUIDBER_Row, applied to the USERDATAENIDBER
			''' child table and its own relation.
			''' </summary>
			Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
				Get

					Dim childTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), _
												USERDATAENIDBERTable)

					' 1:1 relationship needs 2 existing columns in the parent and child table!
					Dim criteria As ModelRowCollection = _
						childTable.IndexContainer. _
							GetIndex(New ModelColumn() {childTable.REFPKEYColumn}). _
							Rows(New Object() {PKEY})

					If criteria.Count Then
						Return DirectCast(criteria(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
					End If

					Dim newRowByT As USERDATAENIDBERTable.USERDATAENIDBERRow = DirectCast(childTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)

					newRowByT.PKEY = Guid.NewGuid.ToString("N")
					newRowByT.REFPKEY = PKEY


					childTable.AddRow(newRowByT)

					Return newRowByT
				End Get
			End Property

			''' <summary>
			''' Mirrors Author on the USERDATAENIDBER child row: reading may create that row, and
			''' writing sets VALUEDB and VALUE together only when Compare.String sees a change.
			''' </summary>
			Public Property LastModifiedBy As String
				Get
					Return USERDATAENIDBER_Row.VALUEDB
				End Get
				Set(value As String)

					Dim targetRowByR As USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row
					If Not Compare.String(targetRowByR.VALUEDB, value) Then
						targetRowByR.VALUEDB = value
						targetRowByR.VALUE = value
					End If
				End Set
			End Property

			''' <summary>
			''' Like Author_DESC, reads VALUE of the child row and may create that row first.
			''' </summary>
			Public ReadOnly Property LastModifiedBy_DESC As String
				Get
					Return USERDATAENIDBER_Row.VALUE
				End Get
			End Property
#End Region

#End Region
		End Class
#End Region

		''' <summary>
		''' Used by Clone: builds only the columns, with no document, child tables or relations.
		''' </summary>
		Protected Sub New()
			MyBase.New("K507")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Order matters: the columns must exist before the relations name PKEY, and the child
		''' tables must exist before Column can return their REFPKEY columns.
		''' </summary>
		Public Sub New(ByVal document As K507Document)
			MyBase.New("K507", document)
			AddColumns()
			CreateChildTables()

			' Links this table's PKEY to USERDATZUIDBER.REFPKEY; the lookup in USERDATZUIDBER_Row
			' matches rows on the same pair of columns.
			CreateRelation("K507_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)

			CreateRelation("K507_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)

			InitClass()
		End Sub

		''' <summary>
		''' The clone starts from the parameterless constructor, so it has no child tables or
		''' relations of its own before InitClone fills it.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New K507Table())
		End Function

		''' <summary>
		''' Columns are added in declaration order; the view adds its wrapped columns in a different
		''' order in CreateColumns.
		''' </summary>
		Protected Sub AddColumns()
			Columns.Add(PKEYColumn)
			Columns.Add(BEZEICHNUNGColumn)
			Columns.Add(VGRUFARColumn)
			Columns.Add(HGRUFARColumn)
		End Sub

		''' <summary>
		''' Each child table receives this table as its parent through its constructor. The names
		''' those constructors pass on match the strings used in CreateRelation and in the row
		''' properties.
		''' </summary>
		Protected Overridable Sub CreateChildTables()
			' Some child relations

			Dim tUSERDATZUIDBER = New K507View.USERDATZUIDBERTable(Me)


			Dim tUSERDATAENIDBER = New K507View.USERDATAENIDBERTable(Me)


		End Sub

		''' <summary>
		''' Always wraps this table in a new K507View; the relation and parent row passed in do not
		''' affect the result.
		''' </summary>
		Public Overrides Function CreateView(ByVal parentRelation As [ObroFen].Data.ModelRelation, parentRow As [ObroFen].Data.ModelRowBase) As [ObroFen].Data.ModelView
			Return New K507View(Me)
		End Function


		''' <summary>
		''' New parent rows get initialPrimaryKeyValue as key, unlike the child tables, which use
		''' each row's RowIdentifier.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(PrimaryKeyColumn) = initialPrimaryKeyValue
			Return result
		End Function

		''' <summary>
		''' Creates a typed K507Row and runs it through InitRow before returning it; the row is not
		''' added to the table here.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New K507Row(Me))
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(K507Table.K507Row)
			End Get
		End Property

		''' <summary>
		''' Marks this table as Pat, while both child tables report Cache.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As enumTableKind
			Get
				Return enumTableKind.Pat
			End Get
		End Property


	End Class
#End Region

#Region "Child Table Classes"
	''' <summary>
	''' Child table holding one row per K507 row through REFPKEY. USERDATAENIDBERTable repeats the
	''' same columns and logic.
	''' </summary>
	Public Class USERDATZUIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public Shadows ReadOnly PKEYColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
		''' <summary>
		''' REFPKEY holds the parent's PKEY; it is the only column indexed and searched by the
		''' parent row's find-or-create properties.
		''' </summary>
		Public Shadows ReadOnly REFPKEYColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("REFPKEY", Nothing)
		Public Shadows ReadOnly IDXColumn As ModelColumn(Of Int32) =
			New ModelColumn(Of Int32)("IDX", Nothing)
		Public Shadows ReadOnly IDColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("ID", Nothing)
		Public Shadows ReadOnly IDFICColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("IDFIC", Nothing)
		Public Shadows ReadOnly IDQMODEColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("IDQMODE", Nothing)
		Public Shadows ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
		Public Shadows ReadOnly IDDBColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("IDDB", Nothing)
		Public Shadows ReadOnly VALUEColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("VALUE", Nothing)
		Public Shadows ReadOnly VALUEFICColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("VALUEFIC", Nothing)
		Public Shadows ReadOnly VALUEQMODEColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("VALUEQMODE", Nothing)
		Public Shadows ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
		Public Shadows ReadOnly VALUEDBColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("VALUEDB", Nothing)

#Region "Row Class"
		''' <summary>
		''' Typed row for this child table; every accessor casts _container to USERDATZUIDBERTable,
		''' so it fails with InvalidCastException for rows owned by any other table.
		''' </summary>
		Public Class USERDATZUIDBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As USERDATZUIDBERTable)
				MyBase.New(table)
			End Sub
#Region "Properties"

			Public Property PKEY As String
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX As Int32
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
				End Get
				Set(value As Int32)
					MyBase.[Set](DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
				End Set
			End Property

			Public Property ID As String
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATZUIDBERTable).IDColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
				End Set
			End Property

			Public Property IDFIC As String
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
				End Set
			End Property

			Public Property IDQMODE As String
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
				End Set
			End Property

			Public Property IDINFOCONDPARAM As String
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property IDDB As String
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
				End Set
			End Property

			Public Property VALUE As String
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB As String
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
				End Set
			End Property
#End Region
		End Class
#End Region

		''' <summary>
		''' Parameterless form used only by Clone; no parent table is passed.
		''' </summary>
		Protected Sub New()
			MyBase.New("USERDATZUIDBER")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' The table name given here must equal the name the parent uses in
		''' GetSafeChildTableProperties and CreateRelation.
		''' </summary>
		Public Sub New(ByVal parentTable As K507Table)
			MyBase.New("USERDATZUIDBER", parentTable)
			AddColumns()
			InitClass()
		End Sub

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
		''' Sets the key to the row's RowIdentifier; the parent's find-or-create path then
		''' overwrites it with a GUID string.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(PrimaryKeyColumn) = result.RowIdentifier

			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New USERDATZUIDBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(USERDATZUIDBERTable.USERDATZUIDBERRow)
			End Get
		End Property

		''' <summary>
		''' Reports Cache as the table kind for this child table.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As enumTableKind
			Get
				Return enumTableKind.Cache
			End Get
		End Property
	End Class
#End Region

#Region "Child Table Classes"
	''' <summary>
	''' Second child table with the same columns, constructors and key handling as
	''' USERDATZUIDBERTable, under the name USERDATAENIDBER.
	''' </summary>
	Public Class USERDATAENIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public Shadows ReadOnly PKEYColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
		Public Shadows ReadOnly REFPKEYColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("REFPKEY", Nothing)
		Public Shadows ReadOnly IDXColumn As ModelColumn(Of Int32) =
			New ModelColumn(Of Int32)("IDX", Nothing)
		Public Shadows ReadOnly IDColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("ID", Nothing)
		Public Shadows ReadOnly IDFICColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("IDFIC", Nothing)
		Public Shadows ReadOnly IDQMODEColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("IDQMODE", Nothing)
		Public Shadows ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
		Public Shadows ReadOnly IDDBColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("IDDB", Nothing)
		Public Shadows ReadOnly VALUEColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("VALUE", Nothing)
		Public Shadows ReadOnly VALUEFICColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("VALUEFIC", Nothing)
		Public Shadows ReadOnly VALUEQMODEColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("VALUEQMODE", Nothing)
		Public Shadows ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
		Public Shadows ReadOnly VALUEDBColumn As ModelColumn(Of String) =
			New ModelColumn(Of String)("VALUEDB", Nothing)

#Region "Row Class"
		Public Class USERDATAENIDBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As USERDATAENIDBERTable)
				MyBase.New(table)
			End Sub
#Region "Properties"

			Public Property PKEY As String
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX As Int32
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
				End Get
				Set(value As Int32)
					MyBase.[Set](DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
				End Set
			End Property

			Public Property ID As String
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATAENIDBERTable).IDColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
				End Set
			End Property

			Public Property IDFIC As String
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
				End Set
			End Property

			Public Property IDQMODE As String
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
				End Set
			End Property

			Public Property IDINFOCONDPARAM As String
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property IDDB As String
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
				End Set
			End Property

			Public Property VALUE As String
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB As String
				Get
					Return MyBase.[Get](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
				End Get
				Set(value As String)
					MyBase.[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
				End Set
			End Property
#End Region
		End Class
#End Region

		Protected Sub New()
			MyBase.New("USERDATAENIDBER")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' The name USERDATAENIDBER must match the one used by K507Row.USERDATAENIDBER_Row and by
		''' the relation K507_USERDATAENIDBER.
		''' </summary>
		Public Sub New(ByVal parentTable As K507Table)
			MyBase.New("USERDATAENIDBER", parentTable)
			AddColumns()
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New USERDATAENIDBERTable())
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
		''' As in the other child table, the RowIdentifier key set here is replaced when K507Row
		''' creates the row.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(PrimaryKeyColumn) = result.RowIdentifier

			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New USERDATAENIDBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(USERDATAENIDBERTable.USERDATAENIDBERRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As enumTableKind
			Get
				Return enumTableKind.Cache
			End Get
		End Property
	End Class
#End Region

#Region "Columns"



	''' <summary>
	''' View-level columns that wrap the K507Table columns; they are assigned only in CreateColumns
	''' and stay Nothing until it runs.
	''' </summary>
	Protected _K507_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _K507_HGRUFARColumn As ObroFen.Data.Generic.ModelColumn(Of Double, Double)
	Protected _K507_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _K507_VGRUFARColumn As ObroFen.Data.Generic.ModelColumn(Of Double, Double)
#End Region

#Region "Constructors"

	''' <summary>
	''' Builds a complete K507Table, with its child tables and relations, and shows it through this
	''' view.
	''' </summary>
	Public Sub New(ByVal document As K507Document)
		Me.New(New K507Table(document))
	End Sub

	''' <summary>
	''' Wraps an existing table; whether it has child tables depends on which K507Table constructor
	''' built it.
	''' </summary>
	Public Sub New(ByVal mt As K507Table)
		MyBase.New("K507", mt)
	End Sub

	''' <summary>
	''' These two forms build a view under a parent row and relation, one taking a row view and one
	''' taking a raw K507Row.
	''' </summary>
	Public Sub New(ByVal parentRow As K507RowView, ByVal relation As ObroFen.Data.ModelRelation)
		MyBase.New("K507", parentRow, relation)
	End Sub

	Public Sub New(ByVal parentRow As K507Table.K507Row, ByVal relation As ObroFen.Data.ModelRelation)
		MyBase.New("K507", parentRow, relation)
	End Sub
#End Region

#Region "Overrides"

	''' <summary>
	''' The table is taken from the view's table collection by the key "K507", so it must be
	''' registered there under that name, or the lookup or the cast fails.
	''' </summary>
	Protected Overrides Sub CreateColumns()

		Dim t = DirectCast(_tables.Value("K507"), K507Table)

		' Each view column is named with the K507_ prefix and is bound to the matching typed
		' column of the table. The two Nothing arguments are passed the same way for all four
		' columns.
		_K507_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K507_BEZEICHNUNG", t.BEZEICHNUNGColumn, Nothing, Nothing)
		Columns.Add(_K507_BEZEICHNUNGColumn)


		_K507_HGRUFARColumn = New ModelColumn(Of Double, Double)("K507_HGRUFAR", t.HGRUFARColumn, Nothing, Nothing)
		Columns.Add(_K507_HGRUFARColumn)


		_K507_PKEYColumn = New ModelColumn(Of String, String)("K507_PKEY", t.PKEYColumn, Nothing, Nothing)
		Columns.Add(_K507_PKEYColumn)


		_K507_VGRUFARColumn = New ModelColumn(Of Double, Double)("K507_VGRUFAR", t.VGRUFARColumn, Nothing, Nothing)
		Columns.Add(_K507_VGRUFARColumn)

	End Sub

	''' <summary>
	''' These properties return the fields set in CreateColumns; K507RowView reads and writes
	''' through them.
	''' </summary>
	Public ReadOnly Property K507_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
		Get
			Return Me._K507_BEZEICHNUNGColumn
		End Get
	End Property
	Public ReadOnly Property K507_HGRUFARColumn() As ModelColumn(Of Double, Double)
		Get
			Return Me._K507_HGRUFARColumn
		End Get
	End Property
	Public ReadOnly Property K507_PKEYColumn() As ModelColumn(Of String, String)
		Get
			Return Me._K507_PKEYColumn
		End Get
	End Property
	Public ReadOnly Property K507_VGRUFARColumn() As ModelColumn(Of Double, Double)
		Get
			Return Me._K507_VGRUFARColumn
		End Get
	End Property
#End Region '  Columns

#Region "Overrides"

	''' <summary>
	''' Wraps each inner row in a K507RowView; DirectCast throws if the inner row is not a K507Row.
	''' </summary>
	Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
		Return New K507RowView(Me, DirectCast(innerRow, K507Table.K507Row))
	End Function

	Public Overrides ReadOnly Property RowType As Type
		Get
			Return GetType(K507RowView)
		End Get
	End Property
#End Region

#Region "Row Class"
	Partial Public Class K507RowView
		Inherits ObroFen.Data.ModelRowView

#Region "Properties"
		''' <summary>
		''' DisplayName drops the K507_ prefix, so the shown name equals the table column's name;
		''' values pass through the view column K507_BEZEICHNUNGColumn.
		''' </summary>
		<DisplayName("BEZEICHNUNG")>
		Public Property K507_BEZEICHNUNG() As String
			Get
				Return [Get](Of String)(DirectCast(_container, K507View).K507_BEZEICHNUNGColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, K507View).K507_BEZEICHNUNGColumn, value)
			End Set
		End Property
		<DisplayName("HGRUFAR")>
		Public Property K507_HGRUFAR() As Double
			Get
				Return [Get](Of Double)(DirectCast(_container, K507View).K507_HGRUFARColumn)
			End Get
			Set(value As Double)
				[Set](Of Double)(DirectCast(_container, K507View).K507_HGRUFARColumn, value)
			End Set
		End Property
		<DisplayName("PKEY")>
		Public Property K507_PKEY() As String
			Get
				Return [Get](Of String)(DirectCast(_container, K507View).K507_PKEYColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, K507View).K507_PKEYColumn, value)
			End Set
		End Property
		<DisplayName("VGRUFAR")>
		Public Property K507_VGRUFAR() As Double
			Get
				Return [Get](Of Double)(DirectCast(_container, K507View).K507_VGRUFARColumn)
			End Get
			Set(value As Double)
				[Set](Of Double)(DirectCast(_container, K507View).K507_VGRUFARColumn, value)
			End Set
		End Property
#End Region '  Properties

	End Class

#End Region

End Class
End Namespace
