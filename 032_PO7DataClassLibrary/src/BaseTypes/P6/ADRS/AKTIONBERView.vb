' Typed data-model definitions for AKTIONBER records that hang below an ADRS record.
' AKTIONBERTable holds eight typed columns, and AKTIONBERRow reads and writes them. AKTIONBERView
' exposes five of those columns as string view columns, and AKTIONBERRowView offers typed
' properties over a row of that view. The table builds its columns in its constructor, and its
' CreateView picks the matching AKTIONBERView constructor from the runtime type of the parent row.
' The view's CreateColumns looks the table up under the key "AKTIONBER" and binds each view column
' to the table column with the same suffix.
Option Strict On

Imports System
Imports ObroFen


Namespace BaseTypes.P6.ADRS
	''' <summary>
	''' View over an AKTIONBERTable. It is built either standalone from the table or as a child of a
	''' parent row through a relation, and every constructor registers it under the fixed name
	''' "ADRS_AKTIONBER", whatever the parent type.
	''' </summary>
	Public Class AKTIONBERView
			Inherits ObroFen.Data.Specialized.ModelView

			#Region "Private member variables" 
				''' <summary>
				''' View column fields filled only by CreateColumns; they stay Nothing until it
				''' runs, and the public column properties return them unchanged.
				''' </summary>
				Protected [_AKTIONBER_VALUEColumn] As ObroFen.Data.Generic.ModelColumn(Of String, String)
				Protected [_AKTIONBER_VALUEFICColumn] As ObroFen.Data.Generic.ModelColumn(Of String, String)
				Protected [_AKTIONBER_VALUEQMODEColumn] As ObroFen.Data.Generic.ModelColumn(Of String, String)
				Protected [_AKTIONBER_VALUEINFOCONDPARAMColumn] As ObroFen.Data.Generic.ModelColumn(Of String, String)
				Protected [_AKTIONBER_VALUEDBColumn] As ObroFen.Data.Generic.ModelColumn(Of String, String)
			#End Region

			#Region "Constructors" 
				''' <summary>
				''' Standalone view directly on the given table; CreateView uses this constructor
				''' when it gets no parent row.
				''' </summary>
				Public Sub New(ByVal mt As AKTIONBERTable) 
					MyBase.New("ADRS_AKTIONBER", DirectCast(mt, ObroFen.Data.Specialized.ModelTable))
				End Sub

				''' <summary>
				''' Child-view constructor, one of four that differ only in the parent row type:
				''' ADRS row view, ADRS table row, AKTIONBER row view or AKTIONBER table row. Each
				''' takes the relation that links the parent to these rows, and CreateView selects
				''' one by the parent's runtime type.
				''' </summary>
				Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation) 
					MyBase.New("ADRS_AKTIONBER", parentRow, relation)
				End Sub

				Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation) 
					MyBase.New("ADRS_AKTIONBER", parentRow, relation)
				End Sub

				''' <summary>
				''' The two AKTIONBER-typed overloads let this view also be built as a child of
				''' another AKTIONBER row, matching the last two branches of CreateView.
				''' </summary>
				Public Sub New(ByVal parentRow As AKTIONBERRowView, ByVal relation As ObroFen.Data.ModelRelation) 
					MyBase.New("ADRS_AKTIONBER", parentRow, relation)
				End Sub

				Public Sub New(ByVal parentRow As AKTIONBERTable.AKTIONBERRow, ByVal relation As ObroFen.Data.ModelRelation) 
					MyBase.New("ADRS_AKTIONBER", parentRow, relation)
				End Sub

			#End Region

			''' <summary>
			''' Builds the five view columns. The table's PKEY, REFPKEY and IDX columns get no view
			''' column, so AKTIONBERRowView cannot reach them.
			''' </summary>
			Protected Overrides Sub CreateColumns() 
				' The "AKTIONBER" entry must be an AKTIONBERTable, or DirectCast throws
				' InvalidCastException; the key equals the name the table passes to its base
				' constructor.
				Dim mt As AKTIONBERTable = DirectCast(_tables("AKTIONBER"), AKTIONBERTable)

				' become View-Column bound to an existent Table-Column  
				_AKTIONBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTIONBER_VALUE", mt.VALUEColumn, Nothing, Nothing)
				' Each column is added right after it is created, in the order VALUE, VALUEFIC,
				' VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB, with the same two Nothing arguments for
				' all five.
				Me.Columns.Add(_AKTIONBER_VALUEColumn)

				' become View-Column bound to an existent Table-Column  
				_AKTIONBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTIONBER_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
				Me.Columns.Add(_AKTIONBER_VALUEFICColumn)

				' become View-Column bound to an existent Table-Column  
				_AKTIONBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTIONBER_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
				Me.Columns.Add(_AKTIONBER_VALUEQMODEColumn)

				' become View-Column bound to an existent Table-Column  
				_AKTIONBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTIONBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
				Me.Columns.Add(_AKTIONBER_VALUEINFOCONDPARAMColumn)

				' become View-Column bound to an existent Table-Column  
				_AKTIONBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTIONBER_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
				Me.Columns.Add(_AKTIONBER_VALUEDBColumn)

			End Sub

			#Region "Public Properties" 

				''' <summary>
				''' Read-only accessors that AKTIONBERRowView uses to reach the bound columns; they
				''' return Nothing until CreateColumns has run.
				''' </summary>
				Public ReadOnly Property AKTIONBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
					Get
						Return _AKTIONBER_VALUEColumn
					End Get
				End Property
				Public ReadOnly Property AKTIONBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
					Get
						Return _AKTIONBER_VALUEFICColumn
					End Get
				End Property
				Public ReadOnly Property AKTIONBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
					Get
						Return _AKTIONBER_VALUEQMODEColumn
					End Get
				End Property
				Public ReadOnly Property AKTIONBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
					Get
						Return _AKTIONBER_VALUEINFOCONDPARAMColumn
					End Get
				End Property
				Public ReadOnly Property AKTIONBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
					Get
						Return _AKTIONBER_VALUEDBColumn
					End Get
				End Property
			#End Region


			#Region "create typed rowView and typed tableView" 

			''' <summary>
			''' Wraps a base row in a typed AKTIONBERRowView owned by this view; innerRow must be an
			''' AKTIONBERRow, otherwise DirectCast throws InvalidCastException.
			''' </summary>
			Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
				Return New AKTIONBERRowView(Me, DirectCast(innerRow, AKTIONBERTable.AKTIONBERRow))
			End Function

			''' <summary>
			''' Reports the typed row-view class, the same type that NewRow returns.
			''' </summary>
			Public Overrides ReadOnly Property RowType() As Global.System.Type
				Get
					Return GetType(AKTIONBERRowView)
				End Get
			End Property

			#End Region

		''' <summary>
		''' Table of AKTIONBER rows with eight typed columns. PKEY is flagged as primary key and
		''' filled for each new row by InitRow, while REFPKEY and IDX are stored alongside the five
		''' value columns.
		''' </summary>
		Public Class AKTIONBERTable 
				Inherits ObroFen.Data.Specialized.ModelTable

			#Region "Column-Property" 

				''' <summary>
				''' Public ReadOnly fields, assigned only in the two constructors; the view's
				''' CreateColumns and the typed row properties reach the columns through them.
				''' </summary>
				Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
				Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
				''' <summary>
				''' IDX is the only Integer column; all the others hold strings.
				''' </summary>
				Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
				Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
				Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
				Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
				Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
				Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			#End Region

			#Region "Constructors" 

				#Region "Constructor(InitVars)" 

				' Standard-Ctor(): erzeugt alle Columns und 
				' <<< initialisiert alle Variablen >>> 
				Protected Sub New() 
					' Name of Table: 
					MyBase.New("AKTIONBER")

					' alle typed Columns instantiieren, welche nicht ColumnTranslator erzeugt werden sollen
					PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True }
					REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
					IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
					VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
					VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
					VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
					VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
					VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

					' Columns zur Collection hinzufügen 
					AddColumns()

					' muss ganz zum Schluss stehen, da hier eine abgeleitete Funktion aufgerufen wird, welche evtl. ebenfalls hier initialisierte Member benötigt
					' (Stichwort: Zweistufig initialisierende Klassen)
					InitClass()

				End Sub

				''' <summary>
				''' Child-table constructor: it sets up the same columns as the parameterless one,
				''' but the base also receives the ADRS parent table.
				''' </summary>
				Public Sub New(ByVal parentTable As ADRSView.ADRSTable) 
					' Name of Table: 
					MyBase.New("AKTIONBER", DirectCast(parentTable, ObroFen.Data.Specialized.ModelTable))

					' alle typed Columns instantiieren, welche nicht ColumnTranslator erzeugt werden sollen
					PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True }
					REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
					IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
					VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
					VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
					VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
					VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
					VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

					' Columns zur Collection hinzufügen 
					AddColumns()

					' muss ganz zum Schluss stehen, da hier eine abgeleitete Funktion aufgerufen wird, welche evtl. ebenfalls hier initialisierte Member benötigt
					' (Stichwort: Zweistufig initialisierende Klassen)
					InitClass()

				End Sub
				#End Region
			
				#Region "Clone()" 

				''' <summary>
				''' Creates a fresh table through the protected parameterless constructor, so the
				''' new table gets its own column objects and no constructor-supplied parent table.
				''' It hands that table to the base InitClone and returns its result.
				''' </summary>
				Public Overrides Function Clone() As ObroFen.Data.ModelTable
					Return MyBase.InitClone(New AKTIONBERTable())
				End Function

				#End Region
			
				#Region "AddColumns()" 

				''' <summary>
				''' Registers the eight columns in declaration order. Both constructors call it only
				''' after every column field is assigned, so no field is still Nothing when it is
				''' added.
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
				#End Region

			#End Region

			#Region "create typed rowView" 

				''' <summary>
				''' Chooses the view for a parent row: Nothing gives a standalone view on this
				''' table, and each of the four known row types gives a child view bound through
				''' parentRelation.
				''' </summary>
				Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView 
					If parentRow Is Nothing Then
						Return New AKTIONBERView(Me)
					ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
						Return New AKTIONBERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
					ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
						Return New AKTIONBERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
					ElseIf TypeOf parentRow Is AKTIONBERView.AKTIONBERRowView Then
						Return New AKTIONBERView(DirectCast(parentRow, AKTIONBERView.AKTIONBERRowView), parentRelation)
					ElseIf TypeOf parentRow Is AKTIONBERView.AKTIONBERTable.AKTIONBERRow Then
						Return New AKTIONBERView(DirectCast(parentRow, AKTIONBERView.AKTIONBERTable.AKTIONBERRow), parentRelation)
					End If
					' Any other parent row type falls back to the base implementation, whose
					' result need not be an AKTIONBERView.
					Return MyBase.CreateView(parentRelation, parentRow)
				End Function

			#End Region
		
			''' <summary>
			''' Writes the row's RowIdentifier into PrimaryKeyColumn, and PKEY is the only column
			''' created here with IsPKey = True. A new row therefore has a key before the caller
			''' sets any value, and it returns the same row object.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Creates rows of the typed AKTIONBERRow class and passes each through InitRow, so
			''' every row made here starts with its key already assigned.
			''' </summary>
			Public Overrides Function [NewRow]() As ObroFen.Data.ModelRowBase
				Return InitRow(New AKTIONBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Global.System.Type
				Get
					Return GetType(AKTIONBERTable.AKTIONBERRow)
				End Get
			End Property

			''' <summary>
			''' Fixed table kind isP61, the same for every instance.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
				Get
					Return Global.PatConstants.enumTableKind.isP61
				End Get
			End Property

			#Region "TABLE-Row" 
			
			''' <summary>
			''' Typed row of AKTIONBERTable. Each property casts the row's container to
			''' AKTIONBERTable, so the row must belong to such a table, then reads or writes through
			''' the matching column field.
			''' </summary>
			Public Class AKTIONBERRow 
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As AKTIONBERTable)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' Setting PKEY replaces the value that InitRow copied from RowIdentifier when the
				''' row was created.
				''' </summary>
				Public Property PKEY() As String
					Get
						Return Me.[Get](Of System.String)(DirectCast(MyBase._container, AKTIONBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of System.String)(DirectCast(MyBase._container, AKTIONBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY() As String
					Get
						Return Me.[Get](Of System.String)(DirectCast(MyBase._container, AKTIONBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of System.String)(DirectCast(MyBase._container, AKTIONBERTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' IDX goes through Get and Set with Int32; every other property here uses String.
				''' </summary>
				Public Property IDX() As Integer
					Get
						Return Me.[Get](Of System.Int32)(DirectCast(MyBase._container, AKTIONBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.[Set](Of System.Int32)(DirectCast(MyBase._container, AKTIONBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE() As String
					Get
						Return Me.[Get](Of System.String)(DirectCast(MyBase._container, AKTIONBERTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of System.String)(DirectCast(MyBase._container, AKTIONBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC() As String
					Get
						Return Me.[Get](Of System.String)(DirectCast(MyBase._container, AKTIONBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of System.String)(DirectCast(MyBase._container, AKTIONBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE() As String
					Get
						Return Me.[Get](Of System.String)(DirectCast(MyBase._container, AKTIONBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of System.String)(DirectCast(MyBase._container, AKTIONBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.[Get](Of System.String)(DirectCast(MyBase._container, AKTIONBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of System.String)(DirectCast(MyBase._container, AKTIONBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB() As String
					Get
						Return Me.[Get](Of System.String)(DirectCast(MyBase._container, AKTIONBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of System.String)(DirectCast(MyBase._container, AKTIONBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class
			#End Region
		End Class

		#Region "RowView" 
		
		Partial Public Class AKTIONBERRowView 
			Inherits ObroFen.Data.ModelRowView


			''' <summary>
			''' Row-view properties read and write through the view's columns, which CreateColumns
			''' bound to table columns, so the container must be an AKTIONBERView. This property is
			''' displayed as "AKTIONBER_DESC" rather than under its own column suffix.
			''' </summary>
			<System.ComponentModel.DisplayName("AKTIONBER_DESC")> _
			Public Property AKTIONBER_VALUE() As String
				Get
					Return Me.[Get](Of System.String)(DirectCast(MyBase._container, AKTIONBERView).AKTIONBER_VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of System.String)(DirectCast(MyBase._container, AKTIONBERView).AKTIONBER_VALUEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("VALUEFIC")> _
			Public Property AKTIONBER_VALUEFIC() As String
				Get
					Return Me.[Get](Of System.String)(DirectCast(MyBase._container, AKTIONBERView).AKTIONBER_VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of System.String)(DirectCast(MyBase._container, AKTIONBERView).AKTIONBER_VALUEFICColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("VALUEQMODE")> _
			Public Property AKTIONBER_VALUEQMODE() As String
				Get
					Return Me.[Get](Of System.String)(DirectCast(MyBase._container, AKTIONBERView).AKTIONBER_VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of System.String)(DirectCast(MyBase._container, AKTIONBERView).AKTIONBER_VALUEQMODEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
			Public Property AKTIONBER_VALUEINFOCONDPARAM() As String
				Get
					Return Me.[Get](Of System.String)(DirectCast(MyBase._container, AKTIONBERView).AKTIONBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of System.String)(DirectCast(MyBase._container, AKTIONBERView).AKTIONBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUEDB is displayed under "AKTIONBER", the table's name. The other properties,
			''' apart from AKTIONBER_VALUE, display their plain column suffix.
			''' </summary>
			<System.ComponentModel.DisplayName("AKTIONBER")> _
			Public Property AKTIONBER_VALUEDB() As String
				Get
					Return Me.[Get](Of System.String)(DirectCast(MyBase._container, AKTIONBERView).AKTIONBER_VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of System.String)(DirectCast(MyBase._container, AKTIONBERView).AKTIONBER_VALUEDBColumn, value)
				End Set
			End Property

		End Class
		#End Region
	End Class
End Namespace
