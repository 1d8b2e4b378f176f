' Typed table and row classes for four DOVE tables: MAPOWNER, MAPOWNEROE, MAPSEND and MAPSENDOE.
' MAPOWNEROE, MAPSEND and MAPSENDOE each declare their ModelColumn objects as read-only fields,
' register them with Columns in declaration order and only then call InitClass. Rows are made by
' NewRow, which wraps a new typed row around its table and hands it to InitRow, so the primary-key
' cell already holds the row's RowIdentifier when a caller gets the row. Row properties store
' nothing of their own: each casts _container back to its owning table type and reads or writes
' through the base Get and Set, using that table's column object as the key.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.DOVE
	Partial Public Class DOVEView
		Inherits ObroFen.Data.Specialized.ModelView

		Partial Public Class MAPOWNERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Copies the row's RowIdentifier into whatever column the base reports as
			''' PrimaryKeyColumn, so a row is keyed from the moment it is created; NewRow relies on
			''' this step.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Creating the typed row and passing it through InitRow in one expression means no
			''' MAPOWNERRow leaves this method without its key set.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New MAPOWNERRow(Me))
			End Function

			''' <summary>
			''' Reports the concrete row class, so code holding only a ModelTable can learn which
			''' typed row this table produces.
			''' </summary>
			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(MAPOWNERRow)
				End Get
			End Property

			''' <summary>
			''' All four tables in this class return the same NO_IMAGE_TO_SAVE kind.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.NO_IMAGE_TO_SAVE
				End Get
			End Property

			''' <summary>
			''' Each property below resolves its column through the owning MAPOWNERTable instance
			''' rather than holding a column of its own, so a row reads and writes only the columns
			''' of the table it was built with.
			''' </summary>
			Public Class MAPOWNERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As MAPOWNERTable)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' The CType succeeds only while _container is a MAPOWNERTable; any other container
				''' type makes every accessor throw InvalidCastException.
				''' </summary>
				Public Property PKEY As String
					Get
						Return [Get](Of String)(CType(_container, MAPOWNERTable).PKEYColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPOWNERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return [Get](Of String)(CType(_container, MAPOWNERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPOWNERTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' IDX is the only Integer property, read and written as Integer through Get(Of
				''' Integer) and Set(Of Integer).
				''' </summary>
				Public Property IDX As Integer
					Get
						Return [Get](Of Integer)(CType(_container, MAPOWNERTable).IDXColumn)
					End Get
					Set(value As Integer)
						[Set](Of Integer)(CType(_container, MAPOWNERTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return [Get](Of String)(CType(_container, MAPOWNERTable).VALUEColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPOWNERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return [Get](Of String)(CType(_container, MAPOWNERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPOWNERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return [Get](Of String)(CType(_container, MAPOWNERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPOWNERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](Of String)(CType(_container, MAPOWNERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPOWNERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return [Get](Of String)(CType(_container, MAPOWNERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPOWNERTable).VALUEDBColumn, value)
					End Set
				End Property

				Public Property VALUE1 As String
					Get
						Return [Get](Of String)(CType(_container, MAPOWNERTable).VALUE1Column)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPOWNERTable).VALUE1Column, value)
					End Set
				End Property

			End Class

		End Class

		''' <summary>
		''' Eight columns, the same set MAPSEND has minus VALUE1, wired up with the same
		''' constructor, clone and row-creation pattern as the other tables.
		''' </summary>
		Public Class MAPOWNEROETable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' PKEYColumn is the only column in this table built with IsPKey = True, and it is the
			''' column InitRow fills through PrimaryKeyColumn.
			''' </summary>
			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
			''' <summary>
			''' IDXColumn is the only non-string column and the only one whose second constructor
			''' argument is 0 instead of Nothing.
			''' </summary>
			Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

			''' <summary>
			''' Protected and parentless; Clone uses it to get an empty table with the same column
			''' set.
			''' </summary>
			Protected Sub New()
				MyBase.New("MAPOWNEROE")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Passing the parent DOVETable to the base ties this table to it; columns are
			''' registered before InitClass runs, so InitClass sees the full set.
			''' </summary>
			Public Sub New(parentTable As DOVETable)
				MyBase.New("MAPOWNEROE", parentTable)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' The fresh table comes from the parameterless constructor, so it is built without a
			''' parent DOVETable before InitClone receives it.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New MAPOWNEROETable())
			End Function

			''' <summary>
			''' Adds each column field once, in declaration order; a column declared above but left
			''' out here is never part of Columns.
			''' </summary>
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
			''' Same keying step as in MAPOWNERTable: PrimaryKeyColumn receives RowIdentifier and
			''' the row is returned unchanged otherwise.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' The returned ModelRowBase is always a MAPOWNEROERow, matching RowType below.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New MAPOWNEROERow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(MAPOWNEROERow)
				End Get
			End Property

			''' <summary>
			''' Shares the NO_IMAGE_TO_SAVE kind with the other three tables.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.NO_IMAGE_TO_SAVE
				End Get
			End Property

			''' <summary>
			''' Accessors mirror the eight columns of MAPOWNEROETable; there is no VALUE1 property,
			''' because the table has no such column.
			''' </summary>
			Public Class MAPOWNEROERow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As MAPOWNEROETable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return [Get](Of String)(CType(_container, MAPOWNEROETable).PKEYColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPOWNEROETable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return [Get](Of String)(CType(_container, MAPOWNEROETable).REFPKEYColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPOWNEROETable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Getting or setting IDX goes through IDXColumn, so the stored value stays an
				''' Integer.
				''' </summary>
				Public Property IDX As Integer
					Get
						Return [Get](Of Integer)(CType(_container, MAPOWNEROETable).IDXColumn)
					End Get
					Set(value As Integer)
						[Set](Of Integer)(CType(_container, MAPOWNEROETable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return [Get](Of String)(CType(_container, MAPOWNEROETable).VALUEColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPOWNEROETable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return [Get](Of String)(CType(_container, MAPOWNEROETable).VALUEFICColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPOWNEROETable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return [Get](Of String)(CType(_container, MAPOWNEROETable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPOWNEROETable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](Of String)(CType(_container, MAPOWNEROETable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPOWNEROETable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUEDB is the last column in this table's order and the last property of this
				''' row.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return [Get](Of String)(CType(_container, MAPOWNEROETable).VALUEDBColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPOWNEROETable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

		''' <summary>
		''' Nine columns: the eight shared with the OE tables plus VALUE1, which AddColumns adds
		''' last.
		''' </summary>
		Public Class MAPSENDTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
			''' <summary>
			''' VALUE1Column is the column that sets MAPSEND apart from MAPSENDOE, and MAPSENDRow
			''' exposes it as VALUE1.
			''' </summary>
			Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)

			''' <summary>
			''' Parentless constructor used by Clone; it still calls AddColumns then InitClass so a
			''' clone has all nine columns.
			''' </summary>
			Protected Sub New()
				MyBase.New("MAPSEND")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Binds the table to its parent DOVETable under the name "MAPSEND", then registers the
			''' columns before InitClass.
			''' </summary>
			Public Sub New(parentTable As DOVETable)
				MyBase.New("MAPSEND", parentTable)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Builds a new MAPSENDTable through the protected constructor and passes it to
			''' InitClone.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New MAPSENDTable())
			End Function

			''' <summary>
			''' Registration order is PKEY, REFPKEY, IDX, VALUE, VALUEFIC, VALUEQMODE,
			''' VALUEINFOCONDPARAM, VALUEDB, VALUE1, the same as the field order.
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(PKEYColumn)
				Columns.Add(REFPKEYColumn)
				Columns.Add(IDXColumn)
				Columns.Add(VALUEColumn)
				Columns.Add(VALUEFICColumn)
				Columns.Add(VALUEQMODEColumn)
				Columns.Add(VALUEINFOCONDPARAMColumn)
				Columns.Add(VALUEDBColumn)
				Columns.Add(VALUE1Column)
			End Sub

			''' <summary>
			''' Example: a row from NewRow whose RowIdentifier is some value x leaves here with PKEY
			''' equal to x, since PKEYColumn is the IsPKey column.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Returns the new MAPSENDRow already keyed by InitRow.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New MAPSENDRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(MAPSENDRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.NO_IMAGE_TO_SAVE
				End Get
			End Property

			''' <summary>
			''' Every accessor casts _container to MAPSENDTable, so these properties work only on
			''' rows created for a MAPSENDTable.
			''' </summary>
			Public Class MAPSENDRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As MAPSENDTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return [Get](Of String)(CType(_container, MAPSENDTable).PKEYColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPSENDTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return [Get](Of String)(CType(_container, MAPSENDTable).REFPKEYColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPSENDTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return [Get](Of Integer)(CType(_container, MAPSENDTable).IDXColumn)
					End Get
					Set(value As Integer)
						[Set](Of Integer)(CType(_container, MAPSENDTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return [Get](Of String)(CType(_container, MAPSENDTable).VALUEColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPSENDTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return [Get](Of String)(CType(_container, MAPSENDTable).VALUEFICColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPSENDTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return [Get](Of String)(CType(_container, MAPSENDTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPSENDTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](Of String)(CType(_container, MAPSENDTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPSENDTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return [Get](Of String)(CType(_container, MAPSENDTable).VALUEDBColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPSENDTable).VALUEDBColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUE1 exists only on this row type among the three tables whose columns are
				''' declared here.
				''' </summary>
				Public Property VALUE1 As String
					Get
						Return [Get](Of String)(CType(_container, MAPSENDTable).VALUE1Column)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPSENDTable).VALUE1Column, value)
					End Set
				End Property

			End Class

		End Class

		''' <summary>
		''' Same eight-column layout as MAPOWNEROETable, registered under the name "MAPSENDOE".
		''' </summary>
		Public Class MAPSENDOETable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

			''' <summary>
			''' Clone depends on this constructor; it sets up columns and InitClass exactly as the
			''' public one does, but without a parent.
			''' </summary>
			Protected Sub New()
				MyBase.New("MAPSENDOE")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Names the table "MAPSENDOE" and attaches it to the given DOVETable before
			''' registering columns.
			''' </summary>
			Public Sub New(parentTable As DOVETable)
				MyBase.New("MAPSENDOE", parentTable)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' The clone is a MAPSENDOETable built without a parent and passed to InitClone.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New MAPSENDOETable())
			End Function

			''' <summary>
			''' Eight Columns.Add calls, one per field, in the same order as MAPOWNEROETable.
			''' </summary>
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
			''' Writes RowIdentifier into the primary-key column, which is PKEYColumn in this table.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' NewRow and InitRow together guarantee a keyed MAPSENDOERow; building a MAPSENDOERow
			''' directly skips the keying step.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New MAPSENDOERow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(MAPSENDOERow)
				End Get
			End Property

			''' <summary>
			''' Same NO_IMAGE_TO_SAVE kind as the other three tables.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.NO_IMAGE_TO_SAVE
				End Get
			End Property

			''' <summary>
			''' Typed view over a MAPSENDOETable row; each property casts _container to that table
			''' to find its column.
			''' </summary>
			Public Class MAPSENDOERow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As MAPSENDOETable)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' Setting PKEY writes the primary-key column directly and replaces the
				''' RowIdentifier value InitRow put there.
				''' </summary>
				Public Property PKEY As String
					Get
						Return [Get](Of String)(CType(_container, MAPSENDOETable).PKEYColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPSENDOETable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return [Get](Of String)(CType(_container, MAPSENDOETable).REFPKEYColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPSENDOETable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return [Get](Of Integer)(CType(_container, MAPSENDOETable).IDXColumn)
					End Get
					Set(value As Integer)
						[Set](Of Integer)(CType(_container, MAPSENDOETable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return [Get](Of String)(CType(_container, MAPSENDOETable).VALUEColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPSENDOETable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return [Get](Of String)(CType(_container, MAPSENDOETable).VALUEFICColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPSENDOETable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return [Get](Of String)(CType(_container, MAPSENDOETable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPSENDOETable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](Of String)(CType(_container, MAPSENDOETable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPSENDOETable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUEDB closes the column list; like the other string columns, it is read and
				''' written through Get(Of String) and Set(Of String).
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return [Get](Of String)(CType(_container, MAPSENDOETable).VALUEDBColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, MAPSENDOETable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

	End Class
End Namespace
