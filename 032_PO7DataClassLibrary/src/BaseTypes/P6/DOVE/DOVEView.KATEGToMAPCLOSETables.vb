' Defines the typed tables MAPABZ, MAPABZOE and MAPCLOSE of DOVEView, together with the typed row
' class of KATEGTable. Each table creates its ModelColumn fields in a constructor, registers them
' with the base Columns collection through AddColumns, and then calls InitClass. NewRow builds the
' matching typed row and passes it through InitRow, which copies the row's RowIdentifier into the
' primary-key cell, so a new row already has a key before the caller sets anything. The typed row
' properties cast the row's _container back to the owning table and read or write through that
' table's column fields. Clone starts from a fresh table made by the parameterless constructor and
' hands it to InitClone.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.DOVE
	Partial Public Class DOVEView
		Inherits ObroFen.Data.Specialized.ModelView

		Partial Public Class KATEGTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' KATEGTable reports the Label kind, as the other three tables in this file do.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Label
				End Get
			End Property

			''' <summary>
			''' Typed view over a KATEGTable row. Every property casts _container to KATEGTable, so
			''' a KATEGRow built against a table of another type fails with an InvalidCastException
			''' on its first property access.
			''' </summary>
			Public Class KATEGRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As KATEGTable)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' The getter reads the cell addressed by the table's PKEYColumn field, and the
				''' setter writes through the same field. A row property therefore reaches whichever
				''' column object the table holds in that field at the time of the call.
				''' </summary>
				Public Property PKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, KATEGTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, KATEGTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, KATEGTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, KATEGTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' IDX is the only property here that is not a String. The Integer in Get(Of
				''' Integer) and Set(Of Integer) must stay in step with the generic type of the
				''' table's IDXColumn.
				''' </summary>
				Public Property IDX As Integer
					Get
						Return Me.Get(Of Integer)(DirectCast(Me._container, KATEGTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(Of Integer)(DirectCast(Me._container, KATEGTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, KATEGTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, KATEGTable).VALUEColumn, value)
					End Set
				End Property

				''' <summary>
				''' Like every property below, this follows the same cast-then-Get/Set pattern. Only
				''' the column field it addresses differs.
				''' </summary>
				Public Property VALUEFIC As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, KATEGTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, KATEGTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, KATEGTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, KATEGTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, KATEGTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, KATEGTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, KATEGTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, KATEGTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

		''' <summary>
		''' Table named "MAPABZ" with nine columns. It has the same eight columns as MAPABZOE plus
		''' VALUE1.
		''' </summary>
		Public Class MAPABZTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Column fields are ReadOnly and are assigned only inside the constructors. Rows reach
			''' their cells through these exact references, so they must be the same objects that
			''' AddColumns registers.
			''' </summary>
			Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
			Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
			''' <summary>
			''' VALUE1 is the column that separates this table's layout from MAPABZOE.
			''' </summary>
			Public ReadOnly VALUE1Column As Generic.ModelColumn(Of String)


			''' <summary>
			''' constructor für Aufruf durch ModelView-New()
			''' </summary>
			Protected Sub New()
				' Passes only the table name to the base class, with no parent table. Clone relies
				' on this constructor.
				MyBase.New("MAPABZ")
				'Anlegen der Columns
				PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
				' IDX is the only Integer column. All other columns hold strings.
				IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
				VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
				VALUE1Column = New Generic.ModelColumn(Of String)("VALUE1")

				' AddColumns runs only after every field has been assigned; calling it earlier
				' would add Nothing to Columns. InitClass comes last, once the columns are
				' registered.
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' constructor für AddNew() vom ModelView
			''' </summary>
			''' <param name="parentTable">die Parent()-Table im ModelView</param>
			Sub New(parentTable As DOVETable)
				' Passes the name and the parent DOVETable to the base class. The column setup
				' below repeats the parameterless constructor step for step, so a change to one
				' constructor must be made in both.
				MyBase.New("MAPABZ", parentTable)
				'Anlegen der Columns
				PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
				IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
				VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
				VALUE1Column = New Generic.ModelColumn(Of String)("VALUE1")

				' Same order as in the parameterless constructor: fields first, then registration,
				' then InitClass.
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Creates the copy through the Protected parameterless constructor, so the new table
			''' starts with its own fresh column objects and no parent. InitClone receives that
			''' empty table and returns the result.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New MAPABZTable())
			End Function

			''' <summary>
			''' Hinzufügen der Columns zur Table
			''' </summary>
			Protected Sub AddColumns()
				' The order of these calls sets the column order in Columns. For example, PKEY is
				' added first, REFPKEY second, IDX third, and VALUE1 ninth and last.
				Me.Columns.Add(PKEYColumn)
				Me.Columns.Add(REFPKEYColumn)
				Me.Columns.Add(IDXColumn)
				Me.Columns.Add(VALUEColumn)
				Me.Columns.Add(VALUEFICColumn)
				Me.Columns.Add(VALUEQMODEColumn)
				Me.Columns.Add(VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(VALUEDBColumn)
				Me.Columns.Add(VALUE1Column)
			End Sub

			''' <summary>
			''' Individuelle Initialisierung einer neuen Row (je nach Fall unterschiedlich)
			''' </summary>
			''' <param name="result">die anzupassende Row</param>
			''' <returns>die initialisierte Row</returns>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Writes the row's RowIdentifier into the PrimaryKeyColumn cell, so every row from
				' NewRow leaves with a key already set. A caller can still overwrite PKEY
				' afterwards.
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function


			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				' Binds the new MAPABZRow to this table before InitRow runs. The typed properties
				' depend on that binding for their cast of _container.
				Return InitRow(New MAPABZRow(Me))
			End Function

			''' <summary>
			''' Must name the same class that NewRow instantiates. Otherwise the reported row type
			''' and the rows actually produced would differ.
			''' </summary>
			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(MAPABZRow)
				End Get
			End Property

			''' <summary>
			''' Label kind, as for the other tables here.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Label
				End Get
			End Property

			''' <summary>
			''' Typed row for MAPABZTable. Each property casts _container to MAPABZTable and uses
			''' the matching column field, so the row only works while it belongs to a MAPABZTable.
			''' </summary>
			Public Class MAPABZRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As MAPABZTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, MAPABZTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, MAPABZTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, MAPABZTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, MAPABZTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Integer accessor; its type must match the IDXColumn created as ModelColumn(Of
				''' Integer) in the constructors above.
				''' </summary>
				Public Property IDX As Integer
					Get
						Return Me.Get(Of Integer)(DirectCast(Me._container, MAPABZTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(Of Integer)(DirectCast(Me._container, MAPABZTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, MAPABZTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, MAPABZTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, MAPABZTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, MAPABZTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, MAPABZTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, MAPABZTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, MAPABZTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, MAPABZTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, MAPABZTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, MAPABZTable).VALUEDBColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUE1 exists on MAPABZRow and MAPCLOSERow but not on MAPABZOERow, because only
				''' their tables create a VALUE1Column.
				''' </summary>
				Public Property VALUE1 As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, MAPABZTable).VALUE1Column)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, MAPABZTable).VALUE1Column, value)
					End Set
				End Property

			End Class

		End Class

		''' <summary>
		''' Table named "MAPABZOE" with eight columns. It matches MAPABZ except that it has no
		''' VALUE1 column.
		''' </summary>
		Public Class MAPABZOETable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Same ReadOnly field pattern as MAPABZTable. These references are what the
			''' MAPABZOERow properties use to address cells.
			''' </summary>
			Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
			Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)


			''' <summary>
			''' constructor für Aufruf durch ModelView-New()
			''' </summary>
			Protected Sub New()
				' Parameterless constructor with no parent table, used by Clone.
				MyBase.New("MAPABZOE")
				'Anlegen der Columns
				PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
				IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
				VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")

				' Registration must follow the eight field assignments above, and InitClass must
				' follow registration.
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' constructor für AddNew() vom ModelView
			''' </summary>
			''' <param name="parentTable">die Parent()-Table im ModelView</param>
			Sub New(parentTable As DOVETable)
				' Parent-aware variant. It builds the same eight columns as the parameterless
				' constructor, so both must be kept identical.
				MyBase.New("MAPABZOE", parentTable)
				'Anlegen der Columns
				PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
				IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
				VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")

				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' The clone gets a new MAPABZOETable with its own column objects and no parent before
			''' InitClone fills it.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New MAPABZOETable())
			End Function

			''' <summary>
			''' Hinzufügen der Columns zur Table
			''' </summary>
			Protected Sub AddColumns()
				' Column order is PKEY, REFPKEY, IDX, then the five VALUE columns, ending with
				' VALUEDB as the eighth.
				Me.Columns.Add(PKEYColumn)
				Me.Columns.Add(REFPKEYColumn)
				Me.Columns.Add(IDXColumn)
				Me.Columns.Add(VALUEColumn)
				Me.Columns.Add(VALUEFICColumn)
				Me.Columns.Add(VALUEQMODEColumn)
				Me.Columns.Add(VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(VALUEDBColumn)
			End Sub

			''' <summary>
			''' Individuelle Initialisierung einer neuen Row (je nach Fall unterschiedlich)
			''' </summary>
			''' <param name="result">die anzupassende Row</param>
			''' <returns>die initialisierte Row</returns>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Seeds the primary-key cell with RowIdentifier, exactly as the other tables in
				' this file do.
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function


			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				' The row is tied to this table first, then its key cell is set by InitRow.
				Return InitRow(New MAPABZOERow(Me))
			End Function

			''' <summary>
			''' Kept in step with the MAPABZOERow class created in NewRow.
			''' </summary>
			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(MAPABZOERow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Label
				End Get
			End Property

			''' <summary>
			''' Typed row for MAPABZOETable. Its properties cast _container to MAPABZOETable, and it
			''' offers no VALUE1 property because the table has no such column.
			''' </summary>
			Public Class MAPABZOERow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As MAPABZOETable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, MAPABZOETable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, MAPABZOETable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, MAPABZOETable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, MAPABZOETable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Integer accessor backed by the table's ModelColumn(Of Integer) named IDX.
				''' </summary>
				Public Property IDX As Integer
					Get
						Return Me.Get(Of Integer)(DirectCast(Me._container, MAPABZOETable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(Of Integer)(DirectCast(Me._container, MAPABZOETable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, MAPABZOETable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, MAPABZOETable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, MAPABZOETable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, MAPABZOETable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, MAPABZOETable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, MAPABZOETable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, MAPABZOETable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, MAPABZOETable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, MAPABZOETable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, MAPABZOETable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

		''' <summary>
		''' Table named "MAPCLOSE" with the same nine columns as MAPABZ, VALUE1 included. Only the
		''' table name and the row class differ.
		''' </summary>
		Public Class MAPCLOSETable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' ReadOnly column fields shared by the constructors, AddColumns and every MAPCLOSERow
			''' property.
			''' </summary>
			Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
			Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
			Public ReadOnly VALUE1Column As Generic.ModelColumn(Of String)


			''' <summary>
			''' constructor für Aufruf durch ModelView-New()
			''' </summary>
			Protected Sub New()
				' Parameterless constructor; Clone uses it to create the empty copy.
				MyBase.New("MAPCLOSE")
				'Anlegen der Columns
				PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
				IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
				VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
				VALUE1Column = New Generic.ModelColumn(Of String)("VALUE1")

				' Columns are registered only after all nine fields exist, then InitClass runs.
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' constructor für AddNew() vom ModelView
			''' </summary>
			''' <param name="parentTable">die Parent()-Table im ModelView</param>
			Sub New(parentTable As DOVETable)
				' Constructor used when the table is created under a parent DOVETable. Its column
				' block matches the parameterless one and must stay that way.
				MyBase.New("MAPCLOSE", parentTable)
				'Anlegen der Columns
				PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
				IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
				VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
				VALUE1Column = New Generic.ModelColumn(Of String)("VALUE1")

				' Same registration and InitClass order as above.
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' The fresh MAPCLOSETable has its own column instances and no parent. InitClone
			''' receives it and supplies the returned copy.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New MAPCLOSETable())
			End Function

			''' <summary>
			''' Hinzufügen der Columns zur Table
			''' </summary>
			Protected Sub AddColumns()
				' Nine adds in declaration order, from PKEY first to VALUE1 ninth.
				Me.Columns.Add(PKEYColumn)
				Me.Columns.Add(REFPKEYColumn)
				Me.Columns.Add(IDXColumn)
				Me.Columns.Add(VALUEColumn)
				Me.Columns.Add(VALUEFICColumn)
				Me.Columns.Add(VALUEQMODEColumn)
				Me.Columns.Add(VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(VALUEDBColumn)
				Me.Columns.Add(VALUE1Column)
			End Sub

			''' <summary>
			''' Individuelle Initialisierung einer neuen Row (je nach Fall unterschiedlich)
			''' </summary>
			''' <param name="result">die anzupassende Row</param>
			''' <returns>die initialisierte Row</returns>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Each new MAPCLOSE row gets its RowIdentifier as its initial primary-key value.
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function


			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				' Constructs the row against this table so its property casts succeed, then seeds
				' the key through InitRow.
				Return InitRow(New MAPCLOSERow(Me))
			End Function

			''' <summary>
			''' Reports MAPCLOSERow, the class NewRow creates.
			''' </summary>
			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(MAPCLOSERow)
				End Get
			End Property

			''' <summary>
			''' Label kind, like the other tables in this file.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Label
				End Get
			End Property

			''' <summary>
			''' Typed row for MAPCLOSETable. Every property casts _container to MAPCLOSETable before
			''' calling Get or Set with the matching column field.
			''' </summary>
			Public Class MAPCLOSERow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As MAPCLOSETable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, MAPCLOSETable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, MAPCLOSETable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, MAPCLOSETable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, MAPCLOSETable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Integer accessor; its generic type follows IDXColumn, the only Integer column of
				''' MAPCLOSETable.
				''' </summary>
				Public Property IDX As Integer
					Get
						Return Me.Get(Of Integer)(DirectCast(Me._container, MAPCLOSETable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(Of Integer)(DirectCast(Me._container, MAPCLOSETable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, MAPCLOSETable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, MAPCLOSETable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, MAPCLOSETable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, MAPCLOSETable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, MAPCLOSETable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, MAPCLOSETable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, MAPCLOSETable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, MAPCLOSETable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, MAPCLOSETable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, MAPCLOSETable).VALUEDBColumn, value)
					End Set
				End Property

				''' <summary>
				''' Last accessor, backed by VALUE1Column, which this table and MAPABZ create and
				''' MAPABZOE does not.
				''' </summary>
				Public Property VALUE1 As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, MAPCLOSETable).VALUE1Column)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(DirectCast(Me._container, MAPCLOSETable).VALUE1Column, value)
					End Set
				End Property

			End Class

		End Class

	End Class

End Namespace
