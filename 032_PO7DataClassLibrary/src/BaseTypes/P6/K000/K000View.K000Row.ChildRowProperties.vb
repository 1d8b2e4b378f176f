' Provides typed access to K000 rows and to the child rows linked to them, and defines the
' USERDATAENIDBER child table and its row type. Each scalar property of K000Row reads or writes
' one column of the owning K000Table through the base Get and Set, keyed by that table's column
' object. Child data is reached by looking up a child table by name with
' GetSafeChildTableProperties and then taking the rows in that table's REFPKEY index that are
' keyed by this row's PKEY. The indexed accessors return Nothing for a missing position unless
' asked to append rows up to it. The single-row accessors always create their row on first use,
' whether the caller reads or writes. USERDATAENIDBERTable builds its columns, clones itself and
' creates rows whose key starts as their RowIdentifier.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K000
	''' <summary>Represents the typed collection of rows for table K000</summary>
	Partial Public Class K000View
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>Typed ModelTable class of Table K000</summary>
		Partial Public Class K000Table
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>Represents the row prototype of the K000Table</summary>
			Partial Public Class K000Row
				Inherits ObroFen.Data.ModelRow

#Region "K000"

#Region "AKTEKEINSTANDORT"

				''' <summary>
				''' Each scalar property holds no value of its own. The getter and setter both name
				''' the same column field of K000Table, so renaming a column means changing both
				''' lines.
				''' </summary>
				Public Property AKTEKEINSTANDORT() As Integer
					Get
						' _container is cast to K000Table to reach the typed column field, so the
						' row must belong to a K000Table or the cast throws InvalidCastException.
						Return Me.Get(DirectCast(_container, K000Table).AKTEKEINSTANDORTColumn)
					End Get
					Set(value As Integer)
						' The setter goes straight through the base Set and adds no checks of its
						' own, so any conversion or validation is whatever Set does for this
						' column.
						Me.Set(DirectCast(_container, K000Table).AKTEKEINSTANDORTColumn, value)
					End Set
				End Property

#End Region

#Region "IDSFRISTALSID"

				Public Property IDSFRISTALSID() As Integer
					Get
						Return Me.Get(DirectCast(_container, K000Table).IDSFRISTALSIDColumn)
					End Get
					Set(value As Integer)
						Me.Set(DirectCast(_container, K000Table).IDSFRISTALSIDColumn, value)
					End Set
				End Property

#End Region

#Region "C12CUOP"

				''' <summary>
				''' String columns follow the same pattern as the Integer ones above; only the
				''' column field and the declared property type differ.
				''' </summary>
				Public Property C12CUOP() As String
					Get
						Return Me.Get(DirectCast(_container, K000Table).C12CUOPColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, K000Table).C12CUOPColumn, value)
					End Set
				End Property

#End Region

#Region "KOSTENSTELLE2"

				''' <summary>
				''' KOSTENSTELLE2 and KOSTENSTELLE3 are separate column fields on K000Table. The
				''' digit is part of each column name, not an index into a list.
				''' </summary>
				Public Property KOSTENSTELLE2() As String
					Get
						Return Me.Get(DirectCast(_container, K000Table).KOSTENSTELLE2Column)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, K000Table).KOSTENSTELLE2Column, value)
					End Set
				End Property

#End Region

#Region "KOSTENSTELLE3"

				Public Property KOSTENSTELLE3() As String
					Get
						Return Me.Get(DirectCast(_container, K000Table).KOSTENSTELLE3Column)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, K000Table).KOSTENSTELLE3Column, value)
					End Set
				End Property

#End Region

#Region "PIDAR"

				Public Property PIDAR() As String
					Get
						Return Me.Get(DirectCast(_container, K000Table).PIDARColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, K000Table).PIDARColumn, value)
					End Set
				End Property

#End Region

#Region "RABATTINOPOPT"

				Public Property RABATTINOPOPT() As Integer
					Get
						Return Me.Get(DirectCast(_container, K000Table).RABATTINOPOPTColumn)
					End Get
					Set(value As Integer)
						Me.Set(DirectCast(_container, K000Table).RABATTINOPOPTColumn, value)
					End Set
				End Property

