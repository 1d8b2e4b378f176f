' Declares the table and row classes for a CHECKIDDEPARTMENT table inside FRMOST03View, and adds
' typed string properties to the rows of the nested CHECKIDBUSINESSUNITTable. The department table
' holds one ModelColumn field per column. Both of its constructors register these columns in a
' fixed order through AddColumns, which also tags VALUE1 through VALUE23 with a ColFunction
' extended property. NewRow builds a CHECKIDDEPARTMENTRow and passes it through InitRow, which
' copies the row's RowIdentifier into the primary-key column. Every row property casts the row's
' _container back to its owning table type and hands that table's column field to the generic Get
' or Set helper of ModelRow.
Namespace BaseTypes.PS.FRMO

	Partial Public Class FRMOST03View
		Inherits ObroFen.Data.Specialized.ModelView

		Partial Public Class CHECKIDBUSINESSUNITTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Partial Public Class CHECKIDBUSINESSUNITRow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' VALUE5 through VALUE23 all follow one pattern. The getter casts _container to
				''' CHECKIDBUSINESSUNITTable and passes the matching VALUEnColumn to Get(Of String),
				''' and the setter passes the same column to Set(Of String). CType throws
				''' InvalidCastException if the container is not a CHECKIDBUSINESSUNITTable, so the
				''' cast fails loudly on a foreign container instead of returning Nothing.
				''' </summary>
				Public Property VALUE5() As String
					Get
						Return Me.[Get](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE5Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE5Column, value)
					End Set
				End Property

				Public Property VALUE6() As String
					Get
						Return Me.[Get](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE6Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE6Column, value)
					End Set
				End Property

				Public Property VALUE7() As String
					Get
						Return Me.[Get](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE7Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE7Column, value)
					End Set
				End Property

				Public Property VALUE8() As String
					Get
						Return Me.[Get](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE8Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE8Column, value)
					End Set
				End Property

				Public Property VALUE9() As String
					Get
						Return Me.[Get](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE9Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE9Column, value)
					End Set
				End Property

				''' <summary>
				''' Only the numeric suffix links each property to its column. Every accessor here
				''' uses Of String, so a property pointing at the wrong VALUEnColumn after an edit
				''' would still compile and would quietly read or write another column.
				''' </summary>
				Public Property VALUE10() As String
					Get
						Return Me.[Get](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE10Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE10Column, value)
					End Set
				End Property

				Public Property VALUE11() As String
					Get
						Return Me.[Get](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE11Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE11Column, value)
					End Set
				End Property

				Public Property VALUE12() As String
					Get
						Return Me.[Get](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE12Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE12Column, value)
					End Set
				End Property

				Public Property VALUE13() As String
					Get
						Return Me.[Get](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE13Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE13Column, value)
					End Set
				End Property

				Public Property VALUE14() As String
					Get
						Return Me.[Get](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE14Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE14Column, value)
					End Set
				End Property

				Public Property VALUE15() As String
					Get
						Return Me.[Get](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE15Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE15Column, value)
					End Set
				End Property

				Public Property VALUE16() As String
					Get
						Return Me.[Get](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE16Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE16Column, value)
					End Set
				End Property

				Public Property VALUE17() As String
					Get
						Return Me.[Get](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE17Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE17Column, value)
					End Set
				End Property

				Public Property VALUE18() As String
					Get
						Return Me.[Get](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE18Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE18Column, value)
					End Set
				End Property

				Public Property VALUE19() As String
					Get
						Return Me.[Get](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE19Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE19Column, value)
					End Set
				End Property

				Public Property VALUE20() As String
					Get
						Return Me.[Get](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE20Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE20Column, value)
					End Set
				End Property

				Public Property VALUE21() As String
					Get
						Return Me.[Get](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE21Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE21Column, value)
					End Set
				End Property

				Public Property VALUE22() As String
					Get
						Return Me.[Get](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE22Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE22Column, value)
					End Set
				End Property

				Public Property VALUE23() As String
					Get
						Return Me.[Get](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE23Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(CType(Me._container, CHECKIDBUSINESSUNITTable).VALUE23Column, value)
					End Set
				End Property

			End Class

		End Class

		Partial Public Class CHECKIDDEPARTMENTTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' This is the only column in this table built with IsPKey = True. Its declared default
			''' is Nothing, but InitRow overwrites the key with the row's RowIdentifier for rows
			''' made through NewRow.
			''' </summary>
			Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

			''' <summary>
			''' This is a string column with default Nothing. No code in this table assigns it, so
			''' it changes only through the row's REFPKEY property or the base row helpers.
			''' </summary>
			Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

			''' <summary>
			''' This is the only non-string column in the table, declared with default 0 instead of
			''' Nothing. Because the row exposes it as Integer, IDX cannot carry Nothing to callers.
			''' </summary>
			Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

			''' <summary>
			''' VALUE through VALUEDB, together with PKEY, REFPKEY and IDX, are the eight columns
			''' that receive no ColFunction tag in AddColumns.
			''' </summary>
			Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)

			Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)

			Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)

			Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

			Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

			''' <summary>
			''' VALUE1 through VALUE23 are identical string columns defaulting to Nothing. The only
			''' thing that distinguishes them is the ColFunction extended property each one receives
			''' in AddColumns.
			''' </summary>
			Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)

			Public ReadOnly VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)

			Public ReadOnly VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)

			Public ReadOnly VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4", Nothing)

			Public ReadOnly VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)

			Public ReadOnly VALUE6Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE6", Nothing)

			Public ReadOnly VALUE7Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE7", Nothing)

			Public ReadOnly VALUE8Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE8", Nothing)

			Public ReadOnly VALUE9Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE9", Nothing)

			Public ReadOnly VALUE10Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE10", Nothing)

			Public ReadOnly VALUE11Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE11", Nothing)

			Public ReadOnly VALUE12Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE12", Nothing)

			Public ReadOnly VALUE13Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE13", Nothing)

			Public ReadOnly VALUE14Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE14", Nothing)

			Public ReadOnly VALUE15Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE15", Nothing)

			Public ReadOnly VALUE16Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE16", Nothing)

			Public ReadOnly VALUE17Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE17", Nothing)

			Public ReadOnly VALUE18Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE18", Nothing)

			Public ReadOnly VALUE19Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE19", Nothing)

			Public ReadOnly VALUE20Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE20", Nothing)

			Public ReadOnly VALUE21Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE21", Nothing)

			Public ReadOnly VALUE22Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE22", Nothing)

			Public ReadOnly VALUE23Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE23", Nothing)

			''' <summary>
			''' This parameterless constructor is reachable only from this class and its subclasses.
			''' Clone relies on it, so a cloned table is built with the same table name but without
			''' a parent table argument.
			''' </summary>
			Protected Sub New()
				MyBase.New("CHECKIDDEPARTMENT")
				' VB runs the field initializers right after MyBase.New, so every column field
				' already holds its ModelColumn instance here. AddColumns runs before InitClass,
				' so all 31 columns are in the Columns collection, in their fixed order, when
				' InitClass is called.
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' This constructor does the same as the protected one, but also hands the
			''' FRMOST03Table parent to the base constructor.
			''' </summary>
			Public Sub New(ByVal parentTable As FRMOST03View.FRMOST03Table)
				MyBase.New("CHECKIDDEPARTMENT", parentTable)
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' The new instance comes from the protected constructor, which has already added its
			''' own fresh column objects and run InitClass. That instance is then handed to the base
			''' InitClone, and whatever InitClone returns is returned here. The return type is
			''' ModelTable, so callers needing the typed column fields must cast the result.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return Me.InitClone(New FRMOST03View.CHECKIDDEPARTMENTTable())
			End Function

			''' <summary>
			''' Adds all 31 column fields to Columns in the order shown, so a column's position
			''' matches its place in this list. Each of VALUE1 to VALUE23 gets its ColFunction tag
			''' immediately after being added. Both constructors call this method, so each table
			''' instance registers its own column objects exactly once during construction.
			''' </summary>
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
				' The 23 ColFunction values written in this method are all different strings. A
				' lookup by tag value therefore matches at most one column of this table.
				Me.VALUE1Column.ExtendedProperties.Item("ColFunction") = "NULLALLOWED"
				Me.Columns.Add(Me.VALUE2Column)
				Me.VALUE2Column.ExtendedProperties.Item("ColFunction") = "INSTEADOFNULL"
				Me.Columns.Add(Me.VALUE3Column)
				Me.VALUE3Column.ExtendedProperties.Item("ColFunction") = "GALBETO"
				Me.Columns.Add(Me.VALUE4Column)
				Me.VALUE4Column.ExtendedProperties.Item("ColFunction") = "SQMODE"
				Me.Columns.Add(Me.VALUE5Column)
				Me.VALUE5Column.ExtendedProperties.Item("ColFunction") = "LKEY"
				Me.Columns.Add(Me.VALUE6Column)
				Me.VALUE6Column.ExtendedProperties.Item("ColFunction") = "VFCNTX"
				Me.Columns.Add(Me.VALUE7Column)
				Me.VALUE7Column.ExtendedProperties.Item("ColFunction") = "VFMODE"
				Me.Columns.Add(Me.VALUE8Column)
				Me.VALUE8Column.ExtendedProperties.Item("ColFunction") = "WITHDATE"
				Me.Columns.Add(Me.VALUE9Column)
				Me.VALUE9Column.ExtendedProperties.Item("ColFunction") = "WITHREFERENCE"
				Me.Columns.Add(Me.VALUE10Column)
				Me.VALUE10Column.ExtendedProperties.Item("ColFunction") = "PROTECT"
				Me.Columns.Add(Me.VALUE11Column)
				Me.VALUE11Column.ExtendedProperties.Item("ColFunction") = "ATRTYPE"
				Me.Columns.Add(Me.VALUE12Column)
				Me.VALUE12Column.ExtendedProperties.Item("ColFunction") = "UNITID"
				Me.Columns.Add(Me.VALUE13Column)
				Me.VALUE13Column.ExtendedProperties.Item("ColFunction") = "UNITDECIMAL"
				Me.Columns.Add(Me.VALUE14Column)
				Me.VALUE14Column.ExtendedProperties.Item("ColFunction") = "UNITMIN"
				Me.Columns.Add(Me.VALUE15Column)
				Me.VALUE15Column.ExtendedProperties.Item("ColFunction") = "UNITMAX"
				Me.Columns.Add(Me.VALUE16Column)
				Me.VALUE16Column.ExtendedProperties.Item("ColFunction") = "USEUNITMIN"
				Me.Columns.Add(Me.VALUE17Column)
				Me.VALUE17Column.ExtendedProperties.Item("ColFunction") = "USEUNITMAX"
				Me.Columns.Add(Me.VALUE18Column)
				Me.VALUE18Column.ExtendedProperties.Item("ColFunction") = "CURRENCYID"
				Me.Columns.Add(Me.VALUE19Column)
				Me.VALUE19Column.ExtendedProperties.Item("ColFunction") = "ISATTRIBUTE"
				Me.Columns.Add(Me.VALUE20Column)
				Me.VALUE20Column.ExtendedProperties.Item("ColFunction") = "COLORGRADIENT"
				Me.Columns.Add(Me.VALUE21Column)
				Me.VALUE21Column.ExtendedProperties.Item("ColFunction") = "UNITIDVALUE"
				Me.Columns.Add(Me.VALUE22Column)
				Me.VALUE22Column.ExtendedProperties.Item("ColFunction") = "WITHCOLORSCALE"
				Me.Columns.Add(Me.VALUE23Column)
				Me.VALUE23Column.ExtendedProperties.Item("ColFunction") = "ONLYONCE"
			End Sub

			''' <summary>
			''' Stores the row's RowIdentifier in the table's PrimaryKeyColumn and returns the same
			''' row object, which lets NewRow build and key a row in a single expression. Only
			''' PKEYColumn is flagged IsPKey in this table, so a new row's PKEY starts as its
			''' identifier rather than the column default Nothing.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' The row is constructed with this table as its argument and then keyed by InitRow.
			''' The declared return type is ModelRowBase, so callers wanting the typed PKEY,
			''' REFPKEY, IDX and VALUE properties cast the result to CHECKIDDEPARTMENTRow.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return Me.InitRow(New CHECKIDDEPARTMENTRow(Me))
			End Function

			''' <summary>
			''' Reports the nested row class, which is the same type that NewRow creates. If either
			''' one changes, the other has to change with it to stay consistent.
			''' </summary>
			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(FRMOST03View.CHECKIDDEPARTMENTTable.CHECKIDDEPARTMENTRow)
				End Get
			End Property

			''' <summary>
			''' Returns the fixed XMLTable kind, which does not depend on any instance state.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.XMLTable
				End Get
			End Property

			Partial Public Class CHECKIDDEPARTMENTRow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' Only a CHECKIDDEPARTMENTTable can be passed in, and the property accessors below
				''' cast _container to that type, so rows created here stay compatible with those
				''' casts.
				''' </summary>
				Public Sub New(ByVal table As FRMOST03View.CHECKIDDEPARTMENTTable)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' Setting PKEY replaces the RowIdentifier value that InitRow stored when the row
				''' came from NewRow. Any code that matches rows by that identifier-derived key will
				''' then see the new value.
				''' </summary>
				Public Property PKEY() As String
					Get
						Return Me.[Get](Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).PKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' This property follows the same pattern as PKEY. The column behind it is declared
				''' with default Nothing and carries no primary-key flag.
				''' </summary>
				Public Property REFPKEY() As String
					Get
						Return Me.[Get](Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Reads and writes through Get(Of Integer) and Set(Of Integer), which matches
				''' IDXColumn's declaration as ModelColumn(Of Integer) with default 0.
				''' </summary>
				Public Property IDX() As Integer
					Get
						Return Me.[Get](Of Integer)(CType(Me._container, CHECKIDDEPARTMENTTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.[Set](Of Integer)(CType(Me._container, CHECKIDDEPARTMENTTable).IDXColumn, value)
					End Set
				End Property

				''' <summary>
				''' Under VB's case-insensitive names, the setter parameter value has the same name
				''' as this property. Inside the setter the parameter takes precedence over the
				''' property, so Set(Of String) receives the incoming string and not the current
				''' property value.
				''' </summary>
				Public Property VALUE() As String
					Get
						Return Me.[Get](Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(CType(Me._container, CHECKIDDEPARTMENTTable).VALUEColumn, value)
					End Set
				End Property

			End Class

		End Class

	End Class

End Namespace
