' Defines the DIALOG data model on the ModelView/ModelTable base classes. DIALOGTable holds seven
' stored columns and builds three child tables, each linked to it by pairing its PKEY with the
' child's REFPKEY. DIALOGView wraps each stored column in a view column named with a DIALOG_
' prefix and turns every DIALOGRow into a DIALOGRowView. Every view constructor passes the name
' "DIALOG" to its base, and CreateColumns later reads the table stored under that key, so the view
' columns only exist after that step. DIALOGRow reaches its children through the index on REFPKEY,
' using its own PKEY as the key, and creates missing child rows on demand with fresh GUID keys.
' Because of this, reading Author or LastModifiedBy can add a row.
Option Strict On
Option Explicit On
Option Infer Off
Imports System.ComponentModel
Imports PatConstants
Imports PatConstants.PCConstants
Imports PatConstants.PCEnumerations
Imports ObroFen
Imports ObroFen.Interfaces
Imports ObroFen.Data
Imports ObroFen.Common
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Utility
Imports ObroFen.Data.Storages
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Collections.Generic
Imports ObroFen.Data.DataLinks

Namespace BaseTypes.PS.DIALOG
	Partial Public Class DIALOGView
		Inherits ObroFen.Data.Specialized.ModelView

#Region " Fields "
		''' <summary>
		''' View-level column wrappers over DIALOGTable's columns. These seven fields are assigned
		''' only in CreateColumns, so they stay Nothing until it runs, and the matching read-only
		''' properties return Nothing before then.
		''' </summary>
		Protected _DIALOG_BESCHREIBUNGColumn As ModelColumn(Of String, String)
		Protected _DIALOG_BEZEICHNUNGColumn As ModelColumn(Of String, String)
		Protected _DIALOG_COPYMODEColumn As ModelColumn(Of Int32, Int32)
		Protected _DIALOG_DLLColumn As ModelColumn(Of Byte(), Byte())
		Protected _DIALOG_DOMAINRESTRICTIONColumn As ModelColumn(Of Int32, Int32)
		Protected _DIALOG_ISSYSTEMColumn As ModelColumn(Of Int16, Int16)
		Protected _DIALOG_PKEYColumn As ModelColumn(Of String, String)
#End Region ' Fields

#Region " Construction "
		''' <summary>
		''' Convenience constructor. It builds a new DIALOGTable for the document, which also
		''' creates its three child tables and relations, and chains to the table-based constructor,
		''' so each call gets its own table instance.
		''' </summary>
		Public Sub New(ByVal document As DIALOGDocument)
			Me.New(New DIALOGTable(document))
		End Sub

		''' <summary>
		''' This constructor is used to construct the view that creates the dataset onto which this view is based
		''' </summary>
		''' <param name="mt">the passed table is used to link the data</param>
		''' <remarks>We want the generic class to exist without requiring the document</remarks>
		Public Sub New(ByVal mt As DIALOGTable)
			' "DIALOG" is the same key CreateColumns reads from _tables. If one is renamed without
			' the other, the lookup and cast in CreateColumns no longer line up.
			MyBase.New("DIALOG", mt)
		End Sub

		''' <summary>
		''' Called by maintable view construction in relation to a parent and by rowview.children
		''' </summary>
		''' <param name="relation">Identifies the rowview of the parent table underlying this view</param>
		Public Sub New(ByVal parentRow As DIALOGView.DIALOGRowView, ByVal relation As ObroFen.Data.ModelRelation)
			' Child-view constructor. The parent row view and the relation are passed unchanged to
			' the base constructor, and only the name "DIALOG" is fixed here.
			MyBase.New("DIALOG", parentRow, relation)
		End Sub

		''' <summary>
		''' Same as the previous overload, but it takes the parent as a raw DIALOGTable.DIALOGRow
		''' instead of its DIALOGRowView.
		''' </summary>
		Public Sub New(ByVal parentRow As DIALOGTable.DIALOGRow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("DIALOG", parentRow, relation)
		End Sub
#End Region ' construction

#Region " Initialialization on first display "
		''' <summary>
		''' Each view column wraps the matching DIALOGTable column under a DIALOG_-prefixed name,
		''' with both extra arguments passed as Nothing. The columns are added in alphabetical
		''' order, from BESCHREIBUNG through PKEY, which differs from the table's own order where
		''' PKEY comes first. DIALOGRowView goes through these fields, so its properties have no
		''' column to use until this has run.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			' CType on a reference type throws InvalidCastException if the entry stored under
			' "DIALOG" is not a DIALOGTable.
			Dim DIALOGTable As DIALOGTable = CType(_tables.Value("DIALOG"), DIALOGTable)
			Me._DIALOG_BESCHREIBUNGColumn = New ModelColumn(Of String, String)("DIALOG_BESCHREIBUNG", DIALOGTable.BESCHREIBUNGColumn, Nothing, Nothing)
			Me.Columns.Add(Me._DIALOG_BESCHREIBUNGColumn)
			Me._DIALOG_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("DIALOG_BEZEICHNUNG", DIALOGTable.BEZEICHNUNGColumn, Nothing, Nothing)
			Me.Columns.Add(Me._DIALOG_BEZEICHNUNGColumn)
			Me._DIALOG_COPYMODEColumn = New ModelColumn(Of Int32, Int32)("DIALOG_COPYMODE", DIALOGTable.COPYMODEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._DIALOG_COPYMODEColumn)
			Me._DIALOG_DLLColumn = New ModelColumn(Of Byte(), Byte())("DIALOG_DLL", DIALOGTable.DLLColumn, Nothing, Nothing)
			Me.Columns.Add(Me._DIALOG_DLLColumn)
			Me._DIALOG_DOMAINRESTRICTIONColumn = New ModelColumn(Of Int32, Int32)("DIALOG_DOMAINRESTRICTION", DIALOGTable.DOMAINRESTRICTIONColumn, Nothing, Nothing)
			Me.Columns.Add(Me._DIALOG_DOMAINRESTRICTIONColumn)
			Me._DIALOG_ISSYSTEMColumn = New ModelColumn(Of Int16, Int16)("DIALOG_ISSYSTEM", DIALOGTable.ISSYSTEMColumn, Nothing, Nothing)
			Me.Columns.Add(Me._DIALOG_ISSYSTEMColumn)
			Me._DIALOG_PKEYColumn = New ModelColumn(Of String, String)("DIALOG_PKEY", DIALOGTable.PKEYColumn, Nothing, Nothing)
			Me.Columns.Add(Me._DIALOG_PKEYColumn)
		End Sub

#End Region ' Initialialization on first display

#Region " Column Properties "

		''' <summary>
		''' Read-only accessors for the fields filled in CreateColumns; DIALOGRowView reaches every
		''' column through these properties rather than through the fields.
		''' </summary>
		Public ReadOnly Property DIALOG_BESCHREIBUNGColumn() As ModelColumn(Of String, String)
			Get
				Return Me._DIALOG_BESCHREIBUNGColumn
			End Get
		End Property

		Public ReadOnly Property DIALOG_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
			Get
				Return Me._DIALOG_BEZEICHNUNGColumn
			End Get
		End Property

		Public ReadOnly Property DIALOG_COPYMODEColumn() As ModelColumn(Of Int32, Int32)
			Get
				Return Me._DIALOG_COPYMODEColumn
			End Get
		End Property

		Public ReadOnly Property DIALOG_DLLColumn() As ModelColumn(Of Byte(), Byte())
			Get
				Return Me._DIALOG_DLLColumn
			End Get
		End Property

		Public ReadOnly Property DIALOG_DOMAINRESTRICTIONColumn() As ModelColumn(Of Int32, Int32)
			Get
				Return Me._DIALOG_DOMAINRESTRICTIONColumn
			End Get
		End Property

		Public ReadOnly Property DIALOG_ISSYSTEMColumn() As ModelColumn(Of Int16, Int16)
			Get
				Return Me._DIALOG_ISSYSTEMColumn
			End Get
		End Property

		Public ReadOnly Property DIALOG_PKEYColumn() As ModelColumn(Of String, String)
			Get
				Return Me._DIALOG_PKEYColumn
			End Get
		End Property

#End Region ' Column properties 

#Region " Specialized Functions "
#End Region ' Specialized Functions

#Region " Overrides "
		''' <inheritdoc />
		Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			' Wraps an inner row in a DIALOGRowView bound to this view. The CType requires the
			' inner row to be a DIALOGTable.DIALOGRow, as DIALOGTable.NewRow produces; any other
			' row type throws InvalidCastException here.
			Return New DIALOGView.DIALOGRowView(Me, CType(innerRow, DIALOGView.DIALOGTable.DIALOGRow))
		End Function

		''' <inheritdoc/>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				' Must stay in step with NewRow above: it reports the same DIALOGRowView type that
				' NewRow constructs.
				Return GetType(DIALOGView.DIALOGRowView)
			End Get
		End Property
#End Region ' Overrides

#Region " DIALOGTable "
		''' <summary>
		''' This class takes care of maintaining the underlying dataset
		''' </summary>
		Public Class DIALOGTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "
			''' <summary>
			''' PKEY is the only column flagged as key. The text and Byte() columns default to
			''' Nothing and the three integer columns default to 0, so a fresh row carries these
			''' values until it is written, apart from the key, which InitRow fills.
			''' </summary>
			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
			Public ReadOnly BESCHREIBUNGColumn As New ModelColumn(Of String)("BESCHREIBUNG", Nothing)
			Public ReadOnly DLLColumn As New ModelColumn(Of Byte())("DLL", Nothing)
			Public ReadOnly COPYMODEColumn As New ModelColumn(Of Int32)("COPYMODE", 0)
			Public ReadOnly DOMAINRESTRICTIONColumn As New ModelColumn(Of Int32)("DOMAINRESTRICTION", 0)
			Public ReadOnly ISSYSTEMColumn As New ModelColumn(Of Int16)("ISSYSTEM", 0)
#End Region ' Columns

#Region " New Instace "

			''' <summary>
			''' In this file only Clone uses this constructor. It adds the columns and calls
			''' InitClass, but unlike the document constructor it creates no child tables and no
			''' relations.
			''' </summary>
			Protected Sub New()
				MyBase.New("DIALOG")

				AddColumns()
				InitClass()
			End Sub
			Public Sub New(ByVal document As DIALOGDocument)
				' The order of steps matters. The columns must be added before the relations refer
				' to this table's "PKEY" column, and the child tables must exist before
				' CreateRelation looks up their "REFPKEY" columns by table name.
				MyBase.New("DIALOG", document)

				AddColumns()
				CreateChildTables()
				' Each relation pairs this table's PKEY with one child table's REFPKEY; all three
				' pass True as the fourth argument.
				CreateRelation("DIALOG_DIALOGST01", Columns.Column("PKEY"), Column("DIALOGST01", "REFPKEY"), True)
				CreateRelation("DIALOG_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
				CreateRelation("DIALOG_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
				InitClass()
			End Sub
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' Clone starts from the parameterless constructor, so the new instance begins with
				' only the seven columns; anything else copied into it is left to InitClone.
				Return InitClone(New DIALOGTable)
			End Function
			''' <summary>
			''' Adds the seven column fields in declaration order. The fields come from their
			''' initializers, so none is Nothing when both constructors call this right after
			''' MyBase.New.
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(PKEYColumn)
				Columns.Add(BEZEICHNUNGColumn)
				Columns.Add(BESCHREIBUNGColumn)
				Columns.Add(DLLColumn)
				Columns.Add(COPYMODEColumn)
				Columns.Add(DOMAINRESTRICTIONColumn)
				Columns.Add(ISSYSTEMColumn)
			End Sub
			''' <summary>
			''' Creates the three child tables with this table as their parent. The locals are never
			''' read afterwards; later code reaches the children only by name, through Column(...)
			''' in the constructor and GetSafeChildTableProperties in DIALOGRow. An override must
			''' still provide tables under the names DIALOGST01, USERDATZUIDBER and USERDATAENIDBER,
			''' because the relations expect them.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				Dim _uid As New DIALOGST01View.DIALOGST01Table(Me)
				Dim _auid As New DIALOGView.USERDATZUIDBERTable(Me)
				Dim _aaid As New DIALOGView.USERDATAENIDBERTable(Me)
			End Sub
#End Region ' New Instance

#Region " Initialialization "
			''' <inheritdoc />
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				' Both parentRelation and parentRow are ignored; the result is always a top-level
				' view over this table, the same as the DIALOGView(DIALOGTable) constructor gives.
				Return New DIALOGView(Me)
			End Function

			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' A new DIALOG row gets initialPrimaryKeyValue as its key. The two user-data child
				' tables below seed their key from the row's RowIdentifier instead.
				result([PrimaryKeyColumn]) = initialPrimaryKeyValue
				Return result
			End Function
#End Region ' Initialization

#Region " Overrides "
			''' <inheritdoc/>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				' Every row handed out passes through InitRow first, so its primary key column is
				' already filled when the caller receives it.
				Return InitRow(New DIALOGRow(Me))
			End Function
			''' <inheritdoc/>
			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(DIALOGRow)
				End Get
			End Property

			''' <inheritdoc/>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					' This table reports Standard, while both user-data child tables report
					' Aggregation.
					Return enumTableKind.Standard
				End Get
			End Property
#End Region ' Overrides

#Region " DIALOGRow "
			''' <summary>
			''' This represents the structure of a single datasetrow for the DIALOGView.DIALOGTable table
			''' </summary>
			Public Class DIALOGRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As DIALOGView.DIALOGTable)
					MyBase.New(table)
				End Sub

#Region " Content Properties "
				Public Property PKEY() As String
					Get
						' Every content property of DIALOGRow casts _container to DIALOGTable and
						' reads or writes through that table's column field. The value is then
						' converted with CType to the property's type, which is String here.
						Return CType([Get](CType(_container, DIALOGTable).PKEYColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, DIALOGTable).PKEYColumn, value)
					End Set
				End Property
				Public Property BEZEICHNUNG() As String
					Get
						Return CType([Get](CType(_container, DIALOGTable).BEZEICHNUNGColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, DIALOGTable).BEZEICHNUNGColumn, value)
					End Set
				End Property
				Public Property BESCHREIBUNG() As String
					Get
						Return CType([Get](CType(_container, DIALOGTable).BESCHREIBUNGColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, DIALOGTable).BESCHREIBUNGColumn, value)
					End Set
				End Property
				Public Property DLL() As Byte()
					Get
						Return CType([Get](CType(_container, DIALOGTable).DLLColumn), Byte())
					End Get
					Set(ByVal Value As Byte())
						[Set](CType(_container, DIALOGTable).DLLColumn, value)
					End Set
				End Property
				Public Property COPYMODE() As Int32
					Get
						Return CType([Get](CType(_container, DIALOGTable).COPYMODEColumn), Int32)
					End Get
					Set(ByVal Value As Int32)
						[Set](CType(_container, DIALOGTable).COPYMODEColumn, value)
					End Set
				End Property
				Public Property DOMAINRESTRICTION() As Int32
					Get
						Return CType([Get](CType(_container, DIALOGTable).DOMAINRESTRICTIONColumn), Int32)
					End Get
					Set(ByVal Value As Int32)
						[Set](CType(_container, DIALOGTable).DOMAINRESTRICTIONColumn, value)
					End Set
				End Property
				Public Property ISSYSTEM() As Int16
					Get
						Return CType([Get](CType(_container, DIALOGTable).ISSYSTEMColumn), Int16)
					End Get
					Set(ByVal Value As Int16)
						[Set](CType(_container, DIALOGTable).ISSYSTEMColumn, value)
					End Set
				End Property
#End Region ' content properties

#Region " Relational Properties "
				''' <summary>
				''' Access the child rows of table DIALOGST01 of this row
				''' </summary>
				''' <remarks>The specified row will be created if it does not yet exist</remarks>
				Default Public ReadOnly Property DIALOGST01_Row(ByVal rowIndex As Int32, Optional ByVal ensureRow As Boolean = False) As DIALOGST01View.DIALOGST01Table.DIALOGST01Row
					Get
						' Returns the child at position rowIndex among the DIALOGST01 rows stored
						' under this row's PKEY. If that position exists, the existing row is
						' returned. If not, rows are appended only when ensureRow is True; when it
						' is False the result stays Nothing, despite the remark above. As the
						' Default property it is reached as row(i) or row(i, True).
						Dim result As DIALOGST01View.DIALOGST01Table.DIALOGST01Row = Nothing
						' Looks the child table up by the name "DIALOGST01"; the cast throws
						' InvalidCastException if a table of another type is stored under that
						' name.
						Dim table As DIALOGST01View.DIALOGST01Table = CType(GetSafeChildTableProperties("DIALOGST01"), DIALOGST01View.DIALOGST01Table)
						' The rows come from the index built on REFPKEYColumn, keyed by this row's
						' PKEY. rowIndex is a position in this collection, and IDX is written only
						' for rows created below.
						Dim dataRows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
						If dataRows.Count > rowIndex Then
							result = CType(dataRows(rowIndex), DIALOGST01View.DIALOGST01Table.DIALOGST01Row)
						ElseIf ensureRow Then
							' Each pass creates one child with a new GUID key in format "N" (32
							' hex digits, no hyphens), points its REFPKEY at this row, sets IDX to
							' the current count and adds it. The loop rereads dataRows.Count, so
							' it ends only once the collection reflects the added rows. For
							' example, assuming it does, with 1 existing child and rowIndex 2 it
							' adds rows with IDX 1 and 2 and returns the second, now at position
							' 2.
							Do
								result = CType(table.NewRow(), DIALOGST01View.DIALOGST01Table.DIALOGST01Row)
								result.PKEY = Guid.NewGuid().ToString("N")
								result.REFPKEY = PKEY
								result.IDX = dataRows.Count

								table.AddRow(result)
							Loop While dataRows.Count <= rowIndex

						End If

						' The result is Nothing only when the position is missing and ensureRow is
						' False.
						Return result
					End Get
				End Property

				''' <summary>
				''' Access the child rows of table DIALOGST01 of this row
				''' </summary>
				''' <remarks>Call DIALOGST01_Row on the returned collection to get the row you need</remarks>
				Public ReadOnly Property DIALOGST01_Rows() As IEnumerable(Of DIALOGST01View.DIALOGST01Table.DIALOGST01Row)
					Get
						' Unlike DIALOGST01_Row, this never creates rows; it only exposes the
						' children already indexed under this row's PKEY, typed as DIALOGST01Row.
						Dim table As DIALOGST01View.DIALOGST01Table = CType(GetSafeChildTableProperties("DIALOGST01"), DIALOGST01View.DIALOGST01Table)
						Return table.IndexContainer.GetIndex((New ModelColumn() {table.REFPKEYColumn})).Rows(PKEY).AsEnumerable(Of DIALOGST01View.DIALOGST01Table.DIALOGST01Row)
					End Get
				End Property

				''' <summary>
				''' Access the child row of table USERDATZUIDBER of this row
				''' </summary>
				''' <remarks>The specified row will be created if it does not yet exist</remarks>
				Public ReadOnly Property USERDATZUIDBER_Row() As DIALOGView.USERDATZUIDBERTable.USERDATZUIDBERRow
					Get
						' Returns this row's single USERDATZUIDBER child: the first row indexed
						' under its PKEY if there is one, otherwise a newly added row. There is no
						' ensureRow switch here, so every read can add a child row, including
						' reads through Author and Author_DESC.
						Dim result As DIALOGView.USERDATZUIDBERTable.USERDATZUIDBERRow = Nothing
						Dim table As DIALOGView.USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), DIALOGView.USERDATZUIDBERTable)
						Dim dataRows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
						If dataRows.Count <> 0 Then
							result = CType(dataRows(0), DIALOGView.USERDATZUIDBERTable.USERDATZUIDBERRow)
						Else
							' NewRow has already set PKEY to the RowIdentifier in InitRow; here it
							' is overwritten with a fresh GUID string, and REFPKEY ties the row to
							' this parent. IDX is not set, so it keeps whatever the new row
							' already holds.
							result = CType(table.NewRow(), DIALOGView.USERDATZUIDBERTable.USERDATZUIDBERRow)
							result.PKEY = Guid.NewGuid().ToString("N")
							result.REFPKEY = PKEY
							table.AddRow(result)
						End If
						Return result
					End Get
				End Property

				''' <summary>
				''' Author is stored in the USERDATZUIDBER child row; the getter returns that row's
				''' VALUEDB and adds the child if it is missing.
				''' </summary>
				Public Property Author() As String
					Get
						Return USERDATZUIDBER_Row.VALUEDB
					End Get
					Set(Value As String)
						With USERDATZUIDBER_Row
							' The setter writes only when Compare.String reports the stored
							' VALUEDB and the new value as different, and then it writes the same
							' string to both VALUEDB and VALUE. When the two compare equal, VALUE
							' is left as it was, even if it differs from VALUEDB.
							If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				Public ReadOnly Property Author_DESC() As String
					Get
						' Returns VALUE rather than VALUEDB. The two match after a changing Author
						' set, but they can differ if the child row was written another way.
						Return USERDATZUIDBER_Row.VALUE
					End Get
				End Property


				''' <summary>
				''' Access the child row of table USERDATAENIDBER of this row
				''' </summary>
				''' <remarks>The specified row will be created if it does not yet exist</remarks>
				Public ReadOnly Property USERDATAENIDBER_Row() As DIALOGView.USERDATAENIDBERTable.USERDATAENIDBERRow
					Get
						' Same pattern as USERDATZUIDBER_Row, but against the USERDATAENIDBER
						' table: it returns the first existing child under this PKEY, or else adds
						' one with a GUID key and REFPKEY set, leaving IDX unset.
						Dim result As DIALOGView.USERDATAENIDBERTable.USERDATAENIDBERRow = Nothing
						Dim table As DIALOGView.USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), DIALOGView.USERDATAENIDBERTable)
						Dim dataRows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
						If dataRows.Count <> 0 Then
							result = CType(dataRows(0), DIALOGView.USERDATAENIDBERTable.USERDATAENIDBERRow)
						Else
							result = CType(table.NewRow(), DIALOGView.USERDATAENIDBERTable.USERDATAENIDBERRow)
							result.PKEY = Guid.NewGuid().ToString("N")
							result.REFPKEY = PKEY
							table.AddRow(result)
						End If
						Return result
					End Get
				End Property

				''' <summary>
				''' LastModifiedBy mirrors Author, but over the USERDATAENIDBER child. It reads
				''' VALUEDB and, when the value changes, writes both VALUEDB and VALUE.
				''' </summary>
				Public Property LastModifiedBy() As String
					Get
						Return USERDATAENIDBER_Row.VALUEDB
					End Get
					Set(Value As String)
						With USERDATAENIDBER_Row
							If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				Public ReadOnly Property LastModifiedBy_DESC() As String
					Get
						' Returns VALUE, which tracks VALUEDB only for values written through the
						' LastModifiedBy setter.
						Return USERDATAENIDBER_Row.VALUE
					End Get
				End Property

#End Region ' Relational Properties

			End Class
#End Region ' DIALOGRow

		End Class
#End Region ' DIALOGTable

#Region " USERDATZUIDBERTable "
		''' <summary>
		''' This class takes care of maintaining the underlying dataset
		''' </summary>
		Public Class USERDATZUIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "
			''' <summary>
			''' PKEY is the key column. REFPKEY holds the parent DIALOG row's PKEY and is the column
			''' the DIALOGRow accessors index on. IDX defaults to 0, and the ID and VALUE groups are
			''' plain strings defaulting to Nothing.
			''' </summary>
			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0)
			Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
			Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
			Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
			Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
			Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
#End Region ' Columns

#Region " New Instace "

			''' <summary>
			''' Parentless constructor used by Clone; the public overload below receives the
			''' DIALOGTable passed in by CreateChildTables.
			''' </summary>
			Protected Sub New()
				MyBase.New("USERDATZUIDBER")

				AddColumns()
				InitClass()
			End Sub
			Public Sub New(ByVal parentTable As DIALOGView.DIALOGTable)
				' In this file the only caller is DIALOGTable.CreateChildTables, which passes
				' itself as parentTable.
				MyBase.New("USERDATZUIDBER", parentTable)

				AddColumns()
				InitClass()
			End Sub
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New USERDATZUIDBERTable)
			End Function
			''' <summary>
			''' Adds the thirteen column fields in declaration order; USERDATAENIDBERTable uses
			''' exactly the same list and order.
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
#End Region ' New Instance

#Region " Initialialization "

			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Seeds PKEY with the row's RowIdentifier. The DIALOGRow accessors replace it with
				' a GUID string before AddRow, so the seed survives only for rows that other code
				' creates through NewRow.
				result([PrimaryKeyColumn]) = result.RowIdentifier


				Return result
			End Function

#End Region ' Initialization

#Region " Overrides "
			''' <inheritdoc/>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				' Every new row passes through InitRow before the caller receives it, so its key
				' column is never left at the Nothing default.
				Return InitRow(New USERDATZUIDBERRow(Me))
			End Function
			''' <inheritdoc/>
			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(USERDATZUIDBERRow)
				End Get
			End Property

			''' <inheritdoc/>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					' Both user-data child tables report Aggregation, unlike the Standard DIALOG
					' table.
					Return enumTableKind.Aggregation
				End Get
			End Property
#End Region ' Overrides

#Region " USERDATZUIDBERRow "
			''' <summary>
			''' This represents the structure of a single datasetrow for the DIALOGView.USERDATZUIDBERTable table
			''' </summary>
			Public Class USERDATZUIDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As DIALOGView.USERDATZUIDBERTable)
					MyBase.New(table)
				End Sub

#Region " Content Properties "
				Public Property PKEY() As String
					Get
						' Each content property casts _container to USERDATZUIDBERTable and reads
						' or writes through that table's column field.
						Return CType([Get](CType(_container, USERDATZUIDBERTable).PKEYColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEY() As String
					Get
						Return CType([Get](CType(_container, USERDATZUIDBERTable).REFPKEYColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property IDX() As Int32
					Get
						Return CType([Get](CType(_container, USERDATZUIDBERTable).IDXColumn), Int32)
					End Get
					Set(ByVal Value As Int32)
						[Set](CType(_container, USERDATZUIDBERTable).IDXColumn, value)
					End Set
				End Property
				Public Property ID() As String
					Get
						Return CType([Get](CType(_container, USERDATZUIDBERTable).IDColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDColumn, value)
					End Set
				End Property
				Public Property IDFIC() As String
					Get
						Return CType([Get](CType(_container, USERDATZUIDBERTable).IDFICColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
					End Set
				End Property
				Public Property IDQMODE() As String
					Get
						Return CType([Get](CType(_container, USERDATZUIDBERTable).IDQMODEColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
					End Set
				End Property
				Public Property IDINFOCONDPARAM() As String
					Get
						Return CType([Get](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property IDDB() As String
					Get
						Return CType([Get](CType(_container, USERDATZUIDBERTable).IDDBColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
					End Set
				End Property
				Public Property VALUE() As String
					Get
						Return CType([Get](CType(_container, USERDATZUIDBERTable).VALUEColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return CType([Get](CType(_container, USERDATZUIDBERTable).VALUEFICColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return CType([Get](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return CType([Get](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				''' <summary>
				''' DIALOGRow.Author reads and compares VALUEDB, while Author_DESC returns VALUE
				''' from the neighbouring property.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return CType([Get](CType(_container, USERDATZUIDBERTable).VALUEDBColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
					End Set
				End Property
#End Region ' content properties

#Region " Relational Properties "
#End Region ' Relational Properties

			End Class
#End Region ' USERDATZUIDBERRow

		End Class
#End Region ' USERDATZUIDBERTable

#Region " USERDATAENIDBERTable "
		''' <summary>
		''' This class takes care of maintaining the underlying dataset
		''' </summary>
		Public Class USERDATAENIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "
			''' <summary>
			''' Same column layout and defaults as USERDATZUIDBERTable; in DIALOGRow this table
			''' backs LastModifiedBy and LastModifiedBy_DESC.
			''' </summary>
			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0)
			Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
			Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
			Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
			Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
			Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
#End Region ' Columns

#Region " New Instace "

			''' <summary>
			''' Parentless constructor used only by Clone in this file.
			''' </summary>
			Protected Sub New()
				MyBase.New("USERDATAENIDBER")

				AddColumns()
				InitClass()
			End Sub
			''' <summary>
			''' Created by DIALOGTable.CreateChildTables with that table as its parent.
			''' </summary>
			Public Sub New(ByVal parentTable As DIALOGView.DIALOGTable)
				MyBase.New("USERDATAENIDBER", parentTable)

				AddColumns()
				InitClass()
			End Sub
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New USERDATAENIDBERTable)
			End Function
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
#End Region ' New Instance

#Region " Initialialization "

			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Same RowIdentifier seed as in the other user-data table; USERDATAENIDBER_Row
				' overwrites it with a GUID string before adding the row.
				result([PrimaryKeyColumn]) = result.RowIdentifier


				Return result
			End Function

#End Region ' Initialization

#Region " Overrides "
			''' <inheritdoc/>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New USERDATAENIDBERRow(Me))
			End Function
			''' <inheritdoc/>
			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(USERDATAENIDBERRow)
				End Get
			End Property

			''' <inheritdoc/>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					' Reported as Aggregation, like USERDATZUIDBERTable.
					Return enumTableKind.Aggregation
				End Get
			End Property
#End Region ' Overrides

#Region " USERDATAENIDBERRow "
			''' <summary>
			''' This represents the structure of a single datasetrow for the DIALOGView.USERDATAENIDBERTable table
			''' </summary>
			Public Class USERDATAENIDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As DIALOGView.USERDATAENIDBERTable)
					MyBase.New(table)
				End Sub

#Region " Content Properties "
				Public Property PKEY() As String
					Get
						' Content properties cast _container to USERDATAENIDBERTable and use its
						' column fields.
						Return CType([Get](CType(_container, USERDATAENIDBERTable).PKEYColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEY() As String
					Get
						Return CType([Get](CType(_container, USERDATAENIDBERTable).REFPKEYColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property IDX() As Int32
					Get
						Return CType([Get](CType(_container, USERDATAENIDBERTable).IDXColumn), Int32)
					End Get
					Set(ByVal Value As Int32)
						[Set](CType(_container, USERDATAENIDBERTable).IDXColumn, value)
					End Set
				End Property
				Public Property ID() As String
					Get
						Return CType([Get](CType(_container, USERDATAENIDBERTable).IDColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDColumn, value)
					End Set
				End Property
				Public Property IDFIC() As String
					Get
						Return CType([Get](CType(_container, USERDATAENIDBERTable).IDFICColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
					End Set
				End Property
				Public Property IDQMODE() As String
					Get
						Return CType([Get](CType(_container, USERDATAENIDBERTable).IDQMODEColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
					End Set
				End Property
				Public Property IDINFOCONDPARAM() As String
					Get
						Return CType([Get](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property IDDB() As String
					Get
						Return CType([Get](CType(_container, USERDATAENIDBERTable).IDDBColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
					End Set
				End Property
				Public Property VALUE() As String
					Get
						Return CType([Get](CType(_container, USERDATAENIDBERTable).VALUEColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return CType([Get](CType(_container, USERDATAENIDBERTable).VALUEFICColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return CType([Get](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return CType([Get](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				''' <summary>
				''' VALUEDB feeds LastModifiedBy and its change check; VALUE feeds
				''' LastModifiedBy_DESC.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return CType([Get](CType(_container, USERDATAENIDBERTable).VALUEDBColumn), String)
					End Get
					Set(ByVal Value As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
					End Set
				End Property
#End Region ' content properties

#Region " Relational Properties "
#End Region ' Relational Properties

			End Class
#End Region ' USERDATAENIDBERRow

		End Class
#End Region ' USERDATAENIDBERTable

#Region " DIALOGRowView "
		''' <summary>
		''' This represents the datasetrow for the 'DIALOG' view
		''' </summary>
		Partial Public Class DIALOGRowView
			Inherits ObroFen.Data.ModelRowView

#Region " Properties "
			''' <summary>
			''' Each DIALOGRowView property casts _container to DIALOGView, takes that view's
			''' DIALOG_ column and converts it to the single-type ModelColumn form before reading or
			''' writing. Each property therefore depends on CreateColumns having run on the owning
			''' view. The DisplayName attribute shows the stored column name without the prefix, so
			''' DIALOG_BESCHREIBUNG is shown as BESCHREIBUNG.
			''' </summary>
			<DisplayName("BESCHREIBUNG")>
			Public Property DIALOG_BESCHREIBUNG() As String
				Get
					Return [Get](CType(CType(Me._container, DIALOGView).DIALOG_BESCHREIBUNGColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](CType(CType(Me._container, DIALOGView).DIALOG_BESCHREIBUNGColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("BEZEICHNUNG")>
			Public Property DIALOG_BEZEICHNUNG() As String
				Get
					Return [Get](CType(CType(Me._container, DIALOGView).DIALOG_BEZEICHNUNGColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](CType(CType(Me._container, DIALOGView).DIALOG_BEZEICHNUNGColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("COPYMODE")>
			Public Property DIALOG_COPYMODE() As Int32
				Get
					Return [Get](CType(CType(Me._container, DIALOGView).DIALOG_COPYMODEColumn, ModelColumn(Of Int32)))
				End Get
				Set(ByVal value As Int32)
					[Set](CType(CType(Me._container, DIALOGView).DIALOG_COPYMODEColumn, ModelColumn(Of Int32)), value)
				End Set
			End Property

			<DisplayName("DLL")>
			Public Property DIALOG_DLL() As Byte()
				Get
					Return [Get](CType(CType(Me._container, DIALOGView).DIALOG_DLLColumn, ModelColumn(Of Byte())))
				End Get
				Set(ByVal value As Byte())
					[Set](CType(CType(Me._container, DIALOGView).DIALOG_DLLColumn, ModelColumn(Of Byte())), value)
				End Set
			End Property

			<DisplayName("DOMAINRESTRICTION")>
			Public Property DIALOG_DOMAINRESTRICTION() As Int32
				Get
					Return [Get](CType(CType(Me._container, DIALOGView).DIALOG_DOMAINRESTRICTIONColumn, ModelColumn(Of Int32)))
				End Get
				Set(ByVal value As Int32)
					[Set](CType(CType(Me._container, DIALOGView).DIALOG_DOMAINRESTRICTIONColumn, ModelColumn(Of Int32)), value)
				End Set
			End Property

			<DisplayName("ISSYSTEM")>
			Public Property DIALOG_ISSYSTEM() As Int16
				Get
					Return [Get](CType(CType(Me._container, DIALOGView).DIALOG_ISSYSTEMColumn, ModelColumn(Of Int16)))
				End Get
				Set(ByVal value As Int16)
					[Set](CType(CType(Me._container, DIALOGView).DIALOG_ISSYSTEMColumn, ModelColumn(Of Int16)), value)
				End Set
			End Property

			''' <summary>
			''' DIALOG_PKEY is writable. Its view column wraps DIALOGTable.PKEYColumn, which is also
			''' the column whose value DIALOGRow uses as the index key when finding its child rows.
			''' </summary>
			<DisplayName("PKEY")>
			Public Property DIALOG_PKEY() As String
				Get
					Return [Get](CType(CType(Me._container, DIALOGView).DIALOG_PKEYColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](CType(CType(Me._container, DIALOGView).DIALOG_PKEYColumn, ModelColumn(Of String)), value)
				End Set
			End Property
#End Region ' Properties

		End Class
#End Region ' DIALOGRowView

	End Class
End Namespace
