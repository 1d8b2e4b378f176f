' Exposes a table named ADRSIDBER, which has thirteen columns, as a model view named
' P5AKTE_ADRSIDBER that shows ten of them. The view can stand alone, sit under a P5AKTE row, or
' sit under one of its own rows. ADRSIDBERTable owns the stored columns and creates typed
' ADRSIDBERRow objects whose primary key is filled from the row identifier. CreateView picks which
' ADRSIDBERView constructor to call from the runtime type of the parent row. The view's
' CreateColumns wraps each exposed table column in a second, ADRSIDBER_-prefixed ModelColumn, and
' NewRow wraps every table row in an ADRSIDBERRowView whose typed properties read and write
' through those view columns.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.PW.AKTEFHGIIS
	Partial Public Class ADRSIDBERView
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' View-level columns, one for each exposed table column. Each stays Nothing until
		''' CreateColumns runs, and the matching ReadOnly property and the ADRSIDBERRowView accessor
		''' that goes through it see that Nothing until then.
		''' </summary>
		Protected _ADRSIDBER_IDColumn As ModelColumn(Of String, String)
		Protected _ADRSIDBER_IDFICColumn As ModelColumn(Of String, String)
		Protected _ADRSIDBER_IDQMODEColumn As ModelColumn(Of String, String)
		Protected _ADRSIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _ADRSIDBER_IDDBColumn As ModelColumn(Of String, String)
		Protected _ADRSIDBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _ADRSIDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _ADRSIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _ADRSIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _ADRSIDBER_VALUEDBColumn As ModelColumn(Of String, String)

		''' <summary>
		''' Unparented view directly over the given table. This overload and every parent-row
		''' overload register the view under the same fixed name, P5AKTE_ADRSIDBER.
		''' </summary>
		Public Sub New(ByVal mt As ADRSIDBERTable)
			MyBase.New("P5AKTE_ADRSIDBER", mt)
		End Sub

		''' <summary>
		''' Child-view overloads hand the parent row and relation to the base ModelView. They cover
		''' P5AKTE rows and row views as well as ADRSIDBER's own rows and row views, matching the
		''' four branches that ADRSIDBERTable.CreateView tests.
		''' </summary>
		Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
			MyBase.New("P5AKTE_ADRSIDBER", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
			MyBase.New("P5AKTE_ADRSIDBER", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As ADRSIDBERView.ADRSIDBERRowView, ByVal relation As ModelRelation)
			MyBase.New("P5AKTE_ADRSIDBER", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow, ByVal relation As ModelRelation)
			MyBase.New("P5AKTE_ADRSIDBER", parentRow, relation)
		End Sub

		''' <summary>
		''' Reads the table stored under the key ADRSIDBER in _tables, so that entry must hold an
		''' ADRSIDBERTable or the DirectCast throws. Only ten of the table's thirteen columns are
		''' wrapped; PKEY, REFPKEY and IDX are not exposed through this view. Each view column is
		''' named with an ADRSIDBER_ prefix, points at its source table column, passes Nothing for
		''' both middle arguments, and is added to Columns in the same relative order the table's
		''' AddColumns uses.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			Dim mt As ADRSIDBERTable = DirectCast(Me._tables.Value("ADRSIDBER"), ADRSIDBERTable)
			' New ModelColumnFilter(-1) {} declares an array with upper bound -1, that is zero
			' filters; the same idiom is passed to every column in this file.
			Me._ADRSIDBER_IDColumn = New ModelColumn(Of String, String)("ADRSIDBER_ID", mt.IDColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
			MyBase.Columns.Add(Me._ADRSIDBER_IDColumn)
			Me._ADRSIDBER_IDFICColumn = New ModelColumn(Of String, String)("ADRSIDBER_IDFIC", mt.IDFICColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
			MyBase.Columns.Add(Me._ADRSIDBER_IDFICColumn)
			Me._ADRSIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("ADRSIDBER_IDQMODE", mt.IDQMODEColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
			MyBase.Columns.Add(Me._ADRSIDBER_IDQMODEColumn)
			Me._ADRSIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSIDBER_IDINFOCONDPARAM", mt.IDINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
			MyBase.Columns.Add(Me._ADRSIDBER_IDINFOCONDPARAMColumn)
			Me._ADRSIDBER_IDDBColumn = New ModelColumn(Of String, String)("ADRSIDBER_IDDB", mt.IDDBColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
			MyBase.Columns.Add(Me._ADRSIDBER_IDDBColumn)
			Me._ADRSIDBER_VALUEColumn = New ModelColumn(Of String, String)("ADRSIDBER_VALUE", mt.VALUEColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
			MyBase.Columns.Add(Me._ADRSIDBER_VALUEColumn)
			Me._ADRSIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("ADRSIDBER_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
			MyBase.Columns.Add(Me._ADRSIDBER_VALUEFICColumn)
			Me._ADRSIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRSIDBER_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
			MyBase.Columns.Add(Me._ADRSIDBER_VALUEQMODEColumn)
			Me._ADRSIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSIDBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
			MyBase.Columns.Add(Me._ADRSIDBER_VALUEINFOCONDPARAMColumn)
			Me._ADRSIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("ADRSIDBER_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
			MyBase.Columns.Add(Me._ADRSIDBER_VALUEDBColumn)
		End Sub

		''' <summary>
		''' Each ReadOnly column property returns its backing field as set by CreateColumns; the
		''' ADRSIDBERRowView accessors reach the columns only through these properties.
		''' </summary>
		Public ReadOnly Property ADRSIDBER_IDColumn As ModelColumn(Of String, String)
			Get
				ADRSIDBER_IDColumn = Me._ADRSIDBER_IDColumn
			End Get
		End Property

		Public ReadOnly Property ADRSIDBER_IDFICColumn As ModelColumn(Of String, String)
			Get
				ADRSIDBER_IDFICColumn = Me._ADRSIDBER_IDFICColumn
			End Get
		End Property

		Public ReadOnly Property ADRSIDBER_IDQMODEColumn As ModelColumn(Of String, String)
			Get
				ADRSIDBER_IDQMODEColumn = Me._ADRSIDBER_IDQMODEColumn
			End Get
		End Property

		Public ReadOnly Property ADRSIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				ADRSIDBER_IDINFOCONDPARAMColumn = Me._ADRSIDBER_IDINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property ADRSIDBER_IDDBColumn As ModelColumn(Of String, String)
			Get
				ADRSIDBER_IDDBColumn = Me._ADRSIDBER_IDDBColumn
			End Get
		End Property

		Public ReadOnly Property ADRSIDBER_VALUEColumn As ModelColumn(Of String, String)
			Get
				ADRSIDBER_VALUEColumn = Me._ADRSIDBER_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property ADRSIDBER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				ADRSIDBER_VALUEFICColumn = Me._ADRSIDBER_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property ADRSIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				ADRSIDBER_VALUEQMODEColumn = Me._ADRSIDBER_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property ADRSIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				ADRSIDBER_VALUEINFOCONDPARAMColumn = Me._ADRSIDBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property ADRSIDBER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				ADRSIDBER_VALUEDBColumn = Me._ADRSIDBER_VALUEDBColumn
			End Get
		End Property

		''' <summary>
		''' Pairs a table row with this view. innerRow must be an ADRSIDBERRow, otherwise the
		''' DirectCast throws InvalidCastException.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New ADRSIDBERView.ADRSIDBERRowView(Me, DirectCast(innerRow, ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow))
		End Function

		''' <summary>
		''' Reports the row-view type that NewRow produces, not the table's row type, which
		''' ADRSIDBERTable.RowType reports separately.
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				RowType = GetType(ADRSIDBERView.ADRSIDBERRowView)
			End Get
		End Property

		Public Partial Class ADRSIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Stored columns of the table, assigned only in the two constructors and registered by
			''' AddColumns. PKEY is the only one with IsPKey set.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)

			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

			''' <summary>
			''' The only Integer column; its constructor receives 0 as the second argument where
			''' every string column receives Nothing.
			''' </summary>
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
			''' Parameterless constructor, called by Clone. Unlike the parent-table overload it does
			''' not set CodeGen_IgnoreDefProps. Every column field must be assigned before
			''' AddColumns, because AddColumns adds the fields themselves and would otherwise add
			''' Nothing. InitClass is called last, once all thirteen columns are in Columns.
			''' </summary>
			Protected Sub New()
				MyBase.New("ADRSIDBER")
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter(-1) {}) With {
					.IsPKey = True
				}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter(-1) {})
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter(-1) {})
				Me.IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter(-1) {})
				Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter(-1) {})
				Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter(-1) {})
				Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter(-1) {})
				Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter(-1) {})
				Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter(-1) {})
				Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter(-1) {})
				Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter(-1) {})
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter(-1) {})
				Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter(-1) {})
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Builds the same thirteen columns for a table created under a P5AKTETable parent.
			''' </summary>
			Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
				MyBase.New("ADRSIDBER", parentTable)
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter(-1) {}) With {
					.IsPKey = True
				}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter(-1) {})
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter(-1) {})
				Me.IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter(-1) {})
				Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter(-1) {})
				Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter(-1) {})
				Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter(-1) {})
				Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter(-1) {})
				Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter(-1) {})
				Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter(-1) {})
				Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter(-1) {})
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter(-1) {})
				Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter(-1) {})
				' Set only in this overload, after the column objects exist but before they are
				' added to Columns and InitClass runs.
				MyBase.ExtendedProperties("CodeGen_IgnoreDefProps") = True
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Creates a new table through the parameterless constructor, so no parent table is
			''' passed to it. It then hands this table's Expressions and ExtendedProperties to
			''' CopyTo, with the new table's collections as targets. No rows are touched here.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim result As ObroFen.Data.ModelTable = New ADRSIDBERView.ADRSIDBERTable()
				MyBase.Expressions.CopyTo(result.Expressions)
				MyBase.ExtendedProperties.CopyTo(DirectCast(result, ModelRowContainer).ExtendedProperties)
				Return result
			End Function

			''' <summary>
			''' Registers the columns in a fixed order: PKEY, REFPKEY and IDX, then the five ID
			''' columns, then the five VALUE columns. Both constructors call this after all fields
			''' are assigned.
			''' </summary>
			Protected Sub AddColumns()
				MyBase.Columns.Add(Me.PKEYColumn)
				MyBase.Columns.Add(Me.REFPKEYColumn)
				MyBase.Columns.Add(Me.IDXColumn)
				MyBase.Columns.Add(Me.IDColumn)
				MyBase.Columns.Add(Me.IDFICColumn)
				MyBase.Columns.Add(Me.IDQMODEColumn)
				MyBase.Columns.Add(Me.IDINFOCONDPARAMColumn)
				MyBase.Columns.Add(Me.IDDBColumn)
				MyBase.Columns.Add(Me.VALUEColumn)
				MyBase.Columns.Add(Me.VALUEFICColumn)
				MyBase.Columns.Add(Me.VALUEQMODEColumn)
				MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
				MyBase.Columns.Add(Me.VALUEDBColumn)
			End Sub

			''' <summary>
			''' Chooses the view constructor from the runtime type of parentRow. Nothing gives an
			''' unparented view over this table; each of the four known parent types gets its
			''' matching overload together with parentRelation; any other type falls through to the
			''' base implementation. For example, a P5AKTERowView parent yields New
			''' ADRSIDBERView(rowView, parentRelation), while a row of some other table goes to
			''' MyBase.CreateView.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					CreateView = New ADRSIDBERView(Me)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
					CreateView = New ADRSIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
					CreateView = New ADRSIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
				ElseIf TypeOf parentRow Is ADRSIDBERView.ADRSIDBERRowView Then
					CreateView = New ADRSIDBERView(DirectCast(parentRow, ADRSIDBERView.ADRSIDBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow Then
					CreateView = New ADRSIDBERView(DirectCast(parentRow, ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow), parentRelation)
				Else
					' Unrecognized parent row types are left to the base ModelTable.CreateView.
					CreateView = MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function

			''' <summary>
			''' Writes each new row's RowIdentifier into the primary-key column, so a row returned
			''' by NewRow already carries a key before any caller sets PKEY.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Constructs an ADRSIDBERRow bound to this table and passes it through InitRow before
			''' returning it.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return Me.InitRow(New ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					RowType = GetType(ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow)
				End Get
			End Property

			''' <summary>
			''' Classifies this table as tk_BaseType for code that switches on TableKind.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					TableKind = enumTableKind.tk_BaseType
				End Get
			End Property

			''' <summary>
			''' Typed row whose properties read and write through the owning table's column objects.
			''' _container must be an ADRSIDBERTable, or the DirectCast in each accessor throws.
			''' </summary>
			Public Class ADRSIDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As ADRSIDBERTable)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' Setting PKEY overwrites the RowIdentifier value that InitRow stored there when
				''' the row was created.
				''' </summary>
				Public Property [PKEY] As String
					Get
						' The table is re-cast from _container on every get and set, rather than
						' being cached in the row.
						PKEY = Me.Get(Of String)(DirectCast(MyBase._container, ADRSIDBERTable).PKEYColumn)
					End Get
					Set(ByVal vl As String)
						Me.[Set](Of String)(DirectCast(MyBase._container, ADRSIDBERTable).PKEYColumn, vl)
					End Set
				End Property

				Public Property [REFPKEY] As String
					Get
						REFPKEY = Me.Get(Of String)(DirectCast(MyBase._container, ADRSIDBERTable).REFPKEYColumn)
					End Get
					Set(ByVal vl As String)
						Me.[Set](Of String)(DirectCast(MyBase._container, ADRSIDBERTable).REFPKEYColumn, vl)
					End Set
				End Property

				''' <summary>
				''' IDX is read and written as Integer, matching the Integer-typed IDXColumn and its
				''' 0 constructor argument.
				''' </summary>
				Public Property [IDX] As Integer
					Get
						IDX = Me.Get(Of Integer)(DirectCast(MyBase._container, ADRSIDBERTable).IDXColumn)
					End Get
					Set(ByVal vl As Integer)
						Me.[Set](Of Integer)(DirectCast(MyBase._container, ADRSIDBERTable).IDXColumn, vl)
					End Set
				End Property

				''' <summary>
				''' The ID and VALUE families below follow one pattern: a string accessor over the
				''' same-named table column, which is also the column the view's ADRSIDBER_-prefixed
				''' column wraps.
				''' </summary>
				Public Property [ID] As String
					Get
						ID = Me.Get(Of String)(DirectCast(MyBase._container, ADRSIDBERTable).IDColumn)
					End Get
					Set(ByVal vl As String)
						Me.[Set](Of String)(DirectCast(MyBase._container, ADRSIDBERTable).IDColumn, vl)
					End Set
				End Property

				Public Property [IDFIC] As String
					Get
						IDFIC = Me.Get(Of String)(DirectCast(MyBase._container, ADRSIDBERTable).IDFICColumn)
					End Get
					Set(ByVal vl As String)
						Me.[Set](Of String)(DirectCast(MyBase._container, ADRSIDBERTable).IDFICColumn, vl)
					End Set
				End Property

				Public Property [IDQMODE] As String
					Get
						IDQMODE = Me.Get(Of String)(DirectCast(MyBase._container, ADRSIDBERTable).IDQMODEColumn)
					End Get
					Set(ByVal vl As String)
						Me.[Set](Of String)(DirectCast(MyBase._container, ADRSIDBERTable).IDQMODEColumn, vl)
					End Set
				End Property

				Public Property [IDINFOCONDPARAM] As String
					Get
						IDINFOCONDPARAM = Me.Get(Of String)(DirectCast(MyBase._container, ADRSIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(ByVal vl As String)
						Me.[Set](Of String)(DirectCast(MyBase._container, ADRSIDBERTable).IDINFOCONDPARAMColumn, vl)
					End Set
				End Property

				Public Property [IDDB] As String
					Get
						IDDB = Me.Get(Of String)(DirectCast(MyBase._container, ADRSIDBERTable).IDDBColumn)
					End Get
					Set(ByVal vl As String)
						Me.[Set](Of String)(DirectCast(MyBase._container, ADRSIDBERTable).IDDBColumn, vl)
					End Set
				End Property

				Public Property [VALUE] As String
					Get
						VALUE = Me.Get(Of String)(DirectCast(MyBase._container, ADRSIDBERTable).VALUEColumn)
					End Get
					Set(ByVal vl As String)
						Me.[Set](Of String)(DirectCast(MyBase._container, ADRSIDBERTable).VALUEColumn, vl)
					End Set
				End Property

				Public Property [VALUEFIC] As String
					Get
						VALUEFIC = Me.Get(Of String)(DirectCast(MyBase._container, ADRSIDBERTable).VALUEFICColumn)
					End Get
					Set(ByVal vl As String)
						Me.[Set](Of String)(DirectCast(MyBase._container, ADRSIDBERTable).VALUEFICColumn, vl)
					End Set
				End Property

				Public Property [VALUEQMODE] As String
					Get
						VALUEQMODE = Me.Get(Of String)(DirectCast(MyBase._container, ADRSIDBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal vl As String)
						Me.[Set](Of String)(DirectCast(MyBase._container, ADRSIDBERTable).VALUEQMODEColumn, vl)
					End Set
				End Property

				Public Property [VALUEINFOCONDPARAM] As String
					Get
						VALUEINFOCONDPARAM = Me.Get(Of String)(DirectCast(MyBase._container, ADRSIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal vl As String)
						Me.[Set](Of String)(DirectCast(MyBase._container, ADRSIDBERTable).VALUEINFOCONDPARAMColumn, vl)
					End Set
				End Property

				Public Property [VALUEDB] As String
					Get
						VALUEDB = Me.Get(Of String)(DirectCast(MyBase._container, ADRSIDBERTable).VALUEDBColumn)
					End Get
					Set(ByVal vl As String)
						Me.[Set](Of String)(DirectCast(MyBase._container, ADRSIDBERTable).VALUEDBColumn, vl)
					End Set
				End Property
			End Class
		End Class

		Public Partial Class ADRSIDBERRowView
			Inherits ModelRowView

			''' <summary>
			''' Row-view accessors go through the owning ADRSIDBERView's column properties rather
			''' than the table columns. _container must therefore be an ADRSIDBERView whose
			''' CreateColumns has already run. DisplayName gives the label shown through
			''' System.ComponentModel; for most properties it is the table column name without the
			''' ADRSIDBER_ prefix.
			''' </summary>
			<System.ComponentModel.DisplayName("ID")>
			Public Property [ADRSIDBER_ID] As String
				Get
					ADRSIDBER_ID = Me.Get(Of String)(DirectCast(MyBase._container, ADRSIDBERView).ADRSIDBER_IDColumn)
				End Get
				Set(ByVal vl As String)
					Me.[Set](Of String)(DirectCast(MyBase._container, ADRSIDBERView).ADRSIDBER_IDColumn, vl)
				End Set
			End Property

			<System.ComponentModel.DisplayName("IDFIC")>
			Public Property [ADRSIDBER_IDFIC] As String
				Get
					ADRSIDBER_IDFIC = Me.Get(Of String)(DirectCast(MyBase._container, ADRSIDBERView).ADRSIDBER_IDFICColumn)
				End Get
				Set(ByVal vl As String)
					Me.[Set](Of String)(DirectCast(MyBase._container, ADRSIDBERView).ADRSIDBER_IDFICColumn, vl)
				End Set
			End Property

			<System.ComponentModel.DisplayName("IDQMODE")>
			Public Property [ADRSIDBER_IDQMODE] As String
				Get
					ADRSIDBER_IDQMODE = Me.Get(Of String)(DirectCast(MyBase._container, ADRSIDBERView).ADRSIDBER_IDQMODEColumn)
				End Get
				Set(ByVal vl As String)
					Me.[Set](Of String)(DirectCast(MyBase._container, ADRSIDBERView).ADRSIDBER_IDQMODEColumn, vl)
				End Set
			End Property

			<System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
			Public Property [ADRSIDBER_IDINFOCONDPARAM] As String
				Get
					ADRSIDBER_IDINFOCONDPARAM = Me.Get(Of String)(DirectCast(MyBase._container, ADRSIDBERView).ADRSIDBER_IDINFOCONDPARAMColumn)
				End Get
				Set(ByVal vl As String)
					Me.[Set](Of String)(DirectCast(MyBase._container, ADRSIDBERView).ADRSIDBER_IDINFOCONDPARAMColumn, vl)
				End Set
			End Property

			<System.ComponentModel.DisplayName("IDDB")>
			Public Property [ADRSIDBER_IDDB] As String
				Get
					ADRSIDBER_IDDB = Me.Get(Of String)(DirectCast(MyBase._container, ADRSIDBERView).ADRSIDBER_IDDBColumn)
				End Get
				Set(ByVal vl As String)
					Me.[Set](Of String)(DirectCast(MyBase._container, ADRSIDBERView).ADRSIDBER_IDDBColumn, vl)
				End Set
			End Property

			''' <summary>
			''' The display label here is ADRSIDBER_DESC, which differs from the underlying column
			''' name VALUE; changing it alters only what display consumers show, not the stored
			''' column.
			''' </summary>
			<System.ComponentModel.DisplayName("ADRSIDBER_DESC")>
			Public Property [ADRSIDBER_VALUE] As String
				Get
					ADRSIDBER_VALUE = Me.Get(Of String)(DirectCast(MyBase._container, ADRSIDBERView).ADRSIDBER_VALUEColumn)
				End Get
				Set(ByVal vl As String)
					Me.[Set](Of String)(DirectCast(MyBase._container, ADRSIDBERView).ADRSIDBER_VALUEColumn, vl)
				End Set
			End Property

			''' <summary>
			''' The VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM accessors keep the usual rule of
			''' using the bare column name as their label.
			''' </summary>
			<System.ComponentModel.DisplayName("VALUEFIC")>
			Public Property [ADRSIDBER_VALUEFIC] As String
				Get
					ADRSIDBER_VALUEFIC = Me.Get(Of String)(DirectCast(MyBase._container, ADRSIDBERView).ADRSIDBER_VALUEFICColumn)
				End Get
				Set(ByVal vl As String)
					Me.[Set](Of String)(DirectCast(MyBase._container, ADRSIDBERView).ADRSIDBER_VALUEFICColumn, vl)
				End Set
			End Property

			<System.ComponentModel.DisplayName("VALUEQMODE")>
			Public Property [ADRSIDBER_VALUEQMODE] As String
				Get
					ADRSIDBER_VALUEQMODE = Me.Get(Of String)(DirectCast(MyBase._container, ADRSIDBERView).ADRSIDBER_VALUEQMODEColumn)
				End Get
				Set(ByVal vl As String)
					Me.[Set](Of String)(DirectCast(MyBase._container, ADRSIDBERView).ADRSIDBER_VALUEQMODEColumn, vl)
				End Set
			End Property

			<System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
			Public Property [ADRSIDBER_VALUEINFOCONDPARAM] As String
				Get
					ADRSIDBER_VALUEINFOCONDPARAM = Me.Get(Of String)(DirectCast(MyBase._container, ADRSIDBERView).ADRSIDBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal vl As String)
					Me.[Set](Of String)(DirectCast(MyBase._container, ADRSIDBERView).ADRSIDBER_VALUEINFOCONDPARAMColumn, vl)
				End Set
			End Property

			''' <summary>
			''' The display label is ADRSIDBER rather than the column name VALUEDB, so it differs
			''' from the VALUEDB column this property reads and writes.
			''' </summary>
			<System.ComponentModel.DisplayName("ADRSIDBER")>
			Public Property [ADRSIDBER_VALUEDB] As String
				Get
					ADRSIDBER_VALUEDB = Me.Get(Of String)(DirectCast(MyBase._container, ADRSIDBERView).ADRSIDBER_VALUEDBColumn)
				End Get
				Set(ByVal vl As String)
					Me.[Set](Of String)(DirectCast(MyBase._container, ADRSIDBERView).ADRSIDBER_VALUEDBColumn, vl)
				End Set
			End Property
		End Class
	End Class
End Namespace