#End Region

#Region "RABATTINOPABRCDALLG"

				Public Property RABATTINOPABRCDALLG() As String
					Get
						Return Me.Get(DirectCast(_container, K000Table).RABATTINOPABRCDALLGColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, K000Table).RABATTINOPABRCDALLGColumn, value)
					End Set
				End Property

#End Region

#Region "RABATTINOPABRCDTAX"

				Public Property RABATTINOPABRCDTAX() As String
					Get
						Return Me.Get(DirectCast(_container, K000Table).RABATTINOPABRCDTAXColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, K000Table).RABATTINOPABRCDTAXColumn, value)
					End Set
				End Property

#End Region

#Region "INFLIC"

				Public Property INFLIC() As String
					Get
						Return Me.Get(DirectCast(_container, K000Table).INFLICColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, K000Table).INFLICColumn, value)
					End Set
				End Property

#End Region

#Region "FRIWEITNEU"

				Public Property FRIWEITNEU() As Integer
					Get
						Return Me.Get(DirectCast(_container, K000Table).FRIWEITNEUColumn)
					End Get
					Set(value As Integer)
						Me.Set(DirectCast(_container, K000Table).FRIWEITNEUColumn, value)
					End Set
				End Property

#End Region

#Region "TAXZHLZIELFLL0"

				''' <summary>
				''' The trailing 0 belongs to the column name as it stands on K000Table.
				''' </summary>
				Public Property TAXZHLZIELFLL0() As Integer
					Get
						Return Me.Get(DirectCast(_container, K000Table).TAXZHLZIELFLL0Column)
					End Get
					Set(value As Integer)
						Me.Set(DirectCast(_container, K000Table).TAXZHLZIELFLL0Column, value)
					End Set
				End Property

#End Region

#Region "RUECKDATIERENMAX"

				Public Property RUECKDATIERENMAX() As Integer
					Get
						Return Me.Get(DirectCast(_container, K000Table).RUECKDATIERENMAXColumn)
					End Get
					Set(value As Integer)
						Me.Set(DirectCast(_container, K000Table).RUECKDATIERENMAXColumn, value)
					End Set
				End Property

#End Region

#Region "RAVUZVERRECHNUNGSOPT"

				Public Property RAVUZVERRECHNUNGSOPT() As Integer
					Get
						Return Me.Get(DirectCast(_container, K000Table).RAVUZVERRECHNUNGSOPTColumn)
					End Get
					Set(value As Integer)
						Me.Set(DirectCast(_container, K000Table).RAVUZVERRECHNUNGSOPTColumn, value)
					End Set
				End Property

#End Region

#Region "DISPLAYRESULTSDAYFILTER"

				Public Property DISPLAYRESULTSDAYFILTER() As Integer
					Get
						Return Me.Get(DirectCast(_container, K000Table).DISPLAYRESULTSDAYFILTERColumn)
					End Get
					Set(value As Integer)
						Me.Set(DirectCast(_container, K000Table).DISPLAYRESULTSDAYFILTERColumn, value)
					End Set
				End Property

#End Region

#Region "RECREIN"

				Public Property RECREIN() As String
					Get
						Return Me.Get(DirectCast(_container, K000Table).RECREINColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, K000Table).RECREINColumn, value)
					End Set
				End Property

#End Region

#Region "RUND4ALL"

				Public Property RUND4ALL() As Integer
					Get
						Return Me.Get(DirectCast(_container, K000Table).RUND4ALLColumn)
					End Get
					Set(value As Integer)
						Me.Set(DirectCast(_container, K000Table).RUND4ALLColumn, value)
					End Set
				End Property

#End Region

#Region "RECPDF"

				Public Property RECPDF() As Integer
					Get
						Return Me.Get(DirectCast(_container, K000Table).RECPDFColumn)
					End Get
					Set(value As Integer)
						Me.Set(DirectCast(_container, K000Table).RECPDFColumn, value)
					End Set
				End Property

#End Region

#Region "FOBRREIN"

				Public Property FOBRREIN() As String
					Get
						Return Me.Get(DirectCast(_container, K000Table).FOBRREINColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, K000Table).FOBRREINColumn, value)
					End Set
				End Property

#End Region

#Region "KEEPOLDMANTXT"

				''' <summary>
				''' This is the last column-bound property; the members after it work through child
				''' tables instead of columns of K000Table.
				''' </summary>
				Public Property KEEPOLDMANTXT() As Integer
					Get
						Return Me.Get(DirectCast(_container, K000Table).KEEPOLDMANTXTColumn)
					End Get
					Set(value As Integer)
						Me.Set(DirectCast(_container, K000Table).KEEPOLDMANTXTColumn, value)
					End Set
				End Property

#End Region

#End Region

#Region "ADRSFKTBER"

				''' <summary>Gets the ADRSFKTBER tables rows for the current K000 (connected over PKEY -&gt; REFPKEY)</summary>
				Default Public ReadOnly Property ADRSFKTBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As ADRSFKTBERView.ADRSFKTBERTable.ADRSFKTBERRow
					Get
						' The child table is found by its name string and cast to its concrete
						' type, so the string must match the name that table is registered under.
						Dim table = DirectCast(GetSafeChildTableProperties("ADRSFKTBER"), ADRSFKTBERView.ADRSFKTBERTable)
						' Children are found through the REFPKEY index keyed by this row's PKEY.
						' The resulting collection holds only this parent's children, and its
						' position order is what rowIndex addresses.
						Dim collection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
						' An existing child is returned directly. For example, with 3 children,
						' rowIndex 0 to 2 take this branch.
						If collection.Count > rowIndex Then
							Return DirectCast(collection(rowIndex), ADRSFKTBERView.ADRSFKTBERTable.ADRSFKTBERRow)
						ElseIf ensureRow Then
							' This branch runs only when ensureRow is True and the index does not
							' exist yet. Rows are appended until position rowIndex exists.
							Dim row As ADRSFKTBERView.ADRSFKTBERTable.ADRSFKTBERRow = Nothing
							' The loop relies on AddRow making each new row show up in the same
							' index collection, so that collection.Count rises on every pass. For
							' example, 1 child and rowIndex 3 create rows with IDX 1, 2 and 3, and
							' the last one is returned.
							Do
								row = DirectCast(table.NewRow(), ADRSFKTBERView.ADRSFKTBERTable.ADRSFKTBERRow)
								' Each new child gets its own key: a fresh GUID in the N format,
								' which is 32 hex digits without hyphens.
								row.PKEY = Guid.NewGuid().ToString("N")
								' This ties the new row to this parent, because the parent lookup
								' finds children by REFPKEY.
								row.REFPKEY = PKEY
								' IDX takes the count from before the add, so new rows are
								' numbered on from the existing ones, starting at 0 for an empty
								' list.
								row.IDX = collection.Count
								table.AddRow(row)
							Loop While collection.Count <= rowIndex
							' Only the row at rowIndex is returned. Any gap rows created on the
							' way keep every column except the keys and IDX at its default.
							Return row
						End If
						' This is reached when rowIndex is past the end and ensureRow is False, so
						' callers must handle Nothing.
						Return Nothing
					End Get
				End Property

				''' <summary>Gets the ADRSFKTBER tables rows for the current K000 (connected over PKEY -&gt; REFPKEY)</summary>
				Public ReadOnly Property ADRSFKTBER_Rows() As IEnumerable(Of ADRSFKTBERView.ADRSFKTBERTable.ADRSFKTBERRow)
					Get
						' This does the same lookup as the indexer but never creates rows. A
						' parent with no children yields an empty sequence in index order.
						Dim table = DirectCast(GetSafeChildTableProperties("ADRSFKTBER"), ADRSFKTBERView.ADRSFKTBERTable)
						Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of ADRSFKTBERView.ADRSFKTBERTable.ADRSFKTBERRow)()
					End Get
				End Property

				''' <summary>Gets the value of ADRSFKTBER row at given index (or nothing if it doesn't exist)</summary>
				Public Property ADRSFKTEl(index As Integer) As String
					Get
						' The read passes no ensureRow, so reading a missing index returns Nothing
						' and adds no rows.
						Dim row = Me.ADRSFKTBER_Row(index)
						If row IsNot Nothing Then
							Return row.VALUEDB
						Else
							Return Nothing
						End If
					End Get
					Set(value As String)
						' The write forces ensureRow. Assigning index 5 on a parent with 2
						' children creates children 2 to 5 and sets VALUEDB only on child 5.
						Me.ADRSFKTBER_Row(index, True).VALUEDB = value
					End Set
				End Property

#End Region

#Region "FEGRU"

				''' <summary>Gets the FEGRU tables rows for the current K000 (connected over PKEY -&gt; REFPKEY)</summary>
				Public ReadOnly Property FEGRU_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FEGRUView.FEGRUTable.FEGRURow
					Get
						' This uses the same lookup and growth logic as ADRSFKTBER_Row, but it is
						' not the Default property, so it must be called by name.
						Dim table = DirectCast(GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
						Dim collection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
						If collection.Count > rowIndex Then
							Return DirectCast(collection(rowIndex), FEGRUView.FEGRUTable.FEGRURow)
						ElseIf ensureRow Then
							Dim row As FEGRUView.FEGRUTable.FEGRURow = Nothing
							Do
								row = DirectCast(table.NewRow(), FEGRUView.FEGRUTable.FEGRURow)
								row.PKEY = Guid.NewGuid().ToString("N")
								row.REFPKEY = PKEY
								' IDX follows the running count here too, so FEGRU children are
								' numbered 0, 1, 2 in creation order.
								row.IDX = collection.Count
								table.AddRow(row)
							Loop While collection.Count <= rowIndex
							Return row
						End If
						Return Nothing
					End Get
				End Property

				''' <summary>Gets the FEGRU tables rows for the current K000 (connected over PKEY -&gt; REFPKEY)</summary>
				Public ReadOnly Property FEGRU_Rows() As IEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
					Get
						Dim table = DirectCast(GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
						' Enumeration order is the index collection's order, which is the same
						' order FEGRU_Row addresses by rowIndex.
						Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)()
					End Get
				End Property

#End Region

#Region "SEKTIONBER"

				''' <summary>Gets the SEKTIONBER tables rows for the current K000 (connected over PKEY -&gt; REFPKEY)</summary>
				Public ReadOnly Property SEKTIONBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow
					Get
						' This is the same pattern for the SEKTIONBER child table, looked up by
						' its own name.
						Dim table = DirectCast(GetSafeChildTableProperties("SEKTIONBER"), SEKTIONBERView.SEKTIONBERTable)
						Dim collection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
						If collection.Count > rowIndex Then
							Return DirectCast(collection(rowIndex), SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow)
						ElseIf ensureRow Then
							Dim row As SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow = Nothing
							Do
								row = DirectCast(table.NewRow(), SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow)
								row.PKEY = Guid.NewGuid().ToString("N")
								row.REFPKEY = PKEY
								' Gap rows created here get consecutive IDX values, exactly as in
								' the other indexed accessors.
								row.IDX = collection.Count
								table.AddRow(row)
							Loop While collection.Count <= rowIndex
							Return row
						End If
						Return Nothing
					End Get
				End Property

				''' <summary>Gets the SEKTIONBER tables rows for the current K000 (connected over PKEY -&gt; REFPKEY)</summary>
				Public ReadOnly Property SEKTIONBER_Rows() As IEnumerable(Of SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow)
					Get
						Dim table = DirectCast(GetSafeChildTableProperties("SEKTIONBER"), SEKTIONBERView.SEKTIONBERTable)
						Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow)()
					End Get
				End Property

				''' <summary>Gets the value of SEKTIONBER row at given index (or nothing if it doesn't exist)</summary>
				Public Property SEKTIONEl(index As Integer) As String
					Get
						' SEKTIONEl mirrors ADRSFKTEl: a read of a missing position returns
						' Nothing without side effects.
						Dim row = Me.SEKTIONBER_Row(index)
						If row IsNot Nothing Then
							Return row.VALUEDB
						Else
							Return Nothing
						End If
					End Get
					Set(value As String)
						' Writing to any position creates all missing SEKTIONBER rows up to it
						' first.
						Me.SEKTIONBER_Row(index, True).VALUEDB = value
					End Set
				End Property

#End Region

#Region "TAXSTANDORTBER"

				''' <summary>Gets the TAXSTANDORTBER tables rows for the current K000 (connected over PKEY -&gt; REFPKEY)</summary>
				Public ReadOnly Property TAXSTANDORTBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As TAXSTANDORTBERView.TAXSTANDORTBERTable.TAXSTANDORTBERRow
					Get
						' This is the same pattern for the TAXSTANDORTBER child table.
						Dim table = DirectCast(GetSafeChildTableProperties("TAXSTANDORTBER"), TAXSTANDORTBERView.TAXSTANDORTBERTable)
						Dim collection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
						If collection.Count > rowIndex Then
							Return DirectCast(collection(rowIndex), TAXSTANDORTBERView.TAXSTANDORTBERTable.TAXSTANDORTBERRow)
						ElseIf ensureRow Then
							Dim row As TAXSTANDORTBERView.TAXSTANDORTBERTable.TAXSTANDORTBERRow = Nothing
							Do
								row = DirectCast(table.NewRow(), TAXSTANDORTBERView.TAXSTANDORTBERTable.TAXSTANDORTBERRow)
								row.PKEY = Guid.NewGuid().ToString("N")
								row.REFPKEY = PKEY
								row.IDX = collection.Count
								table.AddRow(row)
							Loop While collection.Count <= rowIndex
							Return row
						End If
						Return Nothing
					End Get
				End Property

				''' <summary>Gets the TAXSTANDORTBER tables rows for the current K000 (connected over PKEY -&gt; REFPKEY)</summary>
				Public ReadOnly Property TAXSTANDORTBER_Rows() As IEnumerable(Of TAXSTANDORTBERView.TAXSTANDORTBERTable.TAXSTANDORTBERRow)
					Get
						Dim table = DirectCast(GetSafeChildTableProperties("TAXSTANDORTBER"), TAXSTANDORTBERView.TAXSTANDORTBERTable)
						Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of TAXSTANDORTBERView.TAXSTANDORTBERTable.TAXSTANDORTBERRow)()
					End Get
				End Property

				''' <summary>Gets the value of TAXSTANDORTBER row at given index (or nothing if it doesn't exist)</summary>
				Public Property TAXSTANDORTEl(index As Integer) As String
					Get
						' A read returns VALUEDB of the row at index, or Nothing when the parent
						' has fewer rows.
						Dim row = Me.TAXSTANDORTBER_Row(index)
						If row IsNot Nothing Then
							Return row.VALUEDB
						Else
							Return Nothing
						End If
					End Get
					Set(value As String)
						' A write may append several rows; only the one at index receives the
						' value.
						Me.TAXSTANDORTBER_Row(index, True).VALUEDB = value
					End Set
				End Property

#End Region

#Region "USERDATAENIDBER"

				''' <summary>Gets the USERDATAENIDBER tables row for the current K000 (connected over PKEY -&gt; REFPKEY)</summary>
				Public ReadOnly Property USERDATAENIDBER_Row() As K000View.USERDATAENIDBERTable.USERDATAENIDBERRow
					Get
						' This child table is a nested type of K000View and is treated as one row
						' per parent; only the first matching row is ever used.
						Dim table = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), K000View.USERDATAENIDBERTable)
						Dim collection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
						' Count is an Integer used as a condition, so any nonzero count takes this
						' branch and rows after the first are ignored.
						If collection.Count Then
							Return CType(collection(0), K000View.USERDATAENIDBERTable.USERDATAENIDBERRow)
						Else
							' With no match, a row is created and added even on a read. So merely
							' reading LastModifiedBy or LastModifiedBy_DESC can add a row to the
							' child table.
							Dim row = CType(table.NewRow(), K000View.USERDATAENIDBERTable.USERDATAENIDBERRow)
							' The GUID overwrites the RowIdentifier that InitRow copied into the
							' primary key column.
							row.PKEY = Guid.NewGuid().ToString("N")
							' IDX is not set here, so it keeps the column default of 0.
							row.REFPKEY = PKEY
							table.AddRow(row)
							Return row
						End If
					End Get
				End Property

				Public Property LastModifiedBy() As String
					Get
						' This returns VALUEDB of the single child row, creating that row first if
						' none exists.
						Return Me.USERDATAENIDBER_Row.VALUEDB
					End Get
					Set(value As String)
						' The row is fetched once so the comparison and both writes act on the
						' same row.
						Dim row = Me.USERDATAENIDBER_Row
						' Compare.String decides equality. When it reports the values equal,
						' nothing is written and both columns stay as they were.
						If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
							row.VALUEDB = value
							' VALUE receives the same string as VALUEDB. After this setter,
							' LastModifiedBy_DESC returns the raw value until VALUE is written
							' separately.
							row.VALUE = value
						End If
					End Set
				End Property

				Public ReadOnly Property LastModifiedBy_DESC() As String
					Get
						' This returns VALUE rather than VALUEDB; the two can differ when VALUE is
						' written by other code.
						Return Me.USERDATAENIDBER_Row.VALUE
					End Get
				End Property

#End Region

#Region "USERDATZUIDBER"

				''' <summary>Gets the USERDATZUIDBER tables row for the current K000 (connected over PKEY -&gt; REFPKEY)</summary>
				Public ReadOnly Property USERDATZUIDBER_Row() As K000View.USERDATZUIDBERTable.USERDATZUIDBERRow
					Get
						' This works like USERDATAENIDBER_Row: the first row keyed by this PKEY is
						' used, or a new one is created and added.
						Dim table = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), K000View.USERDATZUIDBERTable)
						Dim collection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
						If collection.Count Then
							Return CType(collection(0), K000View.USERDATZUIDBERTable.USERDATZUIDBERRow)
						Else
							Dim row = CType(table.NewRow(), K000View.USERDATZUIDBERTable.USERDATZUIDBERRow)
							row.PKEY = Guid.NewGuid().ToString("N")
							row.REFPKEY = PKEY
							table.AddRow(row)
							Return row
						End If
					End Get
				End Property

				''' <summary>
				''' Author follows the same rules as LastModifiedBy, backed by the USERDATZUIDBER
				''' row instead.
				''' </summary>
				Public Property Author() As String
					Get
						Return Me.USERDATZUIDBER_Row.VALUEDB
					End Get
					Set(value As String)
						Dim row = Me.USERDATZUIDBER_Row
						' A value that Compare.String reports as equal leaves VALUEDB and VALUE
						' untouched.
						If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
							row.VALUEDB = value
							row.VALUE = value
						End If
					End Set
				End Property

				Public ReadOnly Property Author_DESC() As String
					Get
						' This reads VALUE, the descriptive column, which the Author setter keeps
						' equal to VALUEDB.
						Return Me.USERDATZUIDBER_Row.VALUE
					End Get
				End Property

