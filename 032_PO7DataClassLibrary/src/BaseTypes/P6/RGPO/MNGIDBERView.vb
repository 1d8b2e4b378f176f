' Lays a view named RGPO_MNGIDBER over a table named MNGIDBER, whose thirteen columns are a string
' key PKEY, a string REFPKEY, an integer IDX and ten string data columns. MNGIDBERTable defines
' the columns and builds rows, and each new row gets its RowIdentifier as its primary-key value.
' MNGIDBERRow reads and writes those columns through typed properties. MNGIDBERView wraps only the
' ten data columns, each under a MNGIDBER_ prefix, and wraps each inner table row in a
' MNGIDBERRowView whose properties go through those view columns. The table's CreateView picks a
' view constructor by the runtime type of the parent row.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports PO7DataClassLibrary.BaseTypes.P6.RGPO
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.P6.RGPO
'*====================================================================================================
'* Cette classe est générée à partir de PatDocDB, ne pas modifier directement le code
'* voir le fichier CodeGenDTE.PatDocDB du projet RGPOClassGen
'*====================================================================================================

	Public Class MNGIDBERView
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' Builds a view straight on a MNGIDBERTable with no parent row; the table's CreateView
		''' uses this when it receives a Nothing parent. Every constructor passes the same view
		''' name, RGPO_MNGIDBER.
		''' </summary>
		Public Sub New(ByVal mt As MNGIDBERTable)
			MyBase.New("RGPO_MNGIDBER", mt)
		End Sub
		''' <summary>
		''' The four parent-row overloads differ only in the static type of the parent, and each one
		''' is upcast to ModelRowBase for the base constructor. They give CreateView a typed match
		''' for each kind of parent it recognises: an RGPO row view, an RGPO row, or a MNGIDBER row
		''' view or row, which lets MNGIDBER views nest under MNGIDBER rows.
		''' </summary>
		Public Sub New(ByVal parentRow As RGPOView.RGPORowView, ByVal relation As ModelRelation)
			MyBase.New("RGPO_MNGIDBER", CType(parentRow, ModelRowBase), relation)
		End Sub
		Public Sub New(ByVal parentRow As RGPOView.RGPOTable.RGPORow, ByVal relation As ModelRelation)
			MyBase.New("RGPO_MNGIDBER", CType(parentRow, ModelRowBase), relation)
		End Sub
		Public Sub New(ByVal parentRow As MNGIDBERRowView, ByVal relation As ModelRelation)
			MyBase.New("RGPO_MNGIDBER", CType(parentRow, ModelRowBase), relation)
		End Sub
		Public Sub New(ByVal parentRow As MNGIDBERTable.MNGIDBERRow, ByVal relation As ModelRelation)
			MyBase.New("RGPO_MNGIDBER", CType(parentRow, ModelRowBase), relation)
		End Sub

#Region "Colonnes"

		''' <summary>
		''' Wraps each of the ten data columns of the table in a ModelColumn(Of String, String)
		''' named with the MNGIDBER_ prefix, stores it in its backing field and registers it in
		''' Columns. PKEY, REFPKEY and IDX get no view column, so they cannot be reached through a
		''' MNGIDBERRowView. The backing fields hold Nothing until this method has run.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			' The lookup key "MNGIDBER" must match the name that MNGIDBERTable passes to its base
			' constructor. The CType throws InvalidCastException if the entry under that key is
			' some other table type.
			Dim tb = CType(_tables("MNGIDBER"), MNGIDBERTable)

			' Each view column is tied to the matching column field of the table instance found
			' above. If a column is added here, the table needs a matching field, an entry in
			' AddColumns and a row property.
			_MNGIDBER_IDColumn = New ModelColumn(Of String, String)("MNGIDBER_ID", tb.IDColumn)
			Columns.Add(_MNGIDBER_IDColumn)
			_MNGIDBER_IDFICColumn = New ModelColumn(Of String, String)("MNGIDBER_IDFIC", tb.IDFICColumn)
			Columns.Add(_MNGIDBER_IDFICColumn)
			_MNGIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("MNGIDBER_IDQMODE", tb.IDQMODEColumn)
			Columns.Add(_MNGIDBER_IDQMODEColumn)
			_MNGIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MNGIDBER_IDINFOCONDPARAM", tb.IDINFOCONDPARAMColumn)
			Columns.Add(_MNGIDBER_IDINFOCONDPARAMColumn)
			_MNGIDBER_IDDBColumn = New ModelColumn(Of String, String)("MNGIDBER_IDDB", tb.IDDBColumn)
			Columns.Add(_MNGIDBER_IDDBColumn)
			_MNGIDBER_VALUEColumn = New ModelColumn(Of String, String)("MNGIDBER_VALUE", tb.VALUEColumn)
			Columns.Add(_MNGIDBER_VALUEColumn)
			_MNGIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("MNGIDBER_VALUEFIC", tb.VALUEFICColumn)
			Columns.Add(_MNGIDBER_VALUEFICColumn)
			_MNGIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("MNGIDBER_VALUEQMODE", tb.VALUEQMODEColumn)
			Columns.Add(_MNGIDBER_VALUEQMODEColumn)
			_MNGIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MNGIDBER_VALUEINFOCONDPARAM", tb.VALUEINFOCONDPARAMColumn)
			Columns.Add(_MNGIDBER_VALUEINFOCONDPARAMColumn)
			_MNGIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("MNGIDBER_VALUEDB", tb.VALUEDBColumn)
			Columns.Add(_MNGIDBER_VALUEDBColumn)
		End Sub

		'--------------------------------------------------------------------------------------------------------------------
		' MNGIDBER_ID
		'--------------------------------------------------------------------------------------------------------------------
		Protected _MNGIDBER_IDColumn As ModelColumn(Of String, String)
		''' <summary>
		''' Each column property returns its backing field unchanged, and MNGIDBERRowView reads
		''' these properties for every get and set. The fields are Protected, so a derived view
		''' could replace a column after CreateColumns has run.
		''' </summary>
		Public ReadOnly Property MNGIDBER_IDColumn() As ModelColumn(Of String, String)
			Get
				Return _MNGIDBER_IDColumn
			End Get
		End Property

		'--------------------------------------------------------------------------------------------------------------------
		' MNGIDBER_IDFIC
		'--------------------------------------------------------------------------------------------------------------------
		Protected _MNGIDBER_IDFICColumn As ModelColumn(Of String, String)
		Public ReadOnly Property MNGIDBER_IDFICColumn() As ModelColumn(Of String, String)
			Get
				Return _MNGIDBER_IDFICColumn
			End Get
		End Property

		'--------------------------------------------------------------------------------------------------------------------
		' MNGIDBER_IDQMODE
		'--------------------------------------------------------------------------------------------------------------------
		Protected _MNGIDBER_IDQMODEColumn As ModelColumn(Of String, String)
		Public ReadOnly Property MNGIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _MNGIDBER_IDQMODEColumn
			End Get
		End Property

		'--------------------------------------------------------------------------------------------------------------------
		' MNGIDBER_IDINFOCONDPARAM
		'--------------------------------------------------------------------------------------------------------------------
		Protected _MNGIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Public ReadOnly Property MNGIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _MNGIDBER_IDINFOCONDPARAMColumn
			End Get
		End Property

		'--------------------------------------------------------------------------------------------------------------------
		' MNGIDBER_IDDB
		'--------------------------------------------------------------------------------------------------------------------
		Protected _MNGIDBER_IDDBColumn As ModelColumn(Of String, String)
		Public ReadOnly Property MNGIDBER_IDDBColumn() As ModelColumn(Of String, String)
			Get
				Return _MNGIDBER_IDDBColumn
			End Get
		End Property

		'--------------------------------------------------------------------------------------------------------------------
		' MNGIDBER_DESC
		'--------------------------------------------------------------------------------------------------------------------
		Protected _MNGIDBER_VALUEColumn As ModelColumn(Of String, String)
		''' <summary>
		''' This column wraps the table's VALUE column. Its banner and its row-view display name
		''' both say MNGIDBER_DESC, so a search by label will not find the name VALUE.
		''' </summary>
		Public ReadOnly Property MNGIDBER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _MNGIDBER_VALUEColumn
			End Get
		End Property

		'--------------------------------------------------------------------------------------------------------------------
		' MNGIDBER_VALUEFIC
		'--------------------------------------------------------------------------------------------------------------------
		Protected _MNGIDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Public ReadOnly Property MNGIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _MNGIDBER_VALUEFICColumn
			End Get
		End Property

		'--------------------------------------------------------------------------------------------------------------------
		' MNGIDBER_VALUEQMODE
		'--------------------------------------------------------------------------------------------------------------------
		Protected _MNGIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Public ReadOnly Property MNGIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _MNGIDBER_VALUEQMODEColumn
			End Get
		End Property

		'--------------------------------------------------------------------------------------------------------------------
		' MNGIDBER_VALUEINFOCONDPARAM
		'--------------------------------------------------------------------------------------------------------------------
		Protected _MNGIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Public ReadOnly Property MNGIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _MNGIDBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		'--------------------------------------------------------------------------------------------------------------------
		' MNGIDBER
		'--------------------------------------------------------------------------------------------------------------------
		Protected _MNGIDBER_VALUEDBColumn As ModelColumn(Of String, String)
		''' <summary>
		''' Wraps the table's VALUEDB column. The row-view property for it is shown with the display
		''' name "MNGIDBER" and not VALUEDB.
		''' </summary>
		Public ReadOnly Property MNGIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _MNGIDBER_VALUEDBColumn
			End Get
		End Property

#End Region

#Region "Row"

		''' <summary>
		''' Pairs each inner row with this view by wrapping it in a MNGIDBERRowView. The cast throws
		''' if the inner row is not a MNGIDBERRow, so the view only works over rows that a
		''' MNGIDBERTable created.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New MNGIDBERRowView(Me, CType(innerRow, MNGIDBERTable.MNGIDBERRow))
		End Function

		''' <summary>
		''' Reports MNGIDBERRowView as the row type, which is the same type that NewRow returns.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(MNGIDBERRowView)
			End Get
		End Property

#End Region

		''' <summary>Définit la structure de la table MNGIDBER</summary>
		Public Class MNGIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region "Colonnes"

			''' <summary>
			''' The parameterless constructor gives a table with no parent and is Protected, so
			''' outside code reaches it only through Clone. In VB the column field initializers run
			''' right after MyBase.New, so every column field is already set when AddColumns reads
			''' it. Columns are registered before InitClass is called, so InitClass sees the full
			''' set.
			''' </summary>
			Protected Sub New()
				MyBase.New("MNGIDBER")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' The normal constructor links the table to its parent RGPOTable and runs the same
			''' AddColumns-then-InitClass sequence as the Protected constructor.
			''' </summary>
			Public Sub New(ByVal parentTable As RGPOView.RGPOTable)
				MyBase.New("MNGIDBER", parentTable)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Builds a fresh parentless table with its own new column objects, because the
			''' initializers create new instances for each table, and hands it to the base
			''' InitClone. The clone therefore does not share column instances with this table.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return MyBase.InitClone(New MNGIDBERTable())
			End Function

			''' <summary>
			''' Registers the columns in a fixed order: PKEY, REFPKEY, IDX, then the data columns in
			''' the same order the view wraps them. Changing the order changes how the columns are
			''' ordered in Columns.
			''' </summary>
			Protected Sub AddColumns()
				' PKEY is the only column created with IsPKey set to True. Like the other string
				' columns it defaults to Nothing, while IDX defaults to 0.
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
			''' Définition de la colonne 'PKEY'
			''' </summary>
			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {
				.IsPKey = True
			}

			''' <summary>
			''' Définition de la colonne 'REFPKEY'
			''' </summary>
			Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)

			''' <summary>
			''' Définition de la colonne 'IDX'
			''' </summary>
			Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

			''' <summary>
			''' Définition de la colonne 'ID'
			''' </summary>
			Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)

			''' <summary>
			''' Définition de la colonne 'IDFIC'
			''' </summary>
			Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)

			''' <summary>
			''' Définition de la colonne 'IDQMODE'
			''' </summary>
			Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)

			''' <summary>
			''' Définition de la colonne 'IDINFOCONDPARAM'
			''' </summary>
			Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

			''' <summary>
			''' Définition de la colonne 'IDDB'
			''' </summary>
			Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)

			''' <summary>
			''' Définition de la colonne 'VALUE'
			''' </summary>
			Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)

			''' <summary>
			''' Définition de la colonne 'VALUEFIC'
			''' </summary>
			Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)

			''' <summary>
			''' Définition de la colonne 'VALUEQMODE'
			''' </summary>
			Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)

			''' <summary>
			''' Définition de la colonne 'VALUEINFOCONDPARAM'
			''' </summary>
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

			''' <summary>
			''' Définition de la colonne 'VALUEDB'
			''' </summary>
			Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
