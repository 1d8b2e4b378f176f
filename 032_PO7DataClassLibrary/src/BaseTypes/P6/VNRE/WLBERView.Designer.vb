Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.VNRE
Public Class WLBERView
	Inherits ObroFen.Data.Specialized.ModelView

	Protected _WLBER_VALUEColumn As ModelColumn(Of String, String)
	Protected _WLBER_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _WLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _WLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _WLBER_VALUEDBColumn As ModelColumn(Of String, String)

#Region " Instance Constructors "
	Public Sub New(ByVal mt As WLBERTable)
		MyBase.New("VNRE_WLBER", mt)
	End Sub

	Public Sub New(ByVal parentRow As VNREView.VNRERowView, ByVal relation As ModelRelation)
		MyBase.New("VNRE_WLBER", parentRow, relation)
	End Sub

	Public Sub New(ByVal parentRow As VNREView.VNRETable.VNRERow, ByVal relation As ModelRelation)
		MyBase.New("VNRE_WLBER", parentRow, relation)
	End Sub

	Public Sub New(ByVal parentRow As WLBERRowView, ByVal relation As ModelRelation)
		MyBase.New("VNRE_WLBER", parentRow, relation)
	End Sub

	Public Sub New(ByVal parentRow As WLBERTable.WLBERRow, ByVal relation As ModelRelation)
		MyBase.New("VNRE_WLBER", parentRow, relation)
	End Sub
#End Region

