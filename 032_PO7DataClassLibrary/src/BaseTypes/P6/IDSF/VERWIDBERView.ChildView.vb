' Exposes a child table of string fields as a data model with two layers. VERWIDBERTable holds the
' stored rows: a primary key, a parent reference, an integer index and ten string fields.
' VERWIDBERView projects those ten fields as prefixed view columns and wraps each table row in a
' VERWIDBERRowView. A view is built either directly over a table or under a parent row through a
' relation, and the table's CreateView picks the matching constructor from the parent row's
' runtime type. The typed properties on rows and row views read and write through the column
' objects that the constructors and CreateColumns create, so both layers must keep the same set of
' columns.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.P6.IDSF

	''' <summary>
	''' View published under the name "IDSF_VERWIDBER", which every constructor passes to the base.
	''' It leaves out the PKEY, REFPKEY and IDX table columns, so those values can only be reached
	''' through the table row.
	''' </summary>
	Public Class VERWIDBERView
		Inherits ObroFen.Data.Specialized.ModelView


		''' <summary>
		''' Each view column stays Nothing until CreateColumns assigns it, so the matching public
		''' property returns Nothing before that point.
		''' </summary>
		Protected _VERWIDBER_IDColumn As ModelColumn(Of String, String)
		Protected _VERWIDBER_IDFICColumn As ModelColumn(Of String, String)
		Protected _VERWIDBER_IDQMODEColumn As ModelColumn(Of String, String)
		Protected _VERWIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _VERWIDBER_IDDBColumn As ModelColumn(Of String, String)
		Protected _VERWIDBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _VERWIDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _VERWIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _VERWIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _VERWIDBER_VALUEDBColumn As ModelColumn(Of String, String)


		''' <summary>
		''' Standalone view directly over a table; CreateView uses it when no parent row is given.
		''' </summary>
		Public Sub New(mt As VERWIDBERTable)
			MyBase.New("IDSF_VERWIDBER", mt)
		End Sub


		''' <summary>
		''' Nests the view under an IDSF row view; the relation is passed to the base unchanged.
		''' </summary>
		Public Sub New(parentRow As IDSFView.IDSFRowView, relation As ModelRelation)
			MyBase.New("IDSF_VERWIDBER", parentRow, relation)
		End Sub


		''' <summary>
		''' Same as the IDSF row view form, but the parent is the raw IDSF table row rather than its
		''' view wrapper.
		''' </summary>
		Public Sub New(parentRow As IDSFView.IDSFTable.IDSFRow, relation As ModelRelation)
			MyBase.New("IDSF_VERWIDBER", parentRow, relation)
		End Sub


		''' <summary>
		''' Self-nested form where the parent is itself a VERWIDBER row view, so a view of this type
		''' can sit under a row of the same type.
		''' </summary>
		Public Sub New(parentRow As VERWIDBERRowView, relation As ModelRelation)
			MyBase.New("IDSF_VERWIDBER", parentRow, relation)
		End Sub


		''' <summary>
		''' Self-nested form for a raw VERWIDBER table row as the parent.
		''' </summary>
		Public Sub New(parentRow As VERWIDBERTable.VERWIDBERRow, relation As ModelRelation)
			MyBase.New("IDSF_VERWIDBER", parentRow, relation)
		End Sub


		''' <summary>
		''' Builds the view's column set from the underlying table, with one view column for each of
		''' the ten string fields.
		''' </summary>
		Protected Overrides Sub CreateColumns()

			' Looks up the table under "VERWIDBER", the same name VERWIDBERTable passes to its
			' base. The cast throws InvalidCastException if the entry found is not a
			' VERWIDBERTable.
			Dim childTable = CType(_tables.Value("VERWIDBER"), VERWIDBERTable)

			' Each view column is named "VERWIDBER_" plus the table column's name and wraps that
			' table column; for example, "VERWIDBER_ID" wraps IDColumn. They are added in the
			' table's own order, from ID through VALUEDB.
			_VERWIDBER_IDColumn = New ModelColumn(Of String, String)("VERWIDBER_ID", childTable.IDColumn)
			Columns.Add(_VERWIDBER_IDColumn)

			_VERWIDBER_IDFICColumn = New ModelColumn(Of String, String)("VERWIDBER_IDFIC", childTable.IDFICColumn)
			Columns.Add(_VERWIDBER_IDFICColumn)

			_VERWIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("VERWIDBER_IDQMODE", childTable.IDQMODEColumn)
			Columns.Add(_VERWIDBER_IDQMODEColumn)

			_VERWIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERWIDBER_IDINFOCONDPARAM", childTable.IDINFOCONDPARAMColumn)
			Columns.Add(_VERWIDBER_IDINFOCONDPARAMColumn)

			_VERWIDBER_IDDBColumn = New ModelColumn(Of String, String)("VERWIDBER_IDDB", childTable.IDDBColumn)
			Columns.Add(_VERWIDBER_IDDBColumn)

			' The five VALUE columns repeat the pattern of the five ID columns above, using the
			' same suffixes FIC, QMODE, INFOCONDPARAM and DB.
			_VERWIDBER_VALUEColumn = New ModelColumn(Of String, String)("VERWIDBER_VALUE", childTable.VALUEColumn)
			Columns.Add(_VERWIDBER_VALUEColumn)

			_VERWIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VERWIDBER_VALUEFIC", childTable.VALUEFICColumn)
			Columns.Add(_VERWIDBER_VALUEFICColumn)

			_VERWIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VERWIDBER_VALUEQMODE", childTable.VALUEQMODEColumn)
			Columns.Add(_VERWIDBER_VALUEQMODEColumn)

			_VERWIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERWIDBER_VALUEINFOCONDPARAM", childTable.VALUEINFOCONDPARAMColumn)
			Columns.Add(_VERWIDBER_VALUEINFOCONDPARAMColumn)

			_VERWIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VERWIDBER_VALUEDB", childTable.VALUEDBColumn)
			Columns.Add(_VERWIDBER_VALUEDBColumn)

		End Sub


		''' <summary>
		''' These accessors hand back the same column instances that CreateColumns stored, and
		''' VERWIDBERRowView uses them to read and write each field.
		''' </summary>
		Public ReadOnly Property VERWIDBER_IDColumn As ModelColumn(Of String, String)
			Get
				Return _VERWIDBER_IDColumn
			End Get
		End Property

		Public ReadOnly Property VERWIDBER_IDFICColumn As ModelColumn(Of String, String)
			Get
				Return _VERWIDBER_IDFICColumn
			End Get
		End Property

		Public ReadOnly Property VERWIDBER_IDQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _VERWIDBER_IDQMODEColumn
			End Get
		End Property

		Public ReadOnly Property VERWIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _VERWIDBER_IDINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property VERWIDBER_IDDBColumn As ModelColumn(Of String, String)
			Get
				Return _VERWIDBER_IDDBColumn
			End Get
		End Property

		Public ReadOnly Property VERWIDBER_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _VERWIDBER_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property VERWIDBER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _VERWIDBER_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property VERWIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _VERWIDBER_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property VERWIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _VERWIDBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property VERWIDBER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _VERWIDBER_VALUEDBColumn
			End Get
		End Property


		''' <summary>
		''' Wraps a table row in a row view bound to this view. The CType throws
		''' InvalidCastException when innerRow is not a VERWIDBERRow, so only rows of this table can
		''' be wrapped.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
			Return New VERWIDBERRowView(Me, CType(innerRow, VERWIDBERTable.VERWIDBERRow))
		End Function


		''' <summary>
		''' Names the row-view type this view produces, which matches the object NewRow returns.
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(VERWIDBERRowView)
			End Get
		End Property


		''' <summary>
		''' Table of stored rows with thirteen typed columns: PKEY flagged as the key, then REFPKEY,
		''' the Integer IDX, and the ID and VALUE field families.
		''' </summary>
		Public Class VERWIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' These fields are ReadOnly, so each constructor must assign every one of them itself.
			''' That is why the column setup appears twice; a column assigned in only one
			''' constructor would stay Nothing in tables built by the other.
			''' </summary>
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
			''' Protected constructor with no parent table, which Clone uses.
			''' </summary>
			Protected Sub New()
				MyBase.New("VERWIDBER")

				' PKEY is the only column flagged with IsPKey.
				PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Integer)("IDX")
				IDColumn = New ModelColumn(Of String)("ID")
				IDFICColumn = New ModelColumn(Of String)("IDFIC")
				IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
				IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
				IDDBColumn = New ModelColumn(Of String)("IDDB")
				VALUEColumn = New ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

				' AddColumns must run after every column field is assigned, or it would add
				' Nothing entries. InitClass then runs with the columns already in place.
				AddColumns()
				InitClass()
			End Sub


			''' <summary>
			''' Constructor for a table under an IDSF table; the parent table goes to the base
			''' together with the table name.
			''' </summary>
			Public Sub New(parentTable As IDSFView.IDSFTable)
				MyBase.New("VERWIDBER", parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Integer)("IDX")
				IDColumn = New ModelColumn(Of String)("ID")
				IDFICColumn = New ModelColumn(Of String)("IDFIC")
				IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
				IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
				IDDBColumn = New ModelColumn(Of String)("IDDB")
				VALUEColumn = New ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
				' Same ordering rule as in the protected constructor: columns are created first,
				' then added, then InitClass runs.
				AddColumns()
				InitClass()
			End Sub


			''' <summary>
			''' Builds a fresh instance through the protected constructor, so the copy starts
			''' without a parent table, and returns what InitClone produces from it.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return MyBase.InitClone(New VERWIDBERTable())
			End Function


			''' <summary>
			''' Adds the thirteen columns in a fixed order: key, parent reference and index first,
			''' then the five ID fields and the five VALUE fields.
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
			''' Chooses a view constructor from the runtime type of parentRow, and the first
			''' matching check wins. For example, an IDSFRowView parent yields
			''' VERWIDBERView(rowView, parentRelation).
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				' With no parent row, parentRelation is ignored and the view covers this table
				' directly.
				If parentRow Is Nothing Then
					Return New VERWIDBERView(Me)
				End If
				If TypeOf parentRow Is IDSFView.IDSFRowView Then
					Return New VERWIDBERView(DirectCast(parentRow, IDSFView.IDSFRowView), parentRelation)
				End If
				If TypeOf parentRow Is IDSFView.IDSFTable.IDSFRow Then
					Return New VERWIDBERView(DirectCast(parentRow, IDSFView.IDSFTable.IDSFRow), parentRelation)
				End If
				If TypeOf parentRow Is VERWIDBERRowView Then
					Return New VERWIDBERView(DirectCast(parentRow, VERWIDBERRowView), parentRelation)
				End If
				If TypeOf parentRow Is VERWIDBERTable.VERWIDBERRow Then
					Return New VERWIDBERView(DirectCast(parentRow, VERWIDBERTable.VERWIDBERRow), parentRelation)
				End If

				' Any other parent type falls through to the base implementation.
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function


			''' <summary>
			''' Fills the row's primary-key column from its own RowIdentifier, so each row made by
			''' NewRow has a key from the start. The same row object is returned.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function


			''' <summary>
			''' Creates a row bound to this table and passes it through InitRow, so the key is set
			''' before the caller sees the row.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New VERWIDBERRow(Me))
			End Function


			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(VERWIDBERRow)
				End Get
			End Property


			''' <summary>
			''' Reports ChildTable for every instance, whether or not it was built with a parent
			''' table.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.ChildTable
				End Get
			End Property

			''' <summary>
			''' Typed row whose properties look up their columns on the owning table through
			''' _container. The row must belong to a VERWIDBERTable, or each DirectCast throws
			''' InvalidCastException.
			''' </summary>
			Public Class VERWIDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As VERWIDBERTable)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' For rows created through NewRow, InitRow has already filled PKEY with the row
				''' identifier; setting it here overwrites that value.
				''' </summary>
				Public Property PKEY As String
					Get
						Return Me.Get(DirectCast(_container, VERWIDBERTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, VERWIDBERTable).PKEYColumn, value)
					End Set
				End Property


				''' <summary>
				''' REFPKEY is stored and read like any other string field; it is not exposed on the
				''' view.
				''' </summary>
				Public Property REFPKEY As String
					Get
						Return Me.Get(DirectCast(_container, VERWIDBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, VERWIDBERTable).REFPKEYColumn, value)
					End Set
				End Property


				''' <summary>
				''' IDX is the only Integer field, so its getter and setter go through the
				''' Integer-typed IDXColumn.
				''' </summary>
				Public Property IDX As Integer
					Get
						Return Me.Get(DirectCast(_container, VERWIDBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.Set(DirectCast(_container, VERWIDBERTable).IDXColumn, value)
					End Set
				End Property


				''' <summary>
				''' The five ID properties map one-to-one onto the table's ID, IDFIC, IDQMODE,
				''' IDINFOCONDPARAM and IDDB columns.
				''' </summary>
				Public Property ID As String
					Get
						Return Me.Get(DirectCast(_container, VERWIDBERTable).IDColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, VERWIDBERTable).IDColumn, value)
					End Set
				End Property


				Public Property IDFIC As String
					Get
						Return Me.Get(DirectCast(_container, VERWIDBERTable).IDFICColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, VERWIDBERTable).IDFICColumn, value)
					End Set
				End Property


				Public Property IDQMODE As String
					Get
						Return Me.Get(DirectCast(_container, VERWIDBERTable).IDQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, VERWIDBERTable).IDQMODEColumn, value)
					End Set
				End Property


				Public Property IDINFOCONDPARAM As String
					Get
						Return Me.Get(DirectCast(_container, VERWIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, VERWIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property


				Public Property IDDB As String
					Get
						Return Me.Get(DirectCast(_container, VERWIDBERTable).IDDBColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, VERWIDBERTable).IDDBColumn, value)
					End Set
				End Property


				''' <summary>
				''' VALUE is read and written through VALUEColumn; the view exposes the same data as
				''' VERWIDBER_VALUE.
				''' </summary>
				Public Property VALUE As String
					Get
						Return Me.Get(DirectCast(_container, VERWIDBERTable).VALUEColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, VERWIDBERTable).VALUEColumn, value)
					End Set
				End Property


				Public Property VALUEFIC As String
					Get
						Return Me.Get(DirectCast(_container, VERWIDBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, VERWIDBERTable).VALUEFICColumn, value)
					End Set
				End Property


				Public Property VALUEQMODE As String
					Get
						Return Me.Get(DirectCast(_container, VERWIDBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, VERWIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property


				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(DirectCast(_container, VERWIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, VERWIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property


				''' <summary>
				''' VALUEDB is the last column AddColumns adds, and the view reaches it as
				''' VERWIDBER_VALUEDB.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return Me.Get(DirectCast(_container, VERWIDBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, VERWIDBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class


		Partial Public Class VERWIDBERRowView
			Inherits ObroFen.Data.ModelRowView

			''' <summary>
			''' Each row-view property reaches its column through the owning VERWIDBERView, so the
			''' row view must be created by that view, as NewRow does, for the DirectCast to
			''' succeed. The view column is converted with CType to the ModelColumn(Of String) form
			''' that Get and Set take. DisplayName supplies the label that property-descriptor
			''' consumers show.
			''' </summary>
			<System.ComponentModel.DisplayName("ID")>
			Public Property VERWIDBER_ID As String
				Get
					Return Me.Get(CType(DirectCast(_container, VERWIDBERView).VERWIDBER_IDColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(DirectCast(_container, VERWIDBERView).VERWIDBER_IDColumn, ModelColumn(Of String)), value)
				End Set
			End Property


			<System.ComponentModel.DisplayName("IDFIC")>
			Public Property VERWIDBER_IDFIC As String
				Get
					Return Me.Get(CType(DirectCast(_container, VERWIDBERView).VERWIDBER_IDFICColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(DirectCast(_container, VERWIDBERView).VERWIDBER_IDFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property


			<System.ComponentModel.DisplayName("IDQMODE")>
			Public Property VERWIDBER_IDQMODE As String
				Get
					Return Me.Get(CType(DirectCast(_container, VERWIDBERView).VERWIDBER_IDQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(DirectCast(_container, VERWIDBERView).VERWIDBER_IDQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property


			<System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
			Public Property VERWIDBER_IDINFOCONDPARAM As String
				Get
					Return Me.Get(CType(DirectCast(_container, VERWIDBERView).VERWIDBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(DirectCast(_container, VERWIDBERView).VERWIDBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property


			<System.ComponentModel.DisplayName("IDDB")>
			Public Property VERWIDBER_IDDB As String
				Get
					Return Me.Get(CType(DirectCast(_container, VERWIDBERView).VERWIDBER_IDDBColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(DirectCast(_container, VERWIDBERView).VERWIDBER_IDDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property


			''' <summary>
			''' The display name here is "VERWIDBER_DESC" rather than the column name, so anything
			''' that reads DisplayName labels this field differently from its property.
			''' </summary>
			<System.ComponentModel.DisplayName("VERWIDBER_DESC")>
			Public Property VERWIDBER_VALUE As String
				Get
					Return Me.Get(CType(DirectCast(_container, VERWIDBERView).VERWIDBER_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(DirectCast(_container, VERWIDBERView).VERWIDBER_VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property


			<System.ComponentModel.DisplayName("VALUEFIC")>
			Public Property VERWIDBER_VALUEFIC As String
				Get
					Return Me.Get(CType(DirectCast(_container, VERWIDBERView).VERWIDBER_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(DirectCast(_container, VERWIDBERView).VERWIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property


			<System.ComponentModel.DisplayName("VALUEQMODE")>
			Public Property VERWIDBER_VALUEQMODE As String
				Get
					Return Me.Get(CType(DirectCast(_container, VERWIDBERView).VERWIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(DirectCast(_container, VERWIDBERView).VERWIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property


			<System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
			Public Property VERWIDBER_VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(CType(DirectCast(_container, VERWIDBERView).VERWIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(DirectCast(_container, VERWIDBERView).VERWIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property


			''' <summary>
			''' The display name is "VERWIDBER" rather than "VALUEDB", so a display-name lookup for
			''' VALUEDB will not find this property.
			''' </summary>
			<System.ComponentModel.DisplayName("VERWIDBER")>
			Public Property VERWIDBER_VALUEDB As String
				Get
					Return Me.Get(CType(DirectCast(_container, VERWIDBERView).VERWIDBER_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(DirectCast(_container, VERWIDBERView).VERWIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property

		End Class

	End Class

End Namespace
