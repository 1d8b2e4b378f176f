' Defines the typed in-memory schema behind MCHODocument. It has a document-level MCHO table with
' five columns and three child tables (CONTEXT, USERDATZUIDBER, USERDATAENIDBER), plus a link to a
' separately defined MCHOST01 child table. The document constructor adds the columns, builds the
' child tables with itself as parent, and then joins each child's REFPKEY column to the MCHO PKEY
' column by a named relation. MCHORow exposes each column as a typed property and finds its
' children by filtering the child table's REFPKEY index with its own PKEY. The CONTEXT, Author and
' LastModifiedBy accessors create their child row on first read, so just reading them can add rows
' to the document.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Common.CommonFunctions.Conversion
Imports PatConstants


Namespace BaseTypes.PO.MCHO


	Partial Public Class MCHOView

		''' <summary>
		''' Root table of the document, reported as enumTableKind.DocumentBase. Its rows are MCHORow
		''' instances, and it holds the relations to every child table.
		''' </summary>
		Public Class MCHOTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Primary key column. Children point at it through their REFPKEY, so its value is what
			''' every child lookup in MCHORow filters on. String columns here default to Nothing.
			''' </summary>
			Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly BEZEICHNUNGColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
			Public ReadOnly QUESTIONTEXTColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("QUESTIONTEXT", Nothing)
			''' <summary>
			''' MAXANSWERS and MINANSWERS are plain integer columns that default to 0 until a value
			''' is set.
			''' </summary>
			Public ReadOnly MAXANSWERSColumn As Generic.ModelColumn(Of Integer) = New Generic.ModelColumn(Of Integer)("MAXANSWERS", 0)
			Public ReadOnly MINANSWERSColumn As Generic.ModelColumn(Of Integer) = New Generic.ModelColumn(Of Integer)("MINANSWERS", 0)

			''' <summary>
			''' Parameterless constructor used by Clone. It builds the columns but neither child
			''' tables nor relations, unlike the document constructor below.
			''' </summary>
			Protected Sub New()
				MyBase.New("MCHO")
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Order matters here. Columns must be added before CreateRelation looks up PKEY, and
			''' the child tables must exist before Me.Column(tableName, "REFPKEY") can find their
			''' key columns. InitClass runs last, once the full structure is in place.
			''' </summary>
			Public Sub New(ByVal document As MCHODocument)
				MyBase.New("MCHO", document)
				Me.AddColumns()
				Me.CreateChildTables()
				' Each relation joins this table's PKEY to a child's REFPKEY, named MCHO_ followed
				' by the child table name.
				Me.CreateRelation("MCHO_MCHOST01", Me.Columns.Column("PKEY"), Me.Column("MCHOST01", "REFPKEY"), True)
				Me.CreateRelation("MCHO_CONTEXT", Me.Columns.Column("PKEY"), Me.Column("CONTEXT", "REFPKEY"), True)
				Me.CreateRelation("MCHO_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
				Me.CreateRelation("MCHO_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
				Me.InitClass()
			End Sub

			''' <summary>
			''' Passes a fresh instance from the parameterless constructor to InitClone, so the
			''' copy's structure does not come from CreateChildTables.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return Me.InitClone(New MCHOTable())
			End Function

			''' <summary>
			''' Adds the columns in the fixed order PKEY, BEZEICHNUNG, QUESTIONTEXT, MAXANSWERS,
			''' MINANSWERS. These same field instances are the ones the MCHORow properties read and
			''' write.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.BEZEICHNUNGColumn)
				Me.Columns.Add(Me.QUESTIONTEXTColumn)
				Me.Columns.Add(Me.MAXANSWERSColumn)
				Me.Columns.Add(Me.MINANSWERSColumn)
			End Sub

			''' <summary>
			''' Each child table is constructed with this table as parent. The locals are never read
			''' afterwards; later code reaches the children only by name, through Me.Column and
			''' GetSafeChildTableProperties. An override must still produce tables under the names
			''' the constructor's CreateRelation calls expect.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				Dim childTableMCHOST01 As MCHOST01View.MCHOST01Table = New MCHOST01View.MCHOST01Table(Me)
				Dim childTableCONTEXT As New CONTEXTTable(Me)
				Dim childTableUSERDATZUIDBER As New USERDATZUIDBERTable(Me)
				Dim childTableUSERDATAENIDBER As New USERDATAENIDBERTable(Me)
			End Sub

			''' <summary>
			''' Ignores both arguments and wraps this table in a new MCHOView.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				Return New MCHOView(Me)
			End Function

			''' <summary>
			''' The root row's key starts as initialPrimaryKeyValue, unlike the child tables, which
			''' start from the row's RowIdentifier.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(Me.PrimaryKeyColumn) = initialPrimaryKeyValue
				Return result
			End Function


			''' <summary>
			''' Builds an MCHORow, matching RowType, so callers may cast rows from this table to
			''' MCHORow.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return Me.InitRow(New MCHORow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(MCHORow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.DocumentBase
				End Get
			End Property

			''' <summary>
			''' Typed row whose properties go through the owning table's column fields. _container
			''' must be an MCHOTable, otherwise every DirectCast in the accessors throws
			''' InvalidCastException.
			''' </summary>
			Public Class MCHORow : Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As MCHOTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return MyBase.Get(DirectCast(Me._container, MCHOTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, MCHOTable).PKEYColumn, value)
					End Set
				End Property

				Public Property BEZEICHNUNG As String
					Get
						Return MyBase.Get(DirectCast(Me._container, MCHOTable).BEZEICHNUNGColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, MCHOTable).BEZEICHNUNGColumn, value)
					End Set
				End Property

				Public Property QUESTIONTEXT As String
					Get
						Return MyBase.Get(DirectCast(Me._container, MCHOTable).QUESTIONTEXTColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, MCHOTable).QUESTIONTEXTColumn, value)
					End Set
				End Property

				Public Property MAXANSWERS As Integer
					Get
						Return MyBase.Get(DirectCast(Me._container, MCHOTable).MAXANSWERSColumn)
					End Get
					Set(ByVal value As Integer)
						MyBase.Set(DirectCast(Me._container, MCHOTable).MAXANSWERSColumn, value)
					End Set
				End Property

				Public Property MINANSWERS As Integer
					Get
						Return MyBase.Get(DirectCast(Me._container, MCHOTable).MINANSWERSColumn)
					End Get
					Set(ByVal value As Integer)
						MyBase.Set(DirectCast(Me._container, MCHOTable).MINANSWERSColumn, value)
					End Set
				End Property


				''' <summary>
				''' Default indexed property, so row(i) returns the i-th MCHOST01 child in the order
				''' the REFPKEY index lists them for this PKEY. With ensureRow False, an index past
				''' the end yields Nothing. With ensureRow True, rows are appended until that index
				''' exists.
				''' </summary>
				Default Public ReadOnly Property MCHOST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As MCHOST01View.MCHOST01Table.MCHOST01Row
					Get
						Dim result As MCHOST01View.MCHOST01Table.MCHOST01Row
						Dim MCHOST01_Table As MCHOST01View.MCHOST01Table = Me.GetSafeChildTableProperties("MCHOST01")

						' Finds children through the REFPKEY index instead of scanning the table.
						' The lookup is keyed by this row's current PKEY, so changing PKEY changes
						' which children are found.
						Dim childRows = MCHOST01_Table.IndexContainer.GetIndex(MCHOST01_Table.REFPKEYColumn).Rows(Me.PKEY)
						' When the row already exists it is returned without any change to the
						' document.
						If (childRows.Count > rowIndex) Then
							result = CType(childRows(rowIndex), MCHOST01View.MCHOST01Table.MCHOST01Row)
						Else
							If ensureRow Then
								' Each pass creates and adds one row, and the loop ends once
								' childRows.Count exceeds rowIndex, which depends on childRows
								' including rows added through AddRow. Example: with 2 children
								' and rowIndex 4, rows with IDX 2, 3 and 4 are added, and the last
								' one, IDX 4, is returned.
								Do While childRows.Count <= rowIndex
									result = CType(MCHOST01_Table.NewRow, MCHOST01View.MCHOST01Table.MCHOST01Row)
									' A new GUID in "N" format (32 hex digits, no hyphens)
									' replaces the key InitRow assigned. REFPKEY then links the
									' row to this parent.
									result.PKEY = System.Guid.NewGuid.ToString("N")
									result.REFPKEY = Me.PKEY
									' IDX takes the count before the add, so new rows continue
									' numbering from the existing ones without gaps.
									result.IDX = childRows.Count
									MCHOST01_Table.AddRow(result)
								Loop
							Else
								result = Nothing
							End If
						End If

						Return result
					End Get
				End Property


				''' <summary>
				''' Read-only enumeration of this row's MCHOST01 children from the same REFPKEY
				''' index. Unlike the indexed property it never creates rows, and it is empty when
				''' none exist.
				''' </summary>
				Public ReadOnly Property MCHOST01_Rows As IEnumerable(Of MCHOST01View.MCHOST01Table.MCHOST01Row)
					Get
						Dim MCHOST01_Table As MCHOST01View.MCHOST01Table = Me.GetSafeChildTableProperties("MCHOST01")
						Return MCHOST01_Table.IndexContainer.GetIndex(MCHOST01_Table.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of MCHOST01View.MCHOST01Table.MCHOST01Row)()
					End Get
				End Property


				''' <summary>
				''' Returns the first CONTEXT row whose REFPKEY equals this PKEY; when several
				''' match, only the one at index 0 is returned. When none exists, a row is created
				''' with a new "N"-format GUID key, linked by REFPKEY and added, so even reading
				''' this property can change the document. IDX is not set and keeps its default 0.
				''' </summary>
				Public ReadOnly Property CONTEXT_Row As MCHOView.CONTEXTTable.CONTEXTRow
					Get
						Dim result As MCHOView.CONTEXTTable.CONTEXTRow
						Dim CONTEXT_Table As CONTEXTTable = Me.GetSafeChildTableProperties("CONTEXT")

						Dim CONTEXT_rows = CONTEXT_Table.IndexContainer.GetIndex(CONTEXT_Table.REFPKEYColumn).Rows(Me.PKEY)
						If CONTEXT_rows.Count <> 0 Then
							result = CType(CONTEXT_rows(0), MCHOView.CONTEXTTable.CONTEXTRow)
						Else
							result = CType(CONTEXT_Table.NewRow, MCHOView.CONTEXTTable.CONTEXTRow)
							result.PKEY = System.Guid.NewGuid.ToString("N")
							result.REFPKEY = Me.PKEY
							CONTEXT_Table.AddRow(result)
						End If

						Return result
					End Get
				End Property
				''' <summary>
				''' Reads the CONTEXT child's VALUEDB, creating the child row first if it is
				''' missing.
				''' </summary>
				Public Property CONTEXT As String
					Get
						Return Me.CONTEXT_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						Dim childRow As MCHOView.CONTEXTTable.CONTEXTRow = Me.CONTEXT_Row

						' Writes only when the stored VALUEDB and the new value compare unequal,
						' so assigning the same value leaves the row untouched. On a change, VALUE
						' takes the same text and VALUE1 and VALUE2 are reset to Nothing, so
						' earlier contents of those two columns do not outlast a new CONTEXT
						' value.
						If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(childRow.VALUEDB, value) Then
							childRow.VALUEDB = value
							childRow.VALUE = value
							childRow.VALUE1 = Nothing
							childRow.VALUE2 = Nothing
						End If

						childRow = Nothing

					End Set
				End Property
				''' <summary>
				''' Returns VALUE, which the CONTEXT setter keeps equal to VALUEDB. The two differ
				''' only if VALUE is written directly on the child row.
				''' </summary>
				Public ReadOnly Property CONTEXT_DESC As String
					Get
						Return Me.CONTEXT_Row.VALUE
					End Get
				End Property


				''' <summary>
				''' Same get-or-create pattern as CONTEXT_Row, applied to the USERDATZUIDBER child.
				''' The first match wins, and a missing row is created with a new GUID key and this
				''' PKEY as REFPKEY.
				''' </summary>
				Public ReadOnly Property USERDATZUIDBER_Row As MCHOView.USERDATZUIDBERTable.USERDATZUIDBERRow
					Get
						Dim result As MCHOView.USERDATZUIDBERTable.USERDATZUIDBERRow
						Dim USERDATZUIDBER_Table As USERDATZUIDBERTable = Me.GetSafeChildTableProperties("USERDATZUIDBER")

						Dim USERDATZUIDBER_rows = USERDATZUIDBER_Table.IndexContainer.GetIndex(USERDATZUIDBER_Table.REFPKEYColumn).Rows(Me.PKEY)
						If USERDATZUIDBER_rows.Count <> 0 Then
							result = CType(USERDATZUIDBER_rows(0), MCHOView.USERDATZUIDBERTable.USERDATZUIDBERRow)
						Else
							result = CType(USERDATZUIDBER_Table.NewRow, MCHOView.USERDATZUIDBERTable.USERDATZUIDBERRow)
							result.PKEY = System.Guid.NewGuid.ToString("N")
							result.REFPKEY = Me.PKEY
							USERDATZUIDBER_Table.AddRow(result)
						End If

						Return result
					End Get
				End Property
				''' <summary>
				''' Author is stored in the USERDATZUIDBER child's VALUEDB, and getting it creates
				''' that child row if none exists.
				''' </summary>
				Public Property Author As String
					Get
						Return Me.USERDATZUIDBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						Dim childRow As MCHOView.USERDATZUIDBERTable.USERDATZUIDBERRow = Me.USERDATZUIDBER_Row

						' On a change, both VALUEDB and VALUE take the new text. Unlike CONTEXT
						' there are no VALUE1 or VALUE2 columns to reset, and the ID columns of
						' the child are left as they are.
						If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(childRow.VALUEDB, value) Then
							childRow.VALUEDB = value
							childRow.VALUE = value
						End If

						childRow = Nothing

					End Set
				End Property
				''' <summary>
				''' Returns the child's VALUE, which equals Author unless VALUE was set on the child
				''' row directly.
				''' </summary>
				Public ReadOnly Property Author_DESC As String
					Get
						Return Me.USERDATZUIDBER_Row.VALUE
					End Get
				End Property


				''' <summary>
				''' Get-or-create for the USERDATAENIDBER child, following the same steps as
				''' USERDATZUIDBER_Row.
				''' </summary>
				Public ReadOnly Property USERDATAENIDBER_Row As MCHOView.USERDATAENIDBERTable.USERDATAENIDBERRow
					Get
						Dim result As MCHOView.USERDATAENIDBERTable.USERDATAENIDBERRow
						Dim USERDATAENIDBER_Table As USERDATAENIDBERTable = Me.GetSafeChildTableProperties("USERDATAENIDBER")

						Dim USERDATAENIDBER_rows = USERDATAENIDBER_Table.IndexContainer.GetIndex(USERDATAENIDBER_Table.REFPKEYColumn).Rows(Me.PKEY)
						If USERDATAENIDBER_rows.Count <> 0 Then
							result = CType(USERDATAENIDBER_rows(0), MCHOView.USERDATAENIDBERTable.USERDATAENIDBERRow)
						Else
							result = CType(USERDATAENIDBER_Table.NewRow, MCHOView.USERDATAENIDBERTable.USERDATAENIDBERRow)
							result.PKEY = System.Guid.NewGuid.ToString("N")
							result.REFPKEY = Me.PKEY
							USERDATAENIDBER_Table.AddRow(result)
						End If

						Return result
					End Get
				End Property
				''' <summary>
				''' LastModifiedBy maps to VALUEDB of the USERDATAENIDBER child, with the same
				''' change check as Author. Equal values are not written; different ones go to both
				''' VALUEDB and VALUE.
				''' </summary>
				Public Property LastModifiedBy As String
					Get
						Return Me.USERDATAENIDBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						Dim childRow As MCHOView.USERDATAENIDBERTable.USERDATAENIDBERRow = Me.USERDATAENIDBER_Row

						If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(childRow.VALUEDB, value) Then
							childRow.VALUEDB = value
							childRow.VALUE = value
						End If

						childRow = Nothing

					End Set
				End Property
				''' <summary>
				''' Returns the child's VALUE, mirroring Author_DESC for the USERDATAENIDBER row.
				''' </summary>
				Public ReadOnly Property LastModifiedBy_DESC As String
					Get
						Return Me.USERDATAENIDBER_Row.VALUE
					End Get
				End Property

			End Class


		End Class

		''' <summary>
		''' Child table of MCHO, reported as ChildDefault. Its rows link to their parent by REFPKEY
		''' and hold the CONTEXT value in VALUEDB and VALUE.
		''' </summary>
		Public Class CONTEXTTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Passes the parent table to the base constructor. MCHOTable keeps no reference to
			''' this instance, so it is found later only by the name "CONTEXT" given here.
			''' </summary>
			Public Sub New(parentTable As MCHOTable)
				MyBase.New("CONTEXT", parentTable)
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Parameterless form used by Clone, built without a parent table.
			''' </summary>
			Protected Sub New()
				MyBase.New("CONTEXT")
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' PKEY, REFPKEY and IDX are the link columns that all three child tables in this file
			''' share. The remaining columns carry the value.
			''' </summary>
			Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer) = New Generic.ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
			Public ReadOnly VALUE1Column As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE1", Nothing)
			Public ReadOnly VALUE2Column As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE2", Nothing)

			Protected Sub AddColumns()
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
				Me.Columns.Add(Me.IDXColumn)
				Me.Columns.Add(Me.VALUEColumn)
				Me.Columns.Add(Me.VALUEFICColumn)
				Me.Columns.Add(Me.VALUEQMODEColumn)
				Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(Me.VALUEDBColumn)
				Me.Columns.Add(Me.VALUE1Column)
				' The ColFunction extended property is set right after each column is added,
				' tagging VALUE1 with "GALBETO" and VALUE2 with "QMODE". These two columns are
				' also the ones MCHORow.CONTEXT clears when the value changes.
				Me.VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
				Me.Columns.Add(Me.VALUE2Column)
				Me.VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
			End Sub

			''' <summary>
			''' Builds the empty instance with the parameterless constructor and lets InitClone fill
			''' it.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return Me.InitClone(New CONTEXTTable())
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(CONTEXTRow)
				End Get
			End Property
			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.ChildDefault
				End Get
			End Property

			''' <summary>
			''' New child rows take their RowIdentifier as their initial primary key. The
			''' get-or-create accessors in MCHORow then overwrite PKEY with a GUID before adding the
			''' row.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Always constructs a CONTEXTRow, so the CType to CONTEXTRow in MCHORow.CONTEXT_Row
			''' holds for rows made here.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return Me.InitRow(New CONTEXTRow(Me))
			End Function

			''' <summary>
			''' Typed row for CONTEXT; every property casts _container to CONTEXTTable to reach its
			''' column field.
			''' </summary>
			Public Class CONTEXTRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As CONTEXTTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return MyBase.Get(DirectCast(Me._container, CONTEXTTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, CONTEXTTable).PKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEY As String
					Get
						Return MyBase.Get(DirectCast(Me._container, CONTEXTTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, CONTEXTTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property IDX As Integer
					Get
						Return MyBase.Get(DirectCast(Me._container, CONTEXTTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						MyBase.Set(DirectCast(Me._container, CONTEXTTable).IDXColumn, value)
					End Set
				End Property
				Public Property VALUE As String
					Get
						Return MyBase.Get(DirectCast(Me._container, CONTEXTTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, CONTEXTTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC As String
					Get
						Return MyBase.Get(DirectCast(Me._container, CONTEXTTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, CONTEXTTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE As String
					Get
						Return MyBase.Get(DirectCast(Me._container, CONTEXTTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, CONTEXTTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM As String
					Get
						Return MyBase.Get(DirectCast(Me._container, CONTEXTTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, CONTEXTTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				''' <summary>
				''' VALUEDB is the column MCHORow.CONTEXT returns and compares against. Writing it
				''' directly changes that property's value without touching VALUE.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return MyBase.Get(DirectCast(Me._container, CONTEXTTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, CONTEXTTable).VALUEDBColumn, value)
					End Set
				End Property
				''' <summary>
				''' VALUE1 and VALUE2 are reset to Nothing by MCHORow.CONTEXT whenever the CONTEXT
				''' value changes, so data stored here does not survive such a change.
				''' </summary>
				Public Property VALUE1 As String
					Get
						Return MyBase.Get(DirectCast(Me._container, CONTEXTTable).VALUE1Column)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, CONTEXTTable).VALUE1Column, value)
					End Set
				End Property
				Public Property VALUE2 As String
					Get
						Return MyBase.Get(DirectCast(Me._container, CONTEXTTable).VALUE2Column)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, CONTEXTTable).VALUE2Column, value)
					End Set
				End Property
			End Class
		End Class

		''' <summary>
		''' Child table behind MCHORow.Author. Besides the link columns it has two parallel groups,
		''' ID and VALUE, of which MCHORow reads and writes only VALUE and VALUEDB.
		''' </summary>
		Public Class USERDATZUIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Same parent-taking construction as CONTEXTTable, under the name "USERDATZUIDBER"
			''' that MCHOTable uses for its relation and lookups.
			''' </summary>
			Public Sub New(parentTable As MCHOTable)
				MyBase.New("USERDATZUIDBER", parentTable)
				Me.AddColumns()
				Me.InitClass()
			End Sub

			Protected Sub New()
				MyBase.New("USERDATZUIDBER")
				Me.AddColumns()
				Me.InitClass()
			End Sub

			Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer) = New Generic.ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly IDColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("ID", Nothing)
			Public ReadOnly IDFICColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
			Public ReadOnly IDQMODEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
			Public ReadOnly IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			Public ReadOnly IDDBColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("IDDB", Nothing)
			Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

			''' <summary>
			''' No ColFunction tags are set here, unlike CONTEXT's VALUE1 and VALUE2.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
				Me.Columns.Add(Me.IDXColumn)
				Me.Columns.Add(Me.IDColumn)
				Me.Columns.Add(Me.IDFICColumn)
				Me.Columns.Add(Me.IDQMODEColumn)
				Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
				Me.Columns.Add(Me.IDDBColumn)
				Me.Columns.Add(Me.VALUEColumn)
				Me.Columns.Add(Me.VALUEFICColumn)
				Me.Columns.Add(Me.VALUEQMODEColumn)
				Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(Me.VALUEDBColumn)
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return Me.InitClone(New USERDATZUIDBERTable())
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(USERDATZUIDBERRow)
				End Get
			End Property
			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.ChildDefault
				End Get
			End Property

			''' <summary>
			''' The primary key starts as the row's RowIdentifier; MCHORow replaces it with a GUID
			''' when it creates the row.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return Me.InitRow(New USERDATZUIDBERRow(Me))
			End Function

			''' <summary>
			''' Typed row for USERDATZUIDBER; its accessors cast _container to USERDATZUIDBERTable.
			''' </summary>
			Public Class USERDATZUIDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As USERDATZUIDBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEY As String
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property IDX As Integer
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn, value)
					End Set
				End Property
				Public Property ID As String
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn, value)
					End Set
				End Property
				Public Property IDFIC As String
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn, value)
					End Set
				End Property
				Public Property IDQMODE As String
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn, value)
					End Set
				End Property
				Public Property IDINFOCONDPARAM As String
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property
				''' <summary>
				''' The Author setter never writes IDDB, so it keeps whatever was stored in it after
				''' Author changes.
				''' </summary>
				Public Property IDDB As String
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn, value)
					End Set
				End Property
				Public Property VALUE As String
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC As String
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE As String
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM As String
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				''' <summary>
				''' VALUEDB holds the Author value that MCHORow reads and compares against.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
					End Set
				End Property
			End Class

		End Class
		''' <summary>
		''' Child table behind MCHORow.LastModifiedBy, with the same column layout as
		''' USERDATZUIDBERTable, under the name "USERDATAENIDBER".
		''' </summary>
		Public Class USERDATAENIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public Sub New(parentTable As MCHOTable)
				MyBase.New("USERDATAENIDBER", parentTable)
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Parameterless form used by Clone, built without a parent table.
			''' </summary>
			Protected Sub New()
				MyBase.New("USERDATAENIDBER")
				Me.AddColumns()
				Me.InitClass()
			End Sub

			Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer) = New Generic.ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly IDColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("ID", Nothing)
			Public ReadOnly IDFICColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
			Public ReadOnly IDQMODEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
			Public ReadOnly IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			Public ReadOnly IDDBColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("IDDB", Nothing)
			Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

			''' <summary>
			''' Column order matches USERDATZUIDBERTable exactly.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
				Me.Columns.Add(Me.IDXColumn)
				Me.Columns.Add(Me.IDColumn)
				Me.Columns.Add(Me.IDFICColumn)
				Me.Columns.Add(Me.IDQMODEColumn)
				Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
				Me.Columns.Add(Me.IDDBColumn)
				Me.Columns.Add(Me.VALUEColumn)
				Me.Columns.Add(Me.VALUEFICColumn)
				Me.Columns.Add(Me.VALUEQMODEColumn)
				Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(Me.VALUEDBColumn)
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return Me.InitClone(New USERDATAENIDBERTable())
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(USERDATAENIDBERRow)
				End Get
			End Property
			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.ChildDefault
				End Get
			End Property

			''' <summary>
			''' The initial key is the RowIdentifier, which MCHORow.USERDATAENIDBER_Row replaces
			''' with a GUID.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Returns a USERDATAENIDBERRow, the type the MCHORow accessor casts to.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return Me.InitRow(New USERDATAENIDBERRow(Me))
			End Function

			''' <summary>
			''' Typed row for USERDATAENIDBER; its accessors cast _container to
			''' USERDATAENIDBERTable.
			''' </summary>
			Public Class USERDATAENIDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As USERDATAENIDBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEY As String
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property IDX As Integer
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn, value)
					End Set
				End Property
				Public Property ID As String
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn, value)
					End Set
				End Property
				Public Property IDFIC As String
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
					End Set
				End Property
				Public Property IDQMODE As String
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
					End Set
				End Property
				Public Property IDINFOCONDPARAM As String
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property IDDB As String
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
					End Set
				End Property
				Public Property VALUE As String
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC As String
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE As String
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM As String
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				''' <summary>
				''' VALUEDB carries the LastModifiedBy value. The LastModifiedBy setter writes it
				''' together with VALUE only when the value changes.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
					End Set
				End Property
			End Class

		End Class

	End Class


End Namespace
