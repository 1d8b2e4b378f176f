' Adds string properties to RGKORow that each keep their value in a single companion row of a
' child table, plus the ADRSAP and ADRSNR child tables and the start of the AUFBREGSL table. For
' VGART, VORAUSZHLMWSTSL, ZIELLANDSL and ZTABRFRMBR, a *_Row property looks up the child row whose
' REFPKEY equals the parent's PKEY, and creates and adds that row when none exists. The plain
' property reads and writes VALUEDB on that row, and the *_DESC property reads VALUE. ADRSAP and
' ADRSNR are typed tables: their rows read every column through the owning table's column objects,
' and ADRSNR tags two extra columns with a ColFunction property.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Base

Namespace BaseTypes.P6.RGKO


	Partial Public Class RGKOView
		Inherits ObroFen.Data.Specialized.ModelView


		Partial Public Class RGKOTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Partial Public Class RGKORow
				Inherits ModelRow

				Public Property UZ As String
					Get
						' The stored code comes from VALUEDB of UZ_Row, while UZ_DESC reads VALUE
						' of the same row, so the two can differ once something else rewrites
						' VALUE.
						Return UZ_Row.VALUEDB
					End Get
					Set
						With UZ_Row
							' Writes happen only when the library string comparison reports a
							' change, so assigning the value already held leaves the row
							' untouched.
							If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, Value) Then
								.VALUEDB = Value
								' VALUE is overwritten with the raw code too, so right after a
								' set, UZ_DESC returns the same text as UZ.
								.VALUE = Value
							End If
						End With
					End Set
				End Property
				Public ReadOnly Property UZ_DESC As String
					Get
						Return UZ_Row.VALUE
					End Get
				End Property
				''' <summary>
				''' Finds the VGART child row for this parent or creates it. Reading this property,
				''' even through the VGART getter or VGART_DESC, can therefore add a row to the
				''' child table.
				''' </summary>
				Public ReadOnly Property VGART_Row As VGARTTable.VGARTRow
					Get
						Dim row As VGARTTable.VGARTRow
						Dim childTable As VGARTTable = CType(GetSafeChildTableProperties("VGART"), VGARTTable)
						' The lookup uses the child table's index on REFPKEY with this row's PKEY.
						' For a parent with PKEY "p1", it yields every child whose REFPKEY is
						' "p1", and only the first of these is used.
						Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
						If rows.Count <> 0 Then
							row = CType(rows(0), VGARTTable.VGARTRow)
						Else
							' With no match, a new row is built through the child table's NewRow
							' so that it gets that table's row initialisation before its keys are
							' set.
							row = CType(childTable.NewRow(), VGARTTable.VGARTRow)
							' The "N" format gives 32 hex digits with no hyphens, and it replaces
							' whatever key NewRow put there.
							row.PKEY = Guid.NewGuid().ToString("N")
							row.REFPKEY = PKEY
							' Adding the row puts it in the REFPKEY index, so the next access
							' finds this row instead of creating a second one.
							childTable.AddRow(row)
						End If
						Return row
					End Get
				End Property
				Public Property VGART As String
					Get
						Return VGART_Row.VALUEDB
					End Get
					Set
						With VGART_Row
							If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, Value) Then
								.VALUEDB = Value
								.VALUE = Value
							End If
						End With
					End Set
				End Property
				Public ReadOnly Property VGART_DESC As String
					Get
						Return VGART_Row.VALUE
					End Get
				End Property
				''' <summary>
				''' Same find-or-create pattern as VGART_Row, applied to the VORAUSZHLMWSTSL child
				''' table.
				''' </summary>
				Public ReadOnly Property VORAUSZHLMWSTSL_Row As VORAUSZHLMWSTSLTable.VORAUSZHLMWSTSLRow
					Get
						Dim row As VORAUSZHLMWSTSLTable.VORAUSZHLMWSTSLRow
						Dim childTable As VORAUSZHLMWSTSLTable = CType(GetSafeChildTableProperties("VORAUSZHLMWSTSL"), VORAUSZHLMWSTSLTable)
						Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
						If rows.Count <> 0 Then
							row = CType(rows(0), VORAUSZHLMWSTSLTable.VORAUSZHLMWSTSLRow)
						Else
							row = CType(childTable.NewRow(), VORAUSZHLMWSTSLTable.VORAUSZHLMWSTSLRow)
							row.PKEY = Guid.NewGuid().ToString("N")
							row.REFPKEY = PKEY
							childTable.AddRow(row)
						End If
						Return row
					End Get
				End Property
				Public Property VORAUSZHLMWSTSL As String
					Get
						Return VORAUSZHLMWSTSL_Row.VALUEDB
					End Get
					Set
						With VORAUSZHLMWSTSL_Row
							If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, Value) Then
								.VALUEDB = Value
								.VALUE = Value
								' Besides storing the new code, VALUE1 is reset to 0 on every
								' change, so it does not keep a value from the previous code. It
								' is left alone when the value is unchanged.
								.VALUE1 = 0
							End If
						End With
					End Set
				End Property
				Public ReadOnly Property VORAUSZHLMWSTSL_DESC As String
					Get
						Return VORAUSZHLMWSTSL_Row.VALUE
					End Get
				End Property
				''' <summary>
				''' Same find-or-create pattern as VGART_Row, applied to the ZIELLANDSL child table.
				''' </summary>
				Public ReadOnly Property ZIELLANDSL_Row As ZIELLANDSLTable.ZIELLANDSLRow
					Get
						Dim row As ZIELLANDSLTable.ZIELLANDSLRow
						Dim childTable As ZIELLANDSLTable = CType(GetSafeChildTableProperties("ZIELLANDSL"), ZIELLANDSLTable)
						Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
						If rows.Count <> 0 Then
							row = CType(rows(0), ZIELLANDSLTable.ZIELLANDSLRow)
						Else
							row = CType(childTable.NewRow(), ZIELLANDSLTable.ZIELLANDSLRow)
							row.PKEY = Guid.NewGuid().ToString("N")
							row.REFPKEY = PKEY
							childTable.AddRow(row)
						End If
						Return row
					End Get
				End Property
				Public Property ZIELLANDSL As String
					Get
						Return ZIELLANDSL_Row.VALUEDB
					End Get
					Set
						With ZIELLANDSL_Row
							If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, Value) Then
								.VALUEDB = Value
								.VALUE = Value
								' A changed code clears both VALUE1 and VALUE2 to Nothing, whereas
								' VORAUSZHLMWSTSL resets its VALUE1 to 0.
								.VALUE1 = Nothing
								.VALUE2 = Nothing
							End If
						End With
					End Set
				End Property
				Public ReadOnly Property ZIELLANDSL_DESC As String
					Get
						Return ZIELLANDSL_Row.VALUE
					End Get
				End Property
				''' <summary>
				''' Same find-or-create pattern as VGART_Row, applied to the ZTABRFRMBR child table.
				''' </summary>
				Public ReadOnly Property ZTABRFRMBR_Row As ZTABRFRMBRTable.ZTABRFRMBRRow
					Get
						Dim row As ZTABRFRMBRTable.ZTABRFRMBRRow
						Dim childTable As ZTABRFRMBRTable = CType(GetSafeChildTableProperties("ZTABRFRMBR"), ZTABRFRMBRTable)
						Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
						If rows.Count <> 0 Then
							row = CType(rows(0), ZTABRFRMBRTable.ZTABRFRMBRRow)
						Else
							row = CType(childTable.NewRow(), ZTABRFRMBRTable.ZTABRFRMBRRow)
							row.PKEY = Guid.NewGuid().ToString("N")
							row.REFPKEY = PKEY
							childTable.AddRow(row)
						End If
						Return row
					End Get
				End Property
				Public Property ZTABRFRMBR As String
					Get
						Return ZTABRFRMBR_Row.VALUEDB
					End Get
					Set
						With ZTABRFRMBR_Row
							' Like UZ and VGART, only VALUEDB and VALUE change here, and no extra
							' columns are reset.
							If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, Value) Then
								.VALUEDB = Value
								.VALUE = Value
							End If
						End With
					End Set
				End Property
				Public ReadOnly Property ZTABRFRMBR_DESC As String
					Get
						Return ZTABRFRMBR_Row.VALUE
					End Get
				End Property
			End Class

		End Class

		''' <summary>
		''' ADRSAPTable is a child table named "ADRSAP" with eight columns. Rows link to their
		''' parent through REFPKEY, and PKEY is the primary key.
		''' </summary>
		Public Class ADRSAPTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' IsPKey marks this column as the key that InitRow fills from the row identifier.
			''' </summary>
			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
			Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
			Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
			Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
			Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

			''' <summary>
			''' The protected constructor creates a table with no parent and is what Clone uses.
			''' Columns must be added before InitClass runs.
			''' </summary>
			Protected Sub New()
				MyBase.New("ADRSAP")
				AddColumns()
				InitClass()
			End Sub
			''' <summary>
			''' The public constructor ties the table to its RGKOTable parent under the same name.
			''' </summary>
			Public Sub New(ByVal parentTable As RGKOTable)
				MyBase.New("ADRSAP", parentTable)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Clone creates a fresh instance through the protected constructor, so it has all
			''' eight columns, and then lets the base InitClone fill it.
			''' </summary>
			Public Overrides Function Clone() As ModelTable
				Return InitClone(New ADRSAPTable)
			End Function

			''' <summary>
			''' The order of these Add calls sets the order of the table's columns.
			''' </summary>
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
			''' Each new row gets its RowIdentifier as its primary key value at creation, so it has
			''' a key before any caller sets PKEY.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' NewRow returns the base row type, so callers cast to ADRSAPRow, as the
			''' find-or-create properties above do for their own tables.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New ADRSAPRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(ADRSAPRow)
				End Get
			End Property

			''' <summary>
			''' Both tables in this file report kind KO.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.KO
				End Get
			End Property


			''' <summary>
			''' Each accessor casts _container to ADRSAPTable and reads through that table's column
			''' object. A row whose container is another table type makes the cast throw
			''' InvalidCastException.
			''' </summary>
			Public Class ADRSAPRow
				Inherits ModelRow

				Public Sub New(ByVal table As ADRSAPTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return [Get](CType(_container, ADRSAPTable).PKEYColumn)
					End Get
					Set
						[Set](CType(_container, ADRSAPTable).PKEYColumn, Value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return [Get](CType(_container, ADRSAPTable).REFPKEYColumn)
					End Get
					Set
						[Set](CType(_container, ADRSAPTable).REFPKEYColumn, Value)
					End Set
				End Property

				''' <summary>
				''' IDX is the only integer column. The other columns hold strings.
				''' </summary>
				Public Property IDX As Integer
					Get
						Return [Get](CType(_container, ADRSAPTable).IDXColumn)
					End Get
					Set
						[Set](CType(_container, ADRSAPTable).IDXColumn, Value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return [Get](CType(_container, ADRSAPTable).VALUEColumn)
					End Get
					Set
						[Set](CType(_container, ADRSAPTable).VALUEColumn, Value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return [Get](CType(_container, ADRSAPTable).VALUEFICColumn)
					End Get
					Set
						[Set](CType(_container, ADRSAPTable).VALUEFICColumn, Value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return [Get](CType(_container, ADRSAPTable).VALUEQMODEColumn)
					End Get
					Set
						[Set](CType(_container, ADRSAPTable).VALUEQMODEColumn, Value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](CType(_container, ADRSAPTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set
						[Set](CType(_container, ADRSAPTable).VALUEINFOCONDPARAMColumn, Value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return [Get](CType(_container, ADRSAPTable).VALUEDBColumn)
					End Get
					Set
						[Set](CType(_container, ADRSAPTable).VALUEDBColumn, Value)
					End Set
				End Property

			End Class
		End Class

		''' <summary>
		''' ADRSNRTable has the same layout as ADRSAPTable plus the VALUE1 and VALUE2 string
		''' columns, and it is likewise named after itself and parented by RGKOTable.
		''' </summary>
		Public Class ADRSNRTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
			Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
			Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
			Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
			Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
			''' <summary>
			''' VALUE1 and VALUE2 get ColFunction tags when AddColumns runs, not when they are
			''' declared.
			''' </summary>
			Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")
			Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2")

			''' <summary>
			''' Like ADRSAPTable, this is the parentless constructor used by Clone. Because it calls
			''' AddColumns, clones carry the ColFunction tags as well.
			''' </summary>
			Protected Sub New()
				MyBase.New("ADRSNR")
				AddColumns()
				InitClass()
			End Sub
			Public Sub New(ByVal parentTable As RGKOTable)
				MyBase.New("ADRSNR", parentTable)
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ModelTable
				Return InitClone(New ADRSNRTable)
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
				Columns.Add(VALUE1Column)
				' Each tag is set right after its column is added, storing "email" for VALUE1 and
				' "phone" for VALUE2 under the ColFunction key of the column's extended
				' properties.
				VALUE1Column.ExtendedProperties("ColFunction") = "email"
				Columns.Add(VALUE2Column)
				VALUE2Column.ExtendedProperties("ColFunction") = "phone"
			End Sub

			''' <summary>
			''' Same key seeding as in ADRSAPTable: the row identifier becomes the primary key
			''' value.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Callers cast the returned base row to ADRSNRRow to use its typed properties.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New ADRSNRRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(ADRSNRRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.KO
				End Get
			End Property


			''' <summary>
			''' These accessors use the same cast-and-read pattern as ADRSAPRow, with two more for
			''' VALUE1 and VALUE2.
			''' </summary>
			Public Class ADRSNRRow
				Inherits ModelRow

				Public Sub New(ByVal table As ADRSNRTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return [Get](CType(_container, ADRSNRTable).PKEYColumn)
					End Get
					Set
						[Set](CType(_container, ADRSNRTable).PKEYColumn, Value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return [Get](CType(_container, ADRSNRTable).REFPKEYColumn)
					End Get
					Set
						[Set](CType(_container, ADRSNRTable).REFPKEYColumn, Value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return [Get](CType(_container, ADRSNRTable).IDXColumn)
					End Get
					Set
						[Set](CType(_container, ADRSNRTable).IDXColumn, Value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return [Get](CType(_container, ADRSNRTable).VALUEColumn)
					End Get
					Set
						[Set](CType(_container, ADRSNRTable).VALUEColumn, Value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return [Get](CType(_container, ADRSNRTable).VALUEFICColumn)
					End Get
					Set
						[Set](CType(_container, ADRSNRTable).VALUEFICColumn, Value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return [Get](CType(_container, ADRSNRTable).VALUEQMODEColumn)
					End Get
					Set
						[Set](CType(_container, ADRSNRTable).VALUEQMODEColumn, Value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](CType(_container, ADRSNRTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set
						[Set](CType(_container, ADRSNRTable).VALUEINFOCONDPARAMColumn, Value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return [Get](CType(_container, ADRSNRTable).VALUEDBColumn)
					End Get
					Set
						[Set](CType(_container, ADRSNRTable).VALUEDBColumn, Value)
					End Set
				End Property

				''' <summary>
				''' VALUE1 reads the column tagged "email". Any string can be stored here, because
				''' nothing in these accessors checks its format.
				''' </summary>
				Public Property VALUE1 As String
					Get
						Return [Get](CType(_container, ADRSNRTable).VALUE1Column)
					End Get
					Set
						[Set](CType(_container, ADRSNRTable).VALUE1Column, Value)
					End Set
				End Property

				''' <summary>
				''' VALUE2 reads the column tagged "phone", and, like VALUE1, nothing here checks
				''' its content.
				''' </summary>
				Public Property VALUE2 As String
					Get
						Return [Get](CType(_container, ADRSNRTable).VALUE2Column)
					End Get
					Set
						[Set](CType(_container, ADRSNRTable).VALUE2Column, Value)
					End Set
				End Property

			End Class
		End Class

		Partial Public Class AUFBREGSLTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' AUFBREGSLTable declares the same eight columns as ADRSAPTable, with PKEY as the
			''' primary key.
			''' </summary>
			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
			Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
			Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
			Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
			Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
			''' <summary>
			''' The protected constructor names the table "AUFBREGSL" and adds the columns before
			''' InitClass, the same order the other tables keep.
			''' </summary>
			Protected Sub New()
				MyBase.New("AUFBREGSL")
				AddColumns()
				InitClass()
			End Sub

		End Class

	End Class

End Namespace
