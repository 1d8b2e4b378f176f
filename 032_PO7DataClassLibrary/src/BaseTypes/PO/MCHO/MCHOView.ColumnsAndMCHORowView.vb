Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.MCHO

	Partial Public Class MCHOView
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' This overload builds a new MCHOTable, with its own child tables and relations, for every
		''' view. To share an existing table, pass it through the MCHOTable overload instead.
		''' </summary>
		Public Sub New(ByVal document As MCHODocument)
			' Chains to the MCHOTable overload, so both paths reach the base constructor with the
			' same view name "MCHO".
			Me.New(New MCHOTable(document))
		End Sub

		''' <summary>
		''' The view name "MCHO" is fixed here. Each view built from the same table instance works
		''' over that one table rather than a copy of it.
		''' </summary>
		Public Sub New(ByVal mt As MCHOTable)
			MyBase.New("MCHO", mt)
		End Sub

		''' <summary>
		''' This overload and the next differ only in whether the parent is given as a row view or
		''' as a table row.
		''' </summary>
		Public Sub New(ByVal parentRow As MCHORowView, ByVal relation As ModelRelation)
			' Passes the parent row view and relation to ModelView with the same fixed name
			' "MCHO". The relation is handed on as given and is not checked here.
			MyBase.New("MCHO", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As MCHOTable.MCHORow, ByVal relation As ModelRelation)
			MyBase.New("MCHO", parentRow, relation)
		End Sub

		''' <summary>
		''' The tables are looked up by the names "MCHO" and "CONTEXT" in _tables, so both must be
		''' registered there under exactly these names. The DirectCast throws if _tables is not a
		''' PeerToPeerDictionary. Each view column is built on the table column passed to it, with
		''' Nothing or 0 as its default. Of the child tables, only CONTEXT is exposed; the author,
		''' editor and answer rows have no view columns.
		''' </summary>
		Protected Overrides Sub CreateColumns()

			' CType on the stored entry throws InvalidCastException if the "MCHO" entry is a
			' ModelTable of another type.
			Dim mt As MCHOTable = CType(DirectCast(Me._tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("MCHO"), MCHOTable)
			' CONTEXT columns come from a second table, yet they are added to this view's one
			' Columns collection. That is why a single MCHORowView exposes both sets.
			Dim ct As CONTEXTTable = CType(DirectCast(Me._tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("CONTEXT"), CONTEXTTable)

			' ----- MCHO -----

			Me._MCHO_BEZEICHNUNGColumn = New Generic.ModelColumn(Of String, String)("MCHO_BEZEICHNUNG", mt.BEZEICHNUNGColumn, Nothing, Nothing)
			' Each field is assigned before it is added, so the public column property returns the
			' same instance that Columns holds.
			Me.Columns.Add(Me._MCHO_BEZEICHNUNGColumn)

			' The fourth argument is the default. For an Integer column 0 is the same value VB
			' gives Nothing, so the Integer and String columns default alike in effect.
			Me._MCHO_MAXANSWERSColumn = New Generic.ModelColumn(Of Integer, Integer)("MCHO_MAXANSWERS", mt.MAXANSWERSColumn, Nothing, 0)
			Me.Columns.Add(Me._MCHO_MAXANSWERSColumn)

			' Nothing here ties MINANSWERS to MAXANSWERS. With both at their default the pair is
			' simply 0 and 0, and any ordering between them must be kept by callers.
			Me._MCHO_MINANSWERSColumn = New Generic.ModelColumn(Of Integer, Integer)("MCHO_MINANSWERS", mt.MINANSWERSColumn, Nothing, 0)
			Me.Columns.Add(Me._MCHO_MINANSWERSColumn)

			' PKEY is built like every other string column, read-write with a Nothing default. No
			' key flag or uniqueness is set on it in this view.
			Me._MCHO_PKEYColumn = New Generic.ModelColumn(Of String, String)("MCHO_PKEY", mt.PKEYColumn, Nothing, Nothing)
			Me.Columns.Add(Me._MCHO_PKEYColumn)

			Me._MCHO_QUESTIONTEXTColumn = New Generic.ModelColumn(Of String, String)("MCHO_QUESTIONTEXT", mt.QUESTIONTEXTColumn, Nothing, Nothing)
			Me.Columns.Add(Me._MCHO_QUESTIONTEXTColumn)


			' ----- CONTEXT -----


			Me._CONTEXT_VALUEColumn = New Generic.ModelColumn(Of String, String)("CONTEXT_VALUE", ct.VALUEColumn, Nothing, Nothing)
			' The CONTEXT_ prefix keeps view column names from the two tables distinct within the
			' one Columns collection, even where the bare table names could match.
			Me.Columns.Add(Me._CONTEXT_VALUEColumn)

			Me._CONTEXT_VALUE1Column = New Generic.ModelColumn(Of String, String)("CONTEXT_VALUE1", ct.VALUE1Column, Nothing, Nothing)
			Me.Columns.Add(Me._CONTEXT_VALUE1Column)

			Me._CONTEXT_VALUE2Column = New Generic.ModelColumn(Of String, String)("CONTEXT_VALUE2", ct.VALUE2Column, Nothing, Nothing)
			Me.Columns.Add(Me._CONTEXT_VALUE2Column)

			' VALUEDB is its own table column, separate from VALUE. The two are read and written
			' independently through this view.
			Me._CONTEXT_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("CONTEXT_VALUEDB", ct.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(Me._CONTEXT_VALUEDBColumn)

			Me._CONTEXT_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("CONTEXT_VALUEFIC", ct.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(Me._CONTEXT_VALUEFICColumn)

			Me._CONTEXT_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("CONTEXT_VALUEINFOCONDPARAM", ct.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(Me._CONTEXT_VALUEINFOCONDPARAMColumn)

			' Last column added. Adding a new CONTEXT column needs a field, a property, a line
			' here and a row view property, all with the same column object.
			Me._CONTEXT_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("CONTEXT_VALUEQMODE", ct.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._CONTEXT_VALUEQMODEColumn)

		End Sub


		''' <summary>
		''' The column fields are filled by CreateColumns. Before that has run, they and their
		''' public properties return Nothing, and the row view accessors would then pass Nothing to
		''' MyBase.Get and Set.
		''' </summary>
		Protected _MCHO_BEZEICHNUNGColumn As Generic.ModelColumn(Of String, String)
		''' <summary>
		''' Hands callers the column object itself, the same key the row view passes to MyBase.Get
		''' and MyBase.Set.
		''' </summary>
		Public ReadOnly Property MCHO_BEZEICHNUNGColumn As Generic.ModelColumn(Of String, String)
			Get
				Return Me._MCHO_BEZEICHNUNGColumn
			End Get
		End Property
		''' <summary>
		''' Both type arguments are Integer here, unlike the String columns.
		''' </summary>
		Protected _MCHO_MAXANSWERSColumn As Generic.ModelColumn(Of Integer, Integer)
		Public ReadOnly Property MCHO_MAXANSWERSColumn As Generic.ModelColumn(Of Integer, Integer)
			Get
				Return Me._MCHO_MAXANSWERSColumn
			End Get
		End Property
		Protected _MCHO_MINANSWERSColumn As Generic.ModelColumn(Of Integer, Integer)
		Public ReadOnly Property MCHO_MINANSWERSColumn As Generic.ModelColumn(Of Integer, Integer)
			Get
				Return Me._MCHO_MINANSWERSColumn
			End Get
		End Property
		Protected _MCHO_PKEYColumn As Generic.ModelColumn(Of String, String)
		Public ReadOnly Property MCHO_PKEYColumn As Generic.ModelColumn(Of String, String)
			Get
				Return Me._MCHO_PKEYColumn
			End Get
		End Property
		Protected _MCHO_QUESTIONTEXTColumn As Generic.ModelColumn(Of String, String)
		Public ReadOnly Property MCHO_QUESTIONTEXTColumn As Generic.ModelColumn(Of String, String)
			Get
				Return Me._MCHO_QUESTIONTEXTColumn
			End Get
		End Property
		''' <summary>
		''' CONTEXT fields follow the same pattern as the MCHO ones: protected and set in
		''' CreateColumns, with a read-only public property.
		''' </summary>
		Protected _CONTEXT_VALUEColumn As Generic.ModelColumn(Of String, String)
		Public ReadOnly Property CONTEXT_VALUEColumn As Generic.ModelColumn(Of String, String)
			Get
				Return Me._CONTEXT_VALUEColumn
			End Get
		End Property
		Protected _CONTEXT_VALUE1Column As Generic.ModelColumn(Of String, String)
		Public ReadOnly Property CONTEXT_VALUE1Column As Generic.ModelColumn(Of String, String)
			Get
				Return Me._CONTEXT_VALUE1Column
			End Get
		End Property
		Protected _CONTEXT_VALUE2Column As Generic.ModelColumn(Of String, String)
		Public ReadOnly Property CONTEXT_VALUE2Column As Generic.ModelColumn(Of String, String)
			Get
				Return Me._CONTEXT_VALUE2Column
			End Get
		End Property
		Protected _CONTEXT_VALUEDBColumn As Generic.ModelColumn(Of String, String)
		Public ReadOnly Property CONTEXT_VALUEDBColumn As Generic.ModelColumn(Of String, String)
			Get
				Return Me._CONTEXT_VALUEDBColumn
			End Get
		End Property
		Protected _CONTEXT_VALUEFICColumn As Generic.ModelColumn(Of String, String)
		Public ReadOnly Property CONTEXT_VALUEFICColumn As Generic.ModelColumn(Of String, String)
			Get
				Return Me._CONTEXT_VALUEFICColumn
			End Get
		End Property
		Protected _CONTEXT_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
		Public ReadOnly Property CONTEXT_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
			Get
				Return Me._CONTEXT_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Protected _CONTEXT_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
		Public ReadOnly Property CONTEXT_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
			Get
				Return Me._CONTEXT_VALUEQMODEColumn
			End Get
		End Property


		''' <summary>
		''' The DirectCast throws unless the inner row is an MCHORow, so this view works only over
		''' rows of MCHOTable.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			' Each inner row is wrapped in a fresh MCHORowView with this view as its container.
			' The row view later casts that container back to MCHOView to find its column objects.
			Return New MCHORowView(Me, DirectCast(innerRow, MCHOTable.MCHORow))
		End Function

		''' <summary>
		''' Reports the same type NewRow creates, so code that inspects RowType sees the properties
		''' of MCHORowView.
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(MCHORowView)
			End Get
		End Property

		Partial Public Class MCHORowView
			Inherits ObroFen.Data.ModelRowView

			''' <summary>
			''' Property names carry the view column's MCHO_ prefix, while DisplayName shows the
			''' bare table column name.
			''' </summary>
			<DisplayName("BEZEICHNUNG")> Public Property MCHO_BEZEICHNUNG As String
				Get
					' Each accessor casts _container to MCHOView and reads the column property on
					' every call. A row view held by any other container throws
					' InvalidCastException on first access.
					Return MyBase.Get(DirectCast(Me._container, MCHOView).MCHO_BEZEICHNUNGColumn)
				End Get
				Set(ByVal value As String)
					' The setter passes the same column object the getter uses, so both sides
					' address one view column.
					MyBase.Set(DirectCast(Me._container, MCHOView).MCHO_BEZEICHNUNGColumn, value)
				End Set
			End Property
			<DisplayName("MAXANSWERS")> Public Property MCHO_MAXANSWERS As Integer
				Get
					Return MyBase.Get(DirectCast(Me._container, MCHOView).MCHO_MAXANSWERSColumn)
				End Get
				Set(ByVal value As Integer)
					' The value is passed to MyBase.Set as an Integer, typed to match the column
					' built with ModelColumn(Of Integer, Integer).
					MyBase.Set(DirectCast(Me._container, MCHOView).MCHO_MAXANSWERSColumn, value)
				End Set
			End Property
			<DisplayName("MINANSWERS")> Public Property MCHO_MINANSWERS As Integer
				Get
					Return MyBase.Get(DirectCast(Me._container, MCHOView).MCHO_MINANSWERSColumn)
				End Get
				Set(ByVal value As Integer)
					MyBase.Set(DirectCast(Me._container, MCHOView).MCHO_MINANSWERSColumn, value)
				End Set
			End Property
			<DisplayName("PKEY")> Public Property MCHO_PKEY As String
				Get
					Return MyBase.Get(DirectCast(Me._container, MCHOView).MCHO_PKEYColumn)
				End Get
				Set(ByVal value As String)
					' PKEY is settable like any other property here. Changing it goes through
					' MyBase.Set with no extra handling in this class.
					MyBase.Set(DirectCast(Me._container, MCHOView).MCHO_PKEYColumn, value)
				End Set
			End Property
			<DisplayName("QUESTIONTEXT")> Public Property MCHO_QUESTIONTEXT As String
				Get
					Return MyBase.Get(DirectCast(Me._container, MCHOView).MCHO_QUESTIONTEXTColumn)
				End Get
				Set(ByVal value As String)
					MyBase.Set(DirectCast(Me._container, MCHOView).MCHO_QUESTIONTEXTColumn, value)
				End Set
			End Property
			''' <summary>
			''' The display names follow MCHORow: VALUE is shown as CONTEXT_DESC and VALUEDB as
			''' CONTEXT, matching the CONTEXT_DESC and CONTEXT properties there.
			''' </summary>
			<DisplayName("CONTEXT_DESC")> Public Property CONTEXT_VALUE As String
				Get
					' CONTEXT values are reached through the MCHO row view. The view column
					' carries the link to the CONTEXT table column, so no CONTEXT row object is
					' handled in this class.
					Return MyBase.Get(DirectCast(Me._container, MCHOView).CONTEXT_VALUEColumn)
				End Get
				Set(ByVal value As String)
					MyBase.Set(DirectCast(Me._container, MCHOView).CONTEXT_VALUEColumn, value)
				End Set
			End Property
			<DisplayName("CONTEXT_VALUE1")> Public Property CONTEXT_VALUE1 As String
				Get
					Return MyBase.Get(DirectCast(Me._container, MCHOView).CONTEXT_VALUE1Column)
				End Get
				Set(ByVal value As String)
					MyBase.Set(DirectCast(Me._container, MCHOView).CONTEXT_VALUE1Column, value)
				End Set
			End Property
			<DisplayName("CONTEXT_VALUE2")> Public Property CONTEXT_VALUE2 As String
				Get
					Return MyBase.Get(DirectCast(Me._container, MCHOView).CONTEXT_VALUE2Column)
				End Get
				Set(ByVal value As String)
					MyBase.Set(DirectCast(Me._container, MCHOView).CONTEXT_VALUE2Column, value)
				End Set
			End Property
			''' <summary>
			''' The property name keeps the table column VALUEDB while users see "CONTEXT". Binding
			''' by property name and binding by display name therefore use different strings.
			''' </summary>
			<DisplayName("CONTEXT")> Public Property CONTEXT_VALUEDB As String
				Get
					Return MyBase.Get(DirectCast(Me._container, MCHOView).CONTEXT_VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					MyBase.Set(DirectCast(Me._container, MCHOView).CONTEXT_VALUEDBColumn, value)
				End Set
			End Property
			<DisplayName("CONTEXT_VALUEFIC")> Public Property CONTEXT_VALUEFIC As String
				Get
					Return MyBase.Get(DirectCast(Me._container, MCHOView).CONTEXT_VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					MyBase.Set(DirectCast(Me._container, MCHOView).CONTEXT_VALUEFICColumn, value)
				End Set
			End Property
			<DisplayName("CONTEXT_VALUEINFOCONDPARAM")> Public Property CONTEXT_VALUEINFOCONDPARAM As String
				Get
					' Same pattern as the other CONTEXT accessors. A new view column needs a
					' matching property here, or rows cannot read it by name.
					Return MyBase.Get(DirectCast(Me._container, MCHOView).CONTEXT_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					MyBase.Set(DirectCast(Me._container, MCHOView).CONTEXT_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			<DisplayName("CONTEXT_VALUEQMODE")> Public Property CONTEXT_VALUEQMODE As String
				Get
					Return MyBase.Get(DirectCast(Me._container, MCHOView).CONTEXT_VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					' The final accessor. Every property in this class follows the same cast,
					' column lookup and MyBase call.
					MyBase.Set(DirectCast(Me._container, MCHOView).CONTEXT_VALUEQMODEColumn, value)
				End Set
			End Property

		End Class


	End Class

End Namespace