#End Region

			End Class

		End Class

#Region "USERDATAENIDBER"

		''' <summary>Represents the strongly named ModelDataTable class.</summary>
		Partial Public Class USERDATAENIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>Represents the column PKEY.</summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			''' <summary>Represents the column REFPKEY.</summary>
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			''' <summary>Represents the column IDX.</summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			''' <summary>Represents the column ID.</summary>
			Public ReadOnly IDColumn As ModelColumn(Of String)
			''' <summary>Represents the column IDFIC.</summary>
			Public ReadOnly IDFICColumn As ModelColumn(Of String)
			''' <summary>Represents the column IDQMODE.</summary>
			Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
			''' <summary>Represents the column IDINFOCONDPARAM.</summary>
			Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
			''' <summary>Represents the column IDDB.</summary>
			Public ReadOnly IDDBColumn As ModelColumn(Of String)
			''' <summary>Represents the column VALUE.</summary>
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			''' <summary>Represents the column VALUEFIC.</summary>
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			''' <summary>Represents the column VALUEQMODE.</summary>
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			''' <summary>Represents the column VALUEINFOCONDPARAM.</summary>
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			''' <summary>Represents the column VALUEDB.</summary>
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

			''' <summary>constructor</summary>
			Protected Sub New()
				' This constructor has no parent table and is the one Clone uses. Every column
				' field is built before AddColumns so that none of them is still Nothing when
				' added, and InitClass runs last once the columns exist.
				MyBase.New("USERDATAENIDBER")
				' PKEY is the column flagged IsPKey. InitRow later fills the primary key column of
				' each new row.
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				' IDX is the one Integer column and defaults to 0; every String column defaults to
				' Nothing.
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
				Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
				Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
				Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
				Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
				Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>Constructor</summary>
			Public Sub New(parentTable As K000View.K000Table)
				' This builds the same columns as the protected constructor but passes parentTable
				' to the base. Both constructors must stay in step, since either one can build the
				' table.
				MyBase.New("USERDATAENIDBER", parentTable)
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
				Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
				Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
				Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
				Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
				Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>Clones all rows and columns into a new table</summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' The clone starts from the parameterless constructor, so it gets fresh column
				' objects and no parent table; InitClone then fills it from this table.
				Return Me.InitClone(New USERDATAENIDBERTable())
			End Function

			''' <summary>Adds all columns from this table to this table instance.</summary>
			Protected Sub AddColumns()
				' Columns are added in the same order as their fields are declared.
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

			''' <remarks>
			''' Initializes the ModelRow.
			''' Gets called from NewRow()
			''' </remarks>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' The primary key is seeded with the row's RowIdentifier, so every new row has a
				' key before callers assign one; USERDATAENIDBER_Row replaces it with a GUID.
				result(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>Gets a new row with default values.</summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				' Rows should be made through NewRow so that InitRow runs; constructing
				' USERDATAENIDBERRow directly skips the key seeding.
				Return Me.InitRow(New USERDATAENIDBERRow(Me))
			End Function

			''' <summary>Gets the type of the Row</summary>
			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(USERDATAENIDBERRow)
				End Get
			End Property

			''' <summary>Gets the type of the Table</summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					' This marks the table with the TemporaryData kind from
					' PatConstants.enumTableKind, for code that reads TableKind.
					Return PatConstants.enumTableKind.TemporaryData
				End Get
			End Property

			''' <summary>Represents strongly named DataRow class.</summary>
			Partial Public Class USERDATAENIDBERRow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' This binds the row to its table. The properties below cast that container back
				''' to USERDATAENIDBERTable to reach the column fields.
				''' </summary>
				Public Sub New(table As USERDATAENIDBERTable)
					MyBase.New(table)
				End Sub

