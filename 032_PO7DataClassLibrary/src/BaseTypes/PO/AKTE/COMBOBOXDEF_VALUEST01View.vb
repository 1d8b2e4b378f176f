' Describes a second child table under COMBOBOXDEF and a view over it, laid out like the VALUEST00
' file. The stored data columns are Farbe, tagged "COLOR", and ID, tagged "KEY". They sit beside a
' row GUID that serves as primary key, a parent-row GUID and a row index starting at 0. CreateView
' picks a view constructor from the runtime type of the parent row. The view finds the table under
' "COMBOBOXDEF_VALUEST01" and exposes Farbe and ID as prefixed columns. New inner rows are wrapped
' in COMBOBOXDEF_VALUEST01RowView objects that read and write through those columns.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.AKTE
	Partial Public Class COMBOBOXDEF_VALUEST01View
		Inherits ObroFen.Data.Specialized.ModelView

#Region "Table"
		''' <summary>
		''' Holds all stored columns; the view only exposes Farbe and ID.
		''' </summary>
		Public Class COMBOBOXDEF_VALUEST01Table
			Inherits ObroFen.Data.Specialized.ModelTable

			' Felder sind als public deklariert, um den direkten Zugriff aus externen DLL's zu unterstützen.
			Public ReadOnly FarbeColumn As New ModelColumn(Of String)("Farbe", Nothing)
			Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)

			''' <summary>
			''' Clone uses this parameterless constructor to build an empty copy target for
			''' InitClone.
			''' </summary>
			Protected Sub New()
				MyBase.New("COMBOBOXDEF_VALUEST01")
				AddColumns()
				InitClass()
			End Sub

			Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
				MyBase.New("COMBOBOXDEF_VALUEST01", parentTable)
				' AddColumns runs before InitClass here as in the parameterless constructor, so
				' both paths give the same columns.
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New COMBOBOXDEF_VALUEST01Table())
			End Function

			''' <summary>
			''' Farbe is tagged "COLOR" and ID is tagged "KEY". The "¤" columns are added without
			''' fields, so their flags are set through a name lookup.
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(FarbeColumn)
				FarbeColumn.ExtendedProperties("ColFunction") = "COLOR"
				Columns.Add(IDColumn)
				IDColumn.ExtendedProperties("ColFunction") = "KEY"
				' This GUID column is the primary key; InitRow copies each row's identifier into
				' it.
				Columns.Add(New GuidColumn("¤RowIdentifier") With {.IsPKey = True})
				Column("COMBOBOXDEF_VALUEST01", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
				Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
				Column("COMBOBOXDEF_VALUEST01", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
				' Every new row starts with row index 0.
				Columns.Add(New ModelColumn(Of Integer)("¤RowIndex", 0))
			End Sub

			''' <summary>
			''' A Nothing parent yields an unparented view. COMBOBOXDEF parents and parents of this
			''' table's own row or row-view type each get their own constructor. Other parent types
			''' fall back to the base class.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New COMBOBOXDEF_VALUEST01View(Me)
				ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
					Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
				ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
					Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
				ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView Then
					Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView), parentRelation)
				ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row Then
					Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function

			''' <summary>
			''' Writes RowIdentifier into PrimaryKeyColumn, making the key of each row created by
			''' NewRow equal to its identifier.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New COMBOBOXDEF_VALUEST01Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(COMBOBOXDEF_VALUEST01Row)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.enSpecialized
				End Get
			End Property

			Public Class COMBOBOXDEF_VALUEST01Row
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' The Farbe and ID properties cast _container to COMBOBOXDEF_VALUEST01Table, which
				''' fails if the row lives in another table type.
				''' </summary>
				Public Sub New(ByVal table As COMBOBOXDEF_VALUEST01Table)
					MyBase.New(table)
				End Sub

				Public Property Farbe As String
					Get
						Return MyBase.Get(DirectCast(_container, COMBOBOXDEF_VALUEST01Table).FarbeColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(_container, COMBOBOXDEF_VALUEST01Table).FarbeColumn, value)
					End Set
				End Property

				Public Property ID As String
					Get
						Return MyBase.Get(DirectCast(_container, COMBOBOXDEF_VALUEST01Table).IDColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(_container, COMBOBOXDEF_VALUEST01Table).IDColumn, value)
					End Set
				End Property

			End Class

		End Class
#End Region

#Region "Columns"

		''' <summary>
		''' These fields hold no value until CreateColumns assigns them.
		''' </summary>
		Protected _COMBOBOXDEF_VALUEST01_FarbeColumn As ModelColumn(Of String, String)
		Protected _COMBOBOXDEF_VALUEST01_IDColumn As ModelColumn(Of String, String)

#End Region

#Region "Constructors"

		''' <summary>
		''' All five constructors use the relation name "COMBOBOXDEF_COMBOBOXDEF_VALUEST01" and
		''' differ only in the parent they take.
		''' </summary>
		Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST01Table)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", mt)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView, ByVal relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, ByVal relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
		End Sub

#End Region

		Protected Overrides Sub CreateColumns()
			' The lookup key must match the "COMBOBOXDEF_VALUEST01" name given in the table
			' constructors.
			Dim innerTable As COMBOBOXDEF_VALUEST01Table = DirectCast(_tables.Value("COMBOBOXDEF_VALUEST01"), COMBOBOXDEF_VALUEST01Table)
			' Wraps the table's Farbe column under the prefixed name
			' "COMBOBOXDEF_VALUEST01_Farbe"; ID is handled the same way below.
			_COMBOBOXDEF_VALUEST01_FarbeColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST01_Farbe", innerTable.FarbeColumn)
			Columns.Add(_COMBOBOXDEF_VALUEST01_FarbeColumn)
			_COMBOBOXDEF_VALUEST01_IDColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST01_ID", innerTable.IDColumn)
			Columns.Add(_COMBOBOXDEF_VALUEST01_IDColumn)
		End Sub

		Public ReadOnly Property COMBOBOXDEF_VALUEST01_FarbeColumn As ModelColumn(Of String, String)
			Get
				Return Me._COMBOBOXDEF_VALUEST01_FarbeColumn
			End Get
		End Property

		Public ReadOnly Property COMBOBOXDEF_VALUEST01_IDColumn As ModelColumn(Of String, String)
			Get
				Return Me._COMBOBOXDEF_VALUEST01_IDColumn
			End Get
		End Property

		''' <summary>
		''' The cast throws for any inner row that is not a COMBOBOXDEF_VALUEST01Row.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New COMBOBOXDEF_VALUEST01RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(COMBOBOXDEF_VALUEST01RowView)
			End Get
		End Property

		Partial Public Class COMBOBOXDEF_VALUEST01RowView
			Inherits ModelRowView

			''' <summary>
			''' The grid caption is "Farbe", although the property name carries the table prefix.
			''' </summary>
			<DisplayName("Farbe")>
			Public Property COMBOBOXDEF_VALUEST01_Farbe As String
				Get
					Return MyBase.Get(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn)
				End Get
				Set(ByVal value As String)
					MyBase.Set(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn, value)
				End Set
			End Property

			<DisplayName("ID")>
			Public Property COMBOBOXDEF_VALUEST01_ID As String
				Get
					Return MyBase.Get(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn)
				End Get
				Set(ByVal value As String)
					MyBase.Set(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn, value)
				End Set
			End Property

		End Class

	End Class
End Namespace
