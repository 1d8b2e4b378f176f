' Presents the FRMOST04ST02 table through a model view that exposes two of its eight columns,
' FULLTEXTDOWNLOAD and FULLTEXTORDER, and defines the table and its row type alongside. The nested
' table registers its columns and stamps each new row's primary key from the row identifier. When
' a view is requested, the table picks which view constructor to call from the parent row's
' runtime type. The view builds its own columns in CreateColumns over the table found under
' "FRMOST04ST02", then wraps each inner table row in a FRMOST04ST02RowView that reads and writes
' through those columns. Typed properties on both rows and row views cast their container on every
' access, so they work only while the row sits in the matching table or view.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.CalculatedFields
Imports ObroFen.Data.Validation
Imports ObroFen.Enums
Imports StringHlp.Legacy

Imports ObroFen.Data.Specialized

Namespace BaseTypes.PS.FRMO


	Partial Public Class FRMOST04ST02View
		Inherits ObroFen.Data.Specialized.ModelView


		''' <summary>
		''' View column over the table's FULLTEXTDOWNLOAD column; it stays Nothing until
		''' CreateColumns assigns it.
		''' </summary>
		Protected _FRMOST04ST02_FULLTEXTDOWNLOADColumn As ModelColumn(Of String, String)

		Protected _FRMOST04ST02_FULLTEXTORDERColumn As ModelColumn(Of Integer, Integer)

		''' <summary>
		''' Root view over a table with no parent row; CreateView uses this when it is given no
		''' parent row.
		''' </summary>
		Public Sub New(ByVal mt As FRMOST04ST02Table)
			MyBase.New("FRMOST04_FRMOST04ST02", mt)
		End Sub

		''' <summary>
		''' The four child-view overloads share one view name and differ only in the parent: a row
		''' view or raw row of FRMOST04, or a row view or raw row of this same type.
		''' </summary>
		Public Sub New(parentRow As FRMOST04View.FRMOST04RowView,
		               relation As ModelRelation)
			MyBase.New("FRMOST04_FRMOST04ST02", parentRow, relation)
		End Sub

		Public Sub New(
			parentRow As FRMOST04View.FRMOST04Table.FRMOST04Row,
			relation As ModelRelation
		)
			MyBase.New("FRMOST04_FRMOST04ST02", parentRow, relation)
		End Sub

		Public Sub New(parentRow As FRMOST04ST02RowView,
		               relation As ModelRelation)
			MyBase.New("FRMOST04_FRMOST04ST02", parentRow, relation)
		End Sub

		Public Sub New(
			parentRow As FRMOST04ST02Table.FRMOST04ST02Row,
			relation As ModelRelation
		)
			MyBase.New("FRMOST04_FRMOST04ST02", parentRow, relation)
		End Sub

		Protected Overrides Sub CreateColumns()
			' Looks up the backing table by name in _tables.Value; the CType throws
			' InvalidCastException if that entry is not a FRMOST04ST02Table.
			Dim t = CType(_tables.Value("FRMOST04ST02"), FRMOST04ST02Table)

			' Each view column is built over the matching table column, and the Integer one gets 0
			' where the String one gets Nothing, mirroring the values the table columns are
			' created with.
			_FRMOST04ST02_FULLTEXTDOWNLOADColumn = New ModelColumn(Of String, String)("FRMOST04ST02_FULLTEXTDOWNLOAD", t.FULLTEXTDOWNLOADColumn, Nothing, Nothing)
			Columns.Add(_FRMOST04ST02_FULLTEXTDOWNLOADColumn)


			_FRMOST04ST02_FULLTEXTORDERColumn = New ModelColumn(Of Integer, Integer)("FRMOST04ST02_FULLTEXTORDER", t.FULLTEXTORDERColumn, Nothing, 0)
			Columns.Add(_FRMOST04ST02_FULLTEXTORDERColumn)
		End Sub

		Public ReadOnly Property FRMOST04ST02_FULLTEXTDOWNLOADColumn As ModelColumn(Of String, String)
			Get
				Return _FRMOST04ST02_FULLTEXTDOWNLOADColumn
			End Get
		End Property

		Public ReadOnly Property FRMOST04ST02_FULLTEXTORDERColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _FRMOST04ST02_FULLTEXTORDERColumn
			End Get
		End Property

		''' <summary>
		''' innerRow has to be a FRMOST04ST02Row, or the cast throws.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New FRMOST04ST02RowView(Me, CType(innerRow, FRMOST04ST02Table.FRMOST04ST02Row))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(FRMOST04ST02RowView)
			End Get
		End Property

		Public Class FRMOST04ST02Table
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Field initialisers run before the constructor body, so AddColumns can register these
			''' columns; PKEY is the only one flagged as primary key.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
			Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly FULLTEXTDOWNLOADColumn As ModelColumn(Of String) = New ModelColumn(Of String)("FULLTEXTDOWNLOAD", Nothing)
			Public ReadOnly FULLTEXTORDERColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("FULLTEXTORDER", 0)

			''' <summary>
			''' Parentless form, used by Clone.
			''' </summary>
			Protected Sub New()
				MyBase.New("FRMOST04ST02")
				' Columns are registered first, so InitClass runs against a table that already
				' holds all eight.
				AddColumns()
				InitClass()
			End Sub

			Public Sub New(parentTable As FRMOST04View.FRMOST04Table)
				MyBase.New("FRMOST04ST02", parentTable)
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' Builds a fresh parentless instance and passes it to InitClone for the copy.
				Return InitClone(New FRMOST04ST02Table)
			End Function

			Protected Sub AddColumns()
				Columns.Add(PKEYColumn)
				Columns.Add(USERDATZUIDBERColumn)
				Columns.Add(USERDATAENIDBERColumn)
				Columns.Add(REFPKEYColumn)
				Columns.Add(REFPKEYMAINColumn)
				Columns.Add(IDXColumn)
				Columns.Add(FULLTEXTDOWNLOADColumn)
				Columns.Add(FULLTEXTORDERColumn)
			End Sub

			''' <summary>
			''' The first matching TypeOf test wins. No parent gives a root view, a FRMOST04 or
			''' FRMOST04ST02 row or row view gives a child view under parentRelation, and any other
			''' type falls through to the base implementation.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New FRMOST04ST02View(Me)
				End If

				If TypeOf parentRow Is FRMOST04View.FRMOST04RowView Then
					Return New FRMOST04ST02View(CType(parentRow, FRMOST04View.FRMOST04RowView), parentRelation)
				End If
				If TypeOf parentRow Is FRMOST04View.FRMOST04Table.FRMOST04Row Then
					Return New FRMOST04ST02View(CType(parentRow, FRMOST04View.FRMOST04Table.FRMOST04Row), parentRelation)
				End If
				If TypeOf parentRow Is FRMOST04ST02RowView Then
					Return New FRMOST04ST02View(CType(parentRow, FRMOST04ST02RowView), parentRelation)
				End If
				If TypeOf parentRow Is FRMOST04ST02Table.FRMOST04ST02Row Then
					Return New FRMOST04ST02View(CType(parentRow, FRMOST04ST02Table.FRMOST04ST02Row), parentRelation)
				End If

				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Every new row gets its RowIdentifier as its primary-key value, so it has a key
				' before the caller sets any field.
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New FRMOST04ST02Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(FRMOST04ST02Row)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.HISTCNTX
				End Get
			End Property

			''' <summary>
			''' Each property casts _container to FRMOST04ST02Table and passes that table's matching
			''' column to Get or Set. The cast throws InvalidCastException if the row's container is
			''' any other type.
			''' </summary>
			Public Class FRMOST04ST02Row
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As FRMOST04ST02Table)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return Me.Get(CType(_container, FRMOST04ST02Table).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(CType(_container, FRMOST04ST02Table).PKEYColumn, value)
					End Set
				End Property

				Public Property USERDATZUIDBER As String
					Get
						Return Me.Get(CType(_container, FRMOST04ST02Table).USERDATZUIDBERColumn)
					End Get
					Set(value As String)
						Me.Set(CType(_container, FRMOST04ST02Table).USERDATZUIDBERColumn, value)
					End Set
				End Property

				Public Property USERDATAENIDBER As String
					Get
						Return Me.Get(CType(_container, FRMOST04ST02Table).USERDATAENIDBERColumn)
					End Get
					Set(value As String)
						Me.Set(CType(_container, FRMOST04ST02Table).USERDATAENIDBERColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return Me.Get(CType(_container, FRMOST04ST02Table).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.Set(CType(_container, FRMOST04ST02Table).REFPKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEYMAIN As String
					Get
						Return Me.Get(CType(_container, FRMOST04ST02Table).REFPKEYMAINColumn)
					End Get
					Set(value As String)
						Me.Set(CType(_container, FRMOST04ST02Table).REFPKEYMAINColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return Me.Get(CType(_container, FRMOST04ST02Table).IDXColumn)
					End Get
					Set(value As Integer)
						Me.Set(CType(_container, FRMOST04ST02Table).IDXColumn, value)
					End Set
				End Property

				Public Property FULLTEXTDOWNLOAD As String
					Get
						Return Me.Get(CType(_container, FRMOST04ST02Table).FULLTEXTDOWNLOADColumn)
					End Get
					Set(value As String)
						Me.Set(CType(_container, FRMOST04ST02Table).FULLTEXTDOWNLOADColumn, value)
					End Set
				End Property

				Public Property FULLTEXTORDER As Integer
					Get
						Return Me.Get(CType(_container, FRMOST04ST02Table).FULLTEXTORDERColumn)
					End Get
					Set(value As Integer)
						Me.Set(CType(_container, FRMOST04ST02Table).FULLTEXTORDERColumn, value)
					End Set
				End Property

			End Class

		End Class

		Partial Public Class FRMOST04ST02RowView
			Inherits ModelRowView

			''' <summary>
			''' Goes through the view column held by the containing FRMOST04ST02View, cast to
			''' ModelColumn(Of String) for the call; it is Nothing until that view has run
			''' CreateColumns.
			''' </summary>
			<DisplayName("FULLTEXTDOWNLOAD")>
			Public Property FRMOST04ST02_FULLTEXTDOWNLOAD As String
				Get
					Return Me.Get(CType(CType(_container, FRMOST04ST02View).FRMOST04ST02_FULLTEXTDOWNLOADColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, FRMOST04ST02View).FRMOST04ST02_FULLTEXTDOWNLOADColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("FULLTEXTORDER")>
			Public Property FRMOST04ST02_FULLTEXTORDER As Integer
				Get
					Return Me.Get(CType(CType(_container, FRMOST04ST02View).FRMOST04ST02_FULLTEXTORDERColumn, ModelColumn(Of Integer)))
				End Get
				Set(value As Integer)
					Me.Set(CType(CType(_container, FRMOST04ST02View).FRMOST04ST02_FULLTEXTORDERColumn, ModelColumn(Of Integer)), value)
				End Set
			End Property

		End Class

	End Class

End Namespace