#End Region

#Region "Row"

			''' <summary>
			''' Chooses the view for a parent relation. A Nothing parent gives a root view over this
			''' table. Otherwise the first type test that matches selects a typed constructor, and
			''' any other parent type falls through to the base implementation.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				If (parentRow Is Nothing) Then
					Return New MNGIDBERView(Me)
				End If
				' The RGPO parent can arrive as either its row view or its raw row, so both forms
				' are tested. The overloads do the same thing once the parent is upcast.
				If (TypeOf parentRow Is RGPOView.RGPORowView) Then
					Return New MNGIDBERView(CType(parentRow, RGPOView.RGPORowView), parentRelation)
				End If
				If (TypeOf parentRow Is RGPOView.RGPOTable.RGPORow) Then
					Return New MNGIDBERView(CType(parentRow, RGPOView.RGPOTable.RGPORow), parentRelation)
				End If
				' Here the parent is itself a MNGIDBER row view or row, which gives a view of
				' MNGIDBER rows nested under a MNGIDBER row.
				If (TypeOf parentRow Is MNGIDBERView.MNGIDBERRowView) Then
					Return New MNGIDBERView(CType(parentRow, MNGIDBERView.MNGIDBERRowView), parentRelation)
				End If
				If (TypeOf parentRow Is MNGIDBERTable.MNGIDBERRow) Then
					Return New MNGIDBERView(CType(parentRow, MNGIDBERTable.MNGIDBERRow), parentRelation)
				End If
				' Parent types not listed above are passed, with the relation, to the base
				' CreateView.
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

			''' <summary>
			''' Runs on each row that NewRow creates, before the caller receives it.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Writes the row's RowIdentifier into the column the base reports as the primary
				' key. A new row therefore starts with a key and not with the Nothing default.
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Creates a MNGIDBERRow bound to this table and passes it through InitRow, so rows
			''' made through NewRow always come back with their key set.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New MNGIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(MNGIDBERRow)
				End Get
			End Property

			''' <summary>Définit le type de table</summary>
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					' Reports this table as the TDoubleKey kind; the kind is fixed for every
					' instance.
					Return enumTableKind.TDoubleKey
				End Get
			End Property

			''' <summary>
			''' Suppresses the CA1034 code-analysis warning, because MNGIDBERRow is a public nested
			''' type.
			''' </summary>
			<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1034:NestedTypesShouldNotBeVisible")> _
			Public Class MNGIDBERRow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' Binds the row to its MNGIDBERTable. The properties below reach that table
				''' through _container.
				''' </summary>
				Public Sub New(ByVal table As MNGIDBERTable)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' Each row property casts _container to MNGIDBERTable and reads or writes through
				''' that table's column field. The cast throws InvalidCastException if the row
				''' belongs to a different kind of table.
				''' </summary>
				Public Property PKEY() As String
					Get
						Return Me.Get(CType(_container, MNGIDBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, MNGIDBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY() As String
					Get
						Return Me.Get(CType(_container, MNGIDBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, MNGIDBERTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' IDX is the only Integer property, matching its ModelColumn(Of Integer). Its
				''' column default is 0.
				''' </summary>
				Public Property IDX() As Integer
					Get
						Return Me.Get(CType(_container, MNGIDBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(CType(_container, MNGIDBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property ID() As String
					Get
						Return Me.Get(CType(_container, MNGIDBERTable).IDColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, MNGIDBERTable).IDColumn, value)
					End Set
				End Property

				Public Property IDFIC() As String
					Get
						Return Me.Get(CType(_container, MNGIDBERTable).IDFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, MNGIDBERTable).IDFICColumn, value)
					End Set
				End Property

				Public Property IDQMODE() As String
					Get
						Return Me.Get(CType(_container, MNGIDBERTable).IDQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, MNGIDBERTable).IDQMODEColumn, value)
					End Set
				End Property

				Public Property IDINFOCONDPARAM() As String
					Get
						Return Me.Get(CType(_container, MNGIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, MNGIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property IDDB() As String
					Get
						Return Me.Get(CType(_container, MNGIDBERTable).IDDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, MNGIDBERTable).IDDBColumn, value)
					End Set
				End Property

				''' <summary>
				''' The parameter named value is separate from the property VALUE, so the setter
				''' stores the incoming argument.
				''' </summary>
				Public Property VALUE() As String
					Get
						Return Me.Get(CType(_container, MNGIDBERTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, MNGIDBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC() As String
					Get
						Return Me.Get(CType(_container, MNGIDBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, MNGIDBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE() As String
					Get
						Return Me.Get(CType(_container, MNGIDBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, MNGIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.Get(CType(_container, MNGIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, MNGIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB() As String
					Get
						Return Me.Get(CType(_container, MNGIDBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, MNGIDBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

#End Region

		End Class

		Partial Public Class MNGIDBERRowView
			Inherits ObroFen.Data.ModelRowView

			''' <summary>
			''' The DisplayName labels are kept without the MNGIDBER_ prefix that the property names
			''' carry, except on the VALUE and VALUEDB properties.
			''' </summary>
			<DisplayName("ID")>
			Public Property MNGIDBER_ID() As String
				Get
					' Each row-view property casts _container to MNGIDBERView and takes that
					' view's column. It then casts the column to ModelColumn(Of String) so the
					' typed Get and Set apply. Both casts throw if the row view sits in another
					' kind of view, or if CreateColumns has not yet filled the field.
					Return Me.Get(CType(CType(_container, MNGIDBERView).MNGIDBER_IDColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(CType(_container, MNGIDBERView).MNGIDBER_IDColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("IDFIC")>
			Public Property MNGIDBER_IDFIC() As String
				Get
					Return Me.Get(CType(CType(_container, MNGIDBERView).MNGIDBER_IDFICColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(CType(_container, MNGIDBERView).MNGIDBER_IDFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("IDQMODE")>
			Public Property MNGIDBER_IDQMODE() As String
				Get
					Return Me.Get(CType(CType(_container, MNGIDBERView).MNGIDBER_IDQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(CType(_container, MNGIDBERView).MNGIDBER_IDQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("IDINFOCONDPARAM")>
			Public Property MNGIDBER_IDINFOCONDPARAM() As String
				Get
					Return Me.Get(CType(CType(_container, MNGIDBERView).MNGIDBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(CType(_container, MNGIDBERView).MNGIDBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("IDDB")>
			Public Property MNGIDBER_IDDB() As String
				Get
					Return Me.Get(CType(CType(_container, MNGIDBERView).MNGIDBER_IDDBColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(CType(_container, MNGIDBERView).MNGIDBER_IDDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' This property reads and writes the VALUE data through the view's MNGIDBER_VALUE
			''' column, but it is labelled MNGIDBER_DESC.
			''' </summary>
			<DisplayName("MNGIDBER_DESC")>
			Public Property MNGIDBER_VALUE() As String
				Get
					Return Me.Get(CType(CType(_container, MNGIDBERView).MNGIDBER_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(CType(_container, MNGIDBERView).MNGIDBER_VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("VALUEFIC")>
			Public Property MNGIDBER_VALUEFIC() As String
				Get
					Return Me.Get(CType(CType(_container, MNGIDBERView).MNGIDBER_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(CType(_container, MNGIDBERView).MNGIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("VALUEQMODE")>
			Public Property MNGIDBER_VALUEQMODE() As String
				Get
					Return Me.Get(CType(CType(_container, MNGIDBERView).MNGIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(CType(_container, MNGIDBERView).MNGIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("VALUEINFOCONDPARAM")>
			Public Property MNGIDBER_VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(CType(CType(_container, MNGIDBERView).MNGIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(CType(_container, MNGIDBERView).MNGIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' This property reads and writes VALUEDB through MNGIDBER_VALUEDB, but it is labelled
			''' only "MNGIDBER".
			''' </summary>
			<DisplayName("MNGIDBER")>
			Public Property MNGIDBER_VALUEDB() As String
				Get
					Return Me.Get(CType(CType(_container, MNGIDBERView).MNGIDBER_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(CType(_container, MNGIDBERView).MNGIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property

		End Class

	End Class

End Namespace
