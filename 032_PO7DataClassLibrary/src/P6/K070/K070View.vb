' Specializes the generated K070 view family and the child views beneath it. Each view reports GUI
' compatibility, and every row, row view and view it creates is of these derived classes. A
' K070View built from a document creates its own K070Table, whose CreateChildTables builds nine
' child tables with itself as parent. Child tables create views either over the whole table or
' under a parent row, choosing the constructor by the parent row's runtime type. The
' BV_LANDSLDTAUSBER part adds date handling: its row views expose ExitDate and Accession as
' DateTime values kept in step with yyyyMMdd text fields, and its view's AddRow fills those dates
' from the text when a row is added.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.K070

	Partial Public Class K070View
		Inherits BaseTypes.P6.K070.K070View
		''' <summary>
		''' Each call builds a new K070Table for the document and chains to the table-based
		''' constructor.
		''' </summary>
		Public Sub New(ByVal document As K070Document)
			Me.New(New K070Table(document))
		End Sub
		Public Sub New(ByVal mt As K070Table)
			MyBase.New(mt)
		End Sub
		Public Sub New(ByVal parentRow As K070RowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As K070View.K070Table.K070Row, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property
		''' <summary>
		''' Wraps a table row in a K070RowView bound to this view; innerRow must be a K070Row, or
		''' the cast throws.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New K070RowView(Me, CType(innerRow, K070Table.K070Row))
		End Function
		''' <summary>
		''' Matches the type that NewRow returns.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(K070View.K070RowView)
			End Get
		End Property

		Partial Public Class K070Table
			Inherits BaseTypes.P6.K070.K070View.K070Table

			''' <summary>
			''' Protected and empty so that Clone can create an instance without a document.
			''' </summary>
			Protected Sub New()
			End Sub

			Public Sub New(ByVal document As K070Document)
				MyBase.New(document)
			End Sub
			''' <summary>
			''' A fresh table from the protected constructor is handed to InitClone, whose result is
			''' returned as the clone.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New K070Table())
			End Function
			''' <summary>
			''' Builds nine child tables, each given this table as its parent. Where a BaseTypes
			''' constructor expects the base K070Table type, it receives Me cast to that type.
			''' </summary>
			Protected Overrides Sub CreateChildTables()
				' Hinzufügen der Untertabelle BV_LANDSLDTAUSBER der P6 Tabelle 
				Dim bV_LANDSLDTAUSBERTab As BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable = New BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable(Me)
				' Hinzufügen der Untertabelle S1AZUOSLVGARTBER der P6 Tabelle 
				Dim S1AZUOSLVGARTBERTab As AZUOSLVGARTBERView.AZUOSLVGARTBERTable = New AZUOSLVGARTBERView.AZUOSLVGARTBERTable(Me)
				' Hinzufügen der Untertabelle BLAND der P6 Tabelle 
				Dim bLANDTab As BaseTypes.P6.K070.K070View.BLANDTable = New BaseTypes.P6.K070.K070View.BLANDTable(CType(Me, BaseTypes.P6.K070.K070View.K070Table))
				' Hinzufügen der Untertabelle VARFLDIDBER der P6 Tabelle 
				Dim vARFLDIDBERTab As VARFLDIDBERView.VARFLDIDBERTable = New VARFLDIDBERView.VARFLDIDBERTable(Me)
				' Hinzufügen der Untertabelle P2AZUOSLAND1 der P6 Tabelle 
				Dim P2AZUOSLAND1Tab As BaseTypes.P6.K070.K070View.AZUOSLLAND1Table = New BaseTypes.P6.K070.K070View.AZUOSLLAND1Table(CType(Me, BaseTypes.P6.K070.K070View.K070Table))
				' Hinzufügen der Untertabelle P2AZUOSLAND2 der P6 Tabelle 
				Dim P2AZUOSLAND2Tab As BaseTypes.P6.K070.K070View.AZUOSLLAND2Table = New BaseTypes.P6.K070.K070View.AZUOSLLAND2Table(CType(Me, BaseTypes.P6.K070.K070View.K070Table))
				' Hinzufügen der Untertabelle P2AZUOSLAND3 der P6 Tabelle 
				Dim P2AZUOSLAND3Tab As BaseTypes.P6.K070.K070View.AZUOSLLAND3Table = New BaseTypes.P6.K070.K070View.AZUOSLLAND3Table(CType(Me, BaseTypes.P6.K070.K070View.K070Table))
				' Hinzufügen der Untertabelle USERDATAENIDBER der P6 Tabelle 
				Dim URDATENIDBERTab As BaseTypes.P6.K070.K070View.USERDATAENIDBERTable = New BaseTypes.P6.K070.K070View.USERDATAENIDBERTable(Me)
				' Hinzufügen der Untertabelle USERDATZUIDBER der P6 Tabelle 
				Dim URDATZUIDBERTab As BaseTypes.P6.K070.K070View.USERDATZUIDBERTable = New BaseTypes.P6.K070.K070View.USERDATZUIDBERTable(Me)
			End Sub
			''' <summary>
			''' Ignores both arguments and returns a new K070View over this table, unlike the child
			''' tables, which dispatch on the parent row.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				Return New K070View(Me)
			End Function

			''' <summary>
			''' Creates a K070Row bound to this table and returns it after InitRow.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New K070Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(K070View.K070Table.K070Row)
				End Get
			End Property

			Partial Public Class K070Row
				Inherits BaseTypes.P6.K070.K070View.K070Table.K070Row

				Public Sub New(ByVal table As K070Table)
					MyBase.New(table)
				End Sub
			End Class 'K070Row

		End Class 'K070Table

		Partial Public Class K070RowView
			Inherits BaseTypes.P6.K070.K070View.K070RowView

			Public Sub New(ByVal container As K070View, ByVal innerRow As K070View.K070Table.K070Row)
				MyBase.New(container, innerRow)
			End Sub

		End Class 'K070RowView
	End Class

	' Hinzufügen der Untertabelle AZUOSLVGARTBER der übergeordneten Sicht 
	Partial Public Class AZUOSLVGARTBERView
		Inherits BaseTypes.P6.K070.AZUOSLVGARTBERView

		''' <summary>
		''' Builds a view over the whole table. The other four constructors build one under a parent
		''' row reached through the given relation, accepting a K070 row or row view, or a row or
		''' row view of this same type.
		''' </summary>
		Public Sub New(ByVal mt As AZUOSLVGARTBERTable)
			MyBase.New(mt)
		End Sub
		Public Sub New(ByVal parentRow As K070View.K070RowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As K070View.K070Table.K070Row, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As AZUOSLVGARTBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As AZUOSLVGARTBERTable.AZUOSLVGARTBERRow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property
		''' <summary>
		''' Wraps a table row in an AZUOSLVGARTBERRowView; innerRow must be an AZUOSLVGARTBERRow, or
		''' the cast throws.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New AZUOSLVGARTBERRowView(Me, CType(innerRow, AZUOSLVGARTBERTable.AZUOSLVGARTBERRow))
		End Function
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(AZUOSLVGARTBERView.AZUOSLVGARTBERRowView)
			End Get
		End Property

		Partial Public Class AZUOSLVGARTBERTable
			Inherits BaseTypes.P6.K070.AZUOSLVGARTBERView.AZUOSLVGARTBERTable

			''' <summary>
			''' Lets Clone create an instance without a parent table.
			''' </summary>
			Protected Sub New()
			End Sub

			''' <summary>
			''' Called from K070Table.CreateChildTables with the K070 table as parent.
			''' </summary>
			Public Sub New(ByVal parentTable As K070View.K070Table)
				MyBase.New(parentTable)
			End Sub
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New AZUOSLVGARTBERTable())
			End Function
			''' <summary>
			''' Dispatches on the runtime type of parentRow in the order shown. Nothing gives a view
			''' over this whole table, and the four known row types pick the matching constructor
			''' together with parentRelation. Any other type falls through to the base class.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New AZUOSLVGARTBERView(Me)
				ElseIf TypeOf parentRow Is K070View.K070RowView Then
					Return New AZUOSLVGARTBERView(CType(parentRow, K070View.K070RowView), parentRelation)
				ElseIf TypeOf parentRow Is K070View.K070Table.K070Row Then
					Return New AZUOSLVGARTBERView(CType(parentRow, K070View.K070Table.K070Row), parentRelation)
				ElseIf TypeOf parentRow Is AZUOSLVGARTBERRowView Then
					Return New AZUOSLVGARTBERView(CType(parentRow, AZUOSLVGARTBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is AZUOSLVGARTBERTable.AZUOSLVGARTBERRow Then
					Return New AZUOSLVGARTBERView(CType(parentRow, AZUOSLVGARTBERTable.AZUOSLVGARTBERRow), parentRelation)
				End If
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

			''' <summary>
			''' Creates a row bound to this table and returns it after InitRow.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New AZUOSLVGARTBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(AZUOSLVGARTBERTable.AZUOSLVGARTBERRow)
				End Get
			End Property

			Partial Public Class AZUOSLVGARTBERRow
				Inherits BaseTypes.P6.K070.AZUOSLVGARTBERView.AZUOSLVGARTBERTable.AZUOSLVGARTBERRow

				Public Sub New(ByVal table As AZUOSLVGARTBERTable)
					MyBase.New(table)
				End Sub

			End Class 'AZUOSLVGARTBERRow

		End Class 'AZUOSLVGARTBERTable


		Partial Public Class AZUOSLVGARTBERRowView
			Inherits BaseTypes.P6.K070.AZUOSLVGARTBERView.AZUOSLVGARTBERRowView

			Public Sub New(ByVal container As AZUOSLVGARTBERView, ByVal innerRow As AZUOSLVGARTBERView.AZUOSLVGARTBERTable.AZUOSLVGARTBERRow)
				MyBase.New(container, innerRow)
			End Sub

		End Class 'AZUOSLVGARTBERRowView
	End Class


	' Hinzufügen der Untertabelle BV_LANDSLDTAUSBER der übergeordneten Sicht 
	Partial Public Class BV_LANDSLDTAUSBERView
		Inherits BaseTypes.P6.K070.BV_LANDSLDTAUSBERView
		''' <summary>
		''' Same constructor set as the other child views: the whole table, or a parent row of the
		''' K070 or BV_LANDSLDTAUSBER kind reached through a relation.
		''' </summary>
		Public Sub New(ByVal mt As BV_LANDSLDTAUSBERTable)
			MyBase.New(mt)
		End Sub
		Public Sub New(ByVal parentRow As K070View.K070RowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As K070View.K070Table.K070Row, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As BV_LANDSLDTAUSBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property
		''' <summary>
		''' Wraps a table row in a BV_LANDSLDTAUSBERRowView; innerRow must be a
		''' BV_LANDSLDTAUSBERRow, or the cast throws.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New BV_LANDSLDTAUSBERRowView(Me, CType(innerRow, BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow))
		End Function
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERRowView)
			End Get
		End Property

		''' <summary>
		''' Adds the row through the base class first, then fills the DateTime properties from their
		''' yyyyMMdd text fields; the base result is returned unchanged. The row must be a
		''' BV_LANDSLDTAUSBERRowView, or the cast throws. Non-empty text that is not exactly a valid
		''' yyyyMMdd date makes ParseExact throw a FormatException after the row has already been
		''' added.
		''' </summary>
		Public Overrides Function AddRow(ByVal row As ModelRowBase) As Integer
			Dim res As Integer = MyBase.AddRow(row)
			Dim addedRow As BV_LANDSLDTAUSBERRowView = CType(row, BV_LANDSLDTAUSBERRowView)
			' Example: the text "20240315" parses to 15 Mar 2024 at midnight. Because that day
			' differs from the row view's starting date, the ExitDate setter runs and writes
			' "20240315" back into both LANDSLDTAUSBER_VALUE and LANDSLDTAUSBER_VALUEDB. Empty or
			' Nothing text leaves ExitDate unchanged.
			If Not String.IsNullOrEmpty(addedRow.LANDSLDTAUSBER_VALUE) Then
				addedRow.ExitDate = DateTime.ParseExact(addedRow.LANDSLDTAUSBER_VALUE, "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture).Date
			End If
			' The same conversion turns the LANDSLDTBER text into Accession.
			If Not String.IsNullOrEmpty(addedRow.LANDSLDTBER_VALUE) Then
				addedRow.Accession = DateTime.ParseExact(addedRow.LANDSLDTBER_VALUE, "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture).Date
			End If
			Return res
		End Function

		Partial Public Class BV_LANDSLDTAUSBERTable
			Inherits BaseTypes.P6.K070.BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable

			''' <summary>
			''' Lets Clone create an instance without a parent table.
			''' </summary>
			Protected Sub New()
			End Sub

			Public Sub New(ByVal parentTable As K070View.K070Table)
				MyBase.New(parentTable)
			End Sub
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New BV_LANDSLDTAUSBERTable())
			End Function
			''' <summary>
			''' Builds the three child tables of this table, each given Me cast to the base
			''' BV_LANDSLDTAUSBERTable type as its parent.
			''' </summary>
			Protected Overrides Sub CreateChildTables()
				' Hinzufügen der Untertabelle LANDSLDTAUSBER der P6 Tabelle 
				Dim lANDSLDTAUSBERTab As New BaseTypes.P6.K070.BV_LANDSLDTAUSBERView.LANDSLDTAUSBERTable(CType(Me, BaseTypes.P6.K070.BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable))
				' Hinzufügen der Untertabelle LANDSLDTBER der P6 Tabelle 
				Dim lANDSLDTBERTab As New BaseTypes.P6.K070.BV_LANDSLDTAUSBERView.LANDSLDTBERTable(CType(Me, BaseTypes.P6.K070.BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable))
				' Hinzufügen der Untertabelle LANDSLINFOBER der P6 Tabelle 
				Dim lANDSLINFOBERTab As New BaseTypes.P6.K070.BV_LANDSLDTAUSBERView.LANDSLINFOBERTable(CType(Me, BaseTypes.P6.K070.BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable))
			End Sub
			''' <summary>
			''' Uses the same parent-row dispatch as the other child tables, with Nothing giving a
			''' whole-table view and unknown types going to the base class.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New BV_LANDSLDTAUSBERView(Me)
				ElseIf TypeOf parentRow Is K070View.K070RowView Then
					Return New BV_LANDSLDTAUSBERView(CType(parentRow, K070View.K070RowView), parentRelation)
				ElseIf TypeOf parentRow Is K070View.K070Table.K070Row Then
					Return New BV_LANDSLDTAUSBERView(CType(parentRow, K070View.K070Table.K070Row), parentRelation)
				ElseIf TypeOf parentRow Is BV_LANDSLDTAUSBERRowView Then
					Return New BV_LANDSLDTAUSBERView(CType(parentRow, BV_LANDSLDTAUSBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow Then
					Return New BV_LANDSLDTAUSBERView(CType(parentRow, BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow), parentRelation)
				End If
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

			''' <summary>
			''' Creates a row bound to this table and returns it after InitRow.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New BV_LANDSLDTAUSBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow)
				End Get
			End Property

			Partial Public Class BV_LANDSLDTAUSBERRow
				Inherits BaseTypes.P6.K070.BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow

				Public Sub New(ByVal table As BV_LANDSLDTAUSBERTable)
					MyBase.New(table)
				End Sub

			End Class 'BV_LANDSLDTAUSBERRow

		End Class 'BV_LANDSLDTAUSBERTable

		Partial Public Class BV_LANDSLDTAUSBERRowView
			Inherits BaseTypes.P6.K070.BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERRowView

			Public Sub New(ByVal container As BV_LANDSLDTAUSBERView, ByVal innerRow As BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow)
				MyBase.New(container, innerRow)
			End Sub

			''' <summary>
			''' Backing value for ExitDate. It starts as DateTime.MinValue, so the first assignment
			''' of any day other than 1 Jan 0001 counts as a change.
			''' </summary>
			Private Property _ExitDate() As DateTime

			''' <summary>
			''' Setting a value on a different day stores it, raises ExitDate, writes the day as
			''' yyyyMMdd text into LANDSLDTAUSBER_VALUE and LANDSLDTAUSBER_VALUEDB, and raises
			''' LANDSLDTAUSBER_VALUE. A value on the same day is ignored, even if its time of day
			''' differs.
			''' </summary>
			Public Property ExitDate() As DateTime
				Get
					Return _ExitDate
				End Get
				Set(ByVal value As DateTime)
					' Both sides are formatted the same way, so this compares calendar days only.
					' For example, 10:00 and 18:00 on the same date give equal text, and nothing
					' happens.
					If _ExitDate.Date.ToString("dd/MM/yyyy") <> value.Date.ToString("dd/MM/yyyy") Then
						_ExitDate = value
						' The old value is passed as Nothing, and _ExitDate is assigned beforehand
						' so listeners read the new value.
						OnPropertyChanged(Of DateTime)("ExitDate", Nothing, _ExitDate)
						' The culture is invariant, so 31 Dec 2024 always gives "20241231". The
						' display field and the DB field receive the same yyyyMMdd text, which is
						' the form AddRow parses back.
						Dim DatText As String = value.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)
						Me.LANDSLDTAUSBER_VALUE = DatText
						Me.LANDSLDTAUSBER_VALUEDB = DatText
						OnPropertyChanged(Of String)("LANDSLDTAUSBER_VALUE", Nothing, Me.LANDSLDTAUSBER_VALUE)
					End If
				End Set
			End Property

			''' <summary>
			''' Backing value for Accession, starting at DateTime.MinValue like _ExitDate.
			''' </summary>
			Private Property _Accession() As DateTime

			Public Property Accession() As DateTime
				Get
					Return _Accession
				End Get
				Set(ByVal value As DateTime)
					' Uses the same day-only comparison and yyyyMMdd text as ExitDate;
					' the results go to the LANDSLDTBER fields.
					If _Accession.Date.ToString("dd/MM/yyyy") <> value.Date.ToString("dd/MM/yyyy") Then
						_Accession = value
						OnPropertyChanged(Of DateTime)("Accession", Nothing, _Accession)
						Dim DatText As String = value.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)
						Me.LANDSLDTBER_VALUE = DatText
						Me.LANDSLDTBER_VALUEDB = DatText
						' Only LANDSLDTBER_VALUE is announced; the DB field is set without a
						' notification, as in ExitDate.
						OnPropertyChanged(Of String)("LANDSLDTBER_VALUE", Nothing, Me.LANDSLDTBER_VALUE)
					End If
				End Set
			End Property

		End Class 'BV_LANDSLDTAUSBERRowView
	End Class

End Namespace