#Region "PKEY"

				Public Property PKEY() As String
					Get
						' This uses the same column-bound pattern as K000Row, keyed by the columns
						' of USERDATAENIDBERTable, so the container must be that type.
						Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
					End Set
				End Property

#End Region

#Region "REFPKEY"

				''' <summary>
				''' REFPKEY holds the parent K000 row's PKEY, and the parent's single-row accessor
				''' finds this row by this column.
				''' </summary>
				Public Property REFPKEY() As String
					Get
						Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
					End Set
				End Property

#End Region

#Region "IDX"

				''' <summary>
				''' IDX stays 0 for rows made by USERDATAENIDBER_Row, because that accessor never
				''' sets it.
				''' </summary>
				Public Property IDX() As Integer
					Get
						Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
					End Set
				End Property

#End Region

#Region "ID"

				Public Property ID() As String
					Get
						Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
					End Set
				End Property

#End Region

#Region "IDFIC"

				Public Property IDFIC() As String
					Get
						Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
					End Set
				End Property

#End Region

#Region "IDQMODE"

				Public Property IDQMODE() As String
					Get
						Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
					End Set
				End Property

#End Region

#Region "IDINFOCONDPARAM"

				''' <summary>
				''' Like the other ID columns, this one defaults to Nothing until written.
				''' </summary>
				Public Property IDINFOCONDPARAM() As String
					Get
						Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property

#End Region

			End Class

		End Class

#End Region

	End Class

End Namespace