#Region "Columns creation"
	Protected Overrides Sub CreateColumns()
		Dim d As WLBERTable = DirectCast(_tables.Value("WLBER"), WLBERTable)
		_WLBER_VALUEColumn = New ModelColumn(Of String, String)("WLBER_VALUE", d.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
		MyBase.Columns.Add(_WLBER_VALUEColumn)
		_WLBER_VALUEFICColumn = New ModelColumn(Of String, String)("WLBER_VALUEFIC", d.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
		MyBase.Columns.Add(_WLBER_VALUEFICColumn)
		_WLBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("WLBER_VALUEQMODE", d.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
		MyBase.Columns.Add(_WLBER_VALUEQMODEColumn)
		_WLBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("WLBER_VALUEINFOCONDPARAM", d.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
		MyBase.Columns.Add(_WLBER_VALUEINFOCONDPARAMColumn)
		_WLBER_VALUEDBColumn = New ModelColumn(Of String, String)("WLBER_VALUEDB", d.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
		MyBase.Columns.Add(_WLBER_VALUEDBColumn)
	End Sub
#End Region

#Region "Columns references"
	Public ReadOnly Property WLBER_VALUEColumn() As ModelColumn(Of String, String)
		Get
			Return _WLBER_VALUEColumn
		End Get
	End Property

	Public ReadOnly Property WLBER_VALUEFICColumn() As ModelColumn(Of String, String)
		Get
			Return _WLBER_VALUEFICColumn
		End Get
	End Property

	Public ReadOnly Property WLBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
		Get
			Return _WLBER_VALUEQMODEColumn
		End Get
	End Property

	Public ReadOnly Property WLBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
		Get
			Return _WLBER_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	Public ReadOnly Property WLBER_VALUEDBColumn() As ModelColumn(Of String, String)
		Get
			Return _WLBER_VALUEDBColumn
		End Get
	End Property
#End Region

#Region "Row creation"
	Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
		Return New WLBERRowView(Me, DirectCast(innerRow, WLBERTable.WLBERRow))
	End Function

	Public Overrides ReadOnly Property RowType() As System.Type
		Get
			Return GetType(WLBERRowView)
		End Get
	End Property
#End Region

#Region " Table "
	Public Class WLBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
		Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
		Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
		Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
		Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
		Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
		Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

		Protected Sub New()
			MyBase.New("WLBER")
			AddColumns()
			InitClass()
		End Sub

		Public Sub New(ByVal parentTable As VNREView.VNRETable)
			MyBase.New("WLBER", parentTable)
			AddColumns()
			InitClass()
		End Sub

		Public Overrides Function Clone() As ModelTable
			Return InitClone(New WLBERTable())
		End Function

		Protected Sub AddColumns()
			MyBase.Columns.Add(PKEYColumn)
			MyBase.Columns.Add(REFPKEYColumn)
			MyBase.Columns.Add(IDXColumn)
			MyBase.Columns.Add(VALUEColumn)
			MyBase.Columns.Add(VALUEFICColumn)
			MyBase.Columns.Add(VALUEQMODEColumn)
			MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
			MyBase.Columns.Add(VALUEDBColumn)
		End Sub

		Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
			Dim d As ModelView
			If parentRow Is Nothing Then
				d = New WLBERView(Me)
			ElseIf TypeOf parentRow Is VNREView.VNRERowView Then
				d = New WLBERView(DirectCast(parentRow, VNREView.VNRERowView), parentRelation)
			ElseIf TypeOf parentRow Is VNREView.VNRETable.VNRERow Then
				d = New WLBERView(DirectCast(parentRow, VNREView.VNRETable.VNRERow), parentRelation)
			ElseIf TypeOf parentRow Is WLBERRowView Then
				d = New WLBERView(DirectCast(parentRow, WLBERRowView), parentRelation)
			ElseIf TypeOf parentRow Is WLBERRow Then
				d = New WLBERView(DirectCast(parentRow, WLBERRow), parentRelation)
			Else
				d = MyBase.CreateView(parentRelation, parentRow)
			End If
			Return d
		End Function

		Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
			result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New WLBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(WLBERRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.ChildTable
			End Get
		End Property

		Public Class WLBERRow
			Inherits ModelRow

			Public Sub New(ByVal table As WLBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, WLBERTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, WLBERTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, WLBERTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, WLBERTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX() As Integer
				Get
					Return Me.[Get](Of Integer)(DirectCast(_container, WLBERTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.[Set](Of Integer)(DirectCast(_container, WLBERTable).IDXColumn, value)
				End Set
			End Property

			Public Property VALUE() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, WLBERTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, WLBERTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, WLBERTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, WLBERTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, WLBERTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, WLBERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, WLBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, WLBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, WLBERTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, WLBERTable).VALUEDBColumn, value)
				End Set
			End Property
		End Class
	End Class
#End Region

#Region " Row view "
	Partial Public Class WLBERRowView
		Inherits ModelRowView

		<System.ComponentModel.DisplayName("WLBER_DESC")>
		Public Property WLBER_VALUE() As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, WLBERView).WLBER_VALUEColumn)
			End Get
			Set(ByVal value As String)
				Me.[Set](Of String)(DirectCast(_container, WLBERView).WLBER_VALUEColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("VALUEFIC")>
		Public Property WLBER_VALUEFIC() As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, WLBERView).WLBER_VALUEFICColumn)
			End Get
			Set(ByVal value As String)
				Me.[Set](Of String)(DirectCast(_container, WLBERView).WLBER_VALUEFICColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("VALUEQMODE")>
		Public Property WLBER_VALUEQMODE() As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, WLBERView).WLBER_VALUEQMODEColumn)
			End Get
			Set(ByVal value As String)
				Me.[Set](Of String)(DirectCast(_container, WLBERView).WLBER_VALUEQMODEColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
		Public Property WLBER_VALUEINFOCONDPARAM() As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, WLBERView).WLBER_VALUEINFOCONDPARAMColumn)
			End Get
			Set(ByVal value As String)
				Me.[Set](Of String)(DirectCast(_container, WLBERView).WLBER_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("WLBER")>
		Public Property WLBER_VALUEDB() As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, WLBERView).WLBER_VALUEDBColumn)
			End Get
			Set(ByVal value As String)
				Me.[Set](Of String)(DirectCast(_container, WLBERView).WLBER_VALUEDBColumn, value)
			End Set
		End Property
	End Class
#End Region
End Class
End Namespace
