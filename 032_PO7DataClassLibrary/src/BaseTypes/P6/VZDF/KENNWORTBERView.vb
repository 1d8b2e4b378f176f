' Exposes the KENNWORTBER detail records of the VZDF area as a model view that maps five string
' columns of the nested KENNWORTBERTable under KENNWORTBER_-prefixed names. The table defines
' eight columns, including a primary key, a parent reference key and an integer index, and it
' chooses which view constructor to use from the runtime type of the parent row it receives.
' CreateColumns takes the table stored under "KENNWORTBER" in _tables and wraps its column
' objects, so that table must already be registered before the view builds its columns. Rows flow
' from KENNWORTBERRow into KENNWORTBERRowView through NewRow.
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.VZDF
Public Class KENNWORTBERView

	Inherits ObroFen.Data.Specialized.ModelView
	''' <summary>
	''' These view columns stay Nothing until CreateColumns runs, so the column properties below
	''' return Nothing before that point.
	''' </summary>
	Protected _KENNWORTBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _KENNWORTBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _KENNWORTBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _KENNWORTBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _KENNWORTBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

	''' <summary>
	''' Builds a view with no parent, straight over the table. CreateView uses this constructor when
	''' it receives no parent row.
	''' </summary>
	Public Sub New(ByVal mt As KENNWORTBERTable)
		MyBase.New("VZDF_KENNWORTBER", mt)
	End Sub

	''' <summary>
	''' The four parented overloads take either the row view or the raw row, for both VZDF and
	''' KENNWORTBER parents. This lets CreateView pass on whatever it received after a single cast.
	''' </summary>
	Public Sub New(ByVal parentRow As VZDFView.VZDFRowView, ByVal relation As ObroFen.Data.ModelRelation)
		MyBase.New("VZDF_KENNWORTBER", parentRow, relation)
	End Sub

	Public Sub New(ByVal parentRow As VZDFView.VZDFTable.VZDFRow, ByVal relation As ObroFen.Data.ModelRelation)
		MyBase.New("VZDF_KENNWORTBER", parentRow, relation)
	End Sub

	Public Sub New(ByVal parentRow As KENNWORTBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
		MyBase.New("VZDF_KENNWORTBER", parentRow, relation)
	End Sub

	Public Sub New(ByVal parentRow As KENNWORTBERTable.KENNWORTBERRow, ByVal relation As ObroFen.Data.ModelRelation)
		MyBase.New("VZDF_KENNWORTBER", parentRow, relation)
	End Sub

	Protected Overrides Sub CreateColumns()
		' CType throws InvalidCastException if the entry stored under "KENNWORTBER" is not a
		' KENNWORTBERTable.
		Dim tbl As KENNWORTBERTable = CType(_tables.Value("KENNWORTBER"), KENNWORTBERTable)
		' Each view column wraps the table column object with the same suffix. PKEY, REFPKEY and
		' IDX get no view column, so a row view cannot reach them by name.
		_KENNWORTBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KENNWORTBER_VALUE", tbl.VALUEColumn, Nothing, Nothing)
		Columns.Add(_KENNWORTBER_VALUEColumn)
		_KENNWORTBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KENNWORTBER_VALUEFIC", tbl.VALUEFICColumn, Nothing, Nothing)
		Columns.Add(_KENNWORTBER_VALUEFICColumn)
		_KENNWORTBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KENNWORTBER_VALUEQMODE", tbl.VALUEQMODEColumn, Nothing, Nothing)
		Columns.Add(_KENNWORTBER_VALUEQMODEColumn)
		_KENNWORTBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KENNWORTBER_VALUEINFOCONDPARAM", tbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
		Columns.Add(_KENNWORTBER_VALUEINFOCONDPARAMColumn)
		_KENNWORTBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KENNWORTBER_VALUEDB", tbl.VALUEDBColumn, Nothing, Nothing)
		Columns.Add(_KENNWORTBER_VALUEDBColumn)
	End Sub

	Public ReadOnly Property KENNWORTBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _KENNWORTBER_VALUEColumn
		End Get
	End Property

	Public ReadOnly Property KENNWORTBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _KENNWORTBER_VALUEFICColumn
		End Get
	End Property

	Public ReadOnly Property KENNWORTBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _KENNWORTBER_VALUEQMODEColumn
		End Get
	End Property

	Public ReadOnly Property KENNWORTBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _KENNWORTBER_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	Public ReadOnly Property KENNWORTBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _KENNWORTBER_VALUEDBColumn
		End Get
	End Property

	Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
		' The cast fails for any inner row that is not a KENNWORTBERRow, so this view works only
		' over rows of its own table.
		Return New KENNWORTBERRowView(Me, CType(innerRow, KENNWORTBERTable.KENNWORTBERRow))
	End Function

	Public Overrides ReadOnly Property RowType As System.Type
		Get
			' This type must match what NewRow creates. Both refer to KENNWORTBERRowView.
			Return GetType(KENNWORTBERRowView)
		End Get
	End Property

	Public Class KENNWORTBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

		''' <summary>
		''' Clone uses this parameterless constructor, so a clone has no parent table. Both
		''' constructors build the same columns, and any column change has to be made in both.
		''' </summary>
		Protected Sub New()
			MyBase.New("KENNWORTBER")
			' PKEY is the only column marked as a primary key.
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, Nothing) With{.IsPKey = True}
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, Nothing)
			' IDX is the only column given 0 instead of Nothing as its second argument.
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, Nothing)
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, Nothing)
			VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, Nothing)
			VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, Nothing)
			VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, Nothing)
			VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, Nothing)
			' AddColumns runs before InitClass, so the columns are registered in the order PKEY,
			' REFPKEY, IDX, then the five value columns.
			AddColumns()
			Me.InitClass()
		End Sub

		Public Sub New(ByVal parentTable As VZDFView.VZDFTable)
			MyBase.New("KENNWORTBER", parentTable)
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, Nothing) With{.IsPKey = True}
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, Nothing)
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, Nothing)
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, Nothing)
			VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, Nothing)
			VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, Nothing)
			VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, Nothing)
			VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, Nothing)
			AddColumns()
			Me.InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' The clone comes from the protected constructor, so its column objects are new
			' instances, not the ones this table holds.
			Return InitClone(New KENNWORTBERTable())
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
		End Sub

		''' <summary>
		''' Checks run in order: no parent gives an unparented view, then the VZDF row view, the
		''' VZDF row, and finally KENNWORTBER's own row types. Any other parent row type goes to the
		''' base implementation.
		''' </summary>
		Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			If parentRow Is Nothing Then
				Return New KENNWORTBERView(Me)
			End If
			If TypeOf parentRow Is VZDFView.VZDFRowView Then
				Return New KENNWORTBERView(CType(parentRow, VZDFView.VZDFRowView), parentRelation)
			End If
			If TypeOf parentRow Is VZDFView.VZDFTable.VZDFRow Then
				Return New KENNWORTBERView(CType(parentRow, VZDFView.VZDFTable.VZDFRow), parentRelation)
			End If
			If TypeOf parentRow Is KENNWORTBERRowView Then
				Return New KENNWORTBERView(CType(parentRow, KENNWORTBERRowView), parentRelation)
			End If
			If TypeOf parentRow Is KENNWORTBERTable.KENNWORTBERRow Then
				Return New KENNWORTBERView(CType(parentRow, KENNWORTBERTable.KENNWORTBERRow), parentRelation)
			End If
			Return MyBase.CreateView(parentRelation, parentRow)
		End Function

		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Each new row gets the table's primary key value set to its RowIdentifier, so a row
			' has a key even before it is saved.
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			' Every row created here passes through InitRow. A KENNWORTBERRow built directly with
			' New skips the key assignment.
			Return InitRow(New KENNWORTBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(KENNWORTBERTable.KENNWORTBERRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				' The table kind is always VZDF, whatever parent table was passed in.
				Return PatConstants.enumTableKind.VZDF
			End Get
		End Property

		Public Class KENNWORTBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As KENNWORTBERTable)
				MyBase.New(table)
			End Sub
			Public Property PKEY As String
				Get
					' Every accessor casts _container to KENNWORTBERTable, so a row used outside
					' such a table fails on its first property access.
					Return Me.Get(Of String)(CType(_container, KENNWORTBERTable).PKEYColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(_container, KENNWORTBERTable).PKEYColumn, value)
				End Set
			End Property
			Public Property REFPKEY As String
				Get
					Return Me.Get(Of String)(CType(_container, KENNWORTBERTable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(_container, KENNWORTBERTable).REFPKEYColumn, value)
				End Set
			End Property
			''' <summary>
			''' IDX is the only Integer accessor. All the others read and write String.
			''' </summary>
			Public Property IDX As Integer
				Get
					Return Me.Get(Of Integer)(CType(_container, KENNWORTBERTable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.Set(Of Integer)(CType(_container, KENNWORTBERTable).IDXColumn, value)
				End Set
			End Property
			Public Property VALUE As String
				Get
					Return Me.Get(Of String)(CType(_container, KENNWORTBERTable).VALUEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(_container, KENNWORTBERTable).VALUEColumn, value)
				End Set
			End Property
			Public Property VALUEFIC As String
				Get
					Return Me.Get(Of String)(CType(_container, KENNWORTBERTable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(_container, KENNWORTBERTable).VALUEFICColumn, value)
				End Set
			End Property
			Public Property VALUEQMODE As String
				Get
					Return Me.Get(Of String)(CType(_container, KENNWORTBERTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(_container, KENNWORTBERTable).VALUEQMODEColumn, value)
				End Set
			End Property
			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(CType(_container, KENNWORTBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(_container, KENNWORTBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			Public Property VALUEDB As String
				Get
					Return Me.Get(Of String)(CType(_container, KENNWORTBERTable).VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(_container, KENNWORTBERTable).VALUEDBColumn, value)
				End Set
			End Property
		End Class
	End Class

	Partial Public Class KENNWORTBERRowView
		Inherits ObroFen.Data.ModelRowView
		''' <summary>
		''' The display names do not always follow the property names: KENNWORTBER_VALUE is shown as
		''' "KENNWORTBER_DESC" and KENNWORTBER_VALUEDB as "KENNWORTBER".
		''' </summary>
		<System.ComponentModel.DisplayName("KENNWORTBER_DESC")>
		Public Property KENNWORTBER_VALUE As String
			Get
				' These accessors go through the view columns, which wrap the table columns of the
				' same suffix, so they reach the same values as the matching KENNWORTBERRow
				' properties.
				Return Me.Get(Of String)(CType(_container, KENNWORTBERView).KENNWORTBER_VALUEColumn)
			End Get
			Set(value As String)
				Me.Set(Of String)(CType(_container, KENNWORTBERView).KENNWORTBER_VALUEColumn, value)
			End Set
		End Property
		<System.ComponentModel.DisplayName("VALUEFIC")>
		Public Property KENNWORTBER_VALUEFIC As String
			Get
				Return Me.Get(Of String)(CType(_container, KENNWORTBERView).KENNWORTBER_VALUEFICColumn)
			End Get
			Set(value As String)
				Me.Set(Of String)(CType(_container, KENNWORTBERView).KENNWORTBER_VALUEFICColumn, value)
			End Set
		End Property
		<System.ComponentModel.DisplayName("VALUEQMODE")>
		Public Property KENNWORTBER_VALUEQMODE As String
			Get
				Return Me.Get(Of String)(CType(_container, KENNWORTBERView).KENNWORTBER_VALUEQMODEColumn)
			End Get
			Set(value As String)
				Me.Set(Of String)(CType(_container, KENNWORTBERView).KENNWORTBER_VALUEQMODEColumn, value)
			End Set
		End Property
		<System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
		Public Property KENNWORTBER_VALUEINFOCONDPARAM As String
			Get
				Return Me.Get(Of String)(CType(_container, KENNWORTBERView).KENNWORTBER_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				Me.Set(Of String)(CType(_container, KENNWORTBERView).KENNWORTBER_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property
		<System.ComponentModel.DisplayName("KENNWORTBER")>
		Public Property KENNWORTBER_VALUEDB As String
			Get
				Return Me.Get(Of String)(CType(_container, KENNWORTBERView).KENNWORTBER_VALUEDBColumn)
			End Get
			Set(value As String)
				Me.Set(Of String)(CType(_container, KENNWORTBERView).KENNWORTBER_VALUEDBColumn, value)
			End Set
		End Property

	End Class

End Class
End Namespace
