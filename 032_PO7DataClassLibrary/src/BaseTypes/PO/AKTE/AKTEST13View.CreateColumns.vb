' Builds the column set of AKTEST13View by wrapping columns of twelve typed tables in ModelColumn
' objects. CreateColumns first fetches every table from _tables by its string key, then works
' through one group per table: it constructs a ModelColumn for each source column, stores it in a
' field of the class and adds it to Columns. Each view column is named by joining the table key
' and the source property name (minus its Column suffix) with an underscore. The groups run in a
' fixed sequence: AKTEST13, ERFID, ERFVIELZW1 to ERFVIELZW5, then ERFVIELZW1INFCPAR to
' ERFVIELZW5INFCPAR. That sequence yields 75 columns in all: 5 Decimal, then 70 String.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Normalization
Imports ObroFen.Persistence

Imports PO7DataClassLibrary.BaseTypes.PO.AKTE
Imports PO7DataClassLibrary.BaseTypes.PO.AVA
Imports PO7DataClassLibrary.BaseTypes.PO.ERFID

Namespace BaseTypes.PO.AKTE

	Partial Class AKTEST13View
		Inherits ObroFen.Data.Specialized.ModelView

#Region "Column Creation"

		''' <summary>
		''' Runs in two phases: all twelve table lookups happen before any column is built, and then
		''' the groups are built one after another. Within a group, every ModelColumn is constructed
		''' before the first Columns.Add call for that group. So if a constructor throws, that group
		''' has no entries in Columns, while the groups before it are already added.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			' Each key string must match the key the table is stored under in _tables, and the
			' stored object must fit the declared table type. The typed local is what exposes
			' properties such as BETEILColumn below. If a lookup yields Nothing, the first
			' property access on that local throws NullReferenceException, and at that point
			' earlier groups are already in Columns.
			Dim AKTEST13 As AKTEST13View.AKTEST13Table = _tables.Value("AKTEST13")
			Dim ERFID As AKTEST13View.ERFIDTable = _tables.Value("ERFID")
			Dim ERFVIELZW1 As AKTEST13View.ERFVIELZW1Table = _tables.Value("ERFVIELZW1")
			Dim ERFVIELZW2 As AKTEST13View.ERFVIELZW2Table = _tables.Value("ERFVIELZW2")
			Dim ERFVIELZW3 As AKTEST13View.ERFVIELZW3Table = _tables.Value("ERFVIELZW3")
			Dim ERFVIELZW4 As AKTEST13View.ERFVIELZW4Table = _tables.Value("ERFVIELZW4")
			Dim ERFVIELZW5 As AKTEST13View.ERFVIELZW5Table = _tables.Value("ERFVIELZW5")
			' The five INFCPAR tables supply three more source properties each (VALUE1, VALUE2,
			' VALUE3) than ERFID and the ERFVIELZW tables. That is why their groups below have
			' eight columns instead of five.
			Dim ERFVIELZW1INFCPAR As AKTEST13View.ERFVIELZW1INFCPARTable = _tables.Value("ERFVIELZW1INFCPAR")
			Dim ERFVIELZW2INFCPAR As AKTEST13View.ERFVIELZW2INFCPARTable = _tables.Value("ERFVIELZW2INFCPAR")
			Dim ERFVIELZW3INFCPAR As AKTEST13View.ERFVIELZW3INFCPARTable = _tables.Value("ERFVIELZW3INFCPAR")
			Dim ERFVIELZW4INFCPAR As AKTEST13View.ERFVIELZW4INFCPARTable = _tables.Value("ERFVIELZW4INFCPAR")
			Dim ERFVIELZW5INFCPAR As AKTEST13View.ERFVIELZW5INFCPARTable = _tables.Value("ERFVIELZW5INFCPAR")

			' AKTEST13 is the only group typed Of Decimal, Decimal and the only one passing 0D as
			' the last constructor argument; all string groups pass Nothing there. Naming example:
			' BETEILColumn of the table under key AKTEST13 becomes the view column
			' AKTEST13_BETEIL.
			_AKTEST13_BETEILColumn = New ModelColumn(Of Decimal, Decimal)("AKTEST13_BETEIL", AKTEST13.BETEILColumn, Nothing, 0D)
			_AKTEST13_ANTFAK1Column = New ModelColumn(Of Decimal, Decimal)("AKTEST13_ANTFAK1", AKTEST13.ANTFAK1Column, Nothing, 0D)
			_AKTEST13_ANTFAK2Column = New ModelColumn(Of Decimal, Decimal)("AKTEST13_ANTFAK2", AKTEST13.ANTFAK2Column, Nothing, 0D)
			_AKTEST13_ANTFAK3Column = New ModelColumn(Of Decimal, Decimal)("AKTEST13_ANTFAK3", AKTEST13.ANTFAK3Column, Nothing, 0D)
			_AKTEST13_ANTEILColumn = New ModelColumn(Of Decimal, Decimal)("AKTEST13_ANTEIL", AKTEST13.ANTEILColumn, Nothing, 0D)
			' The Add calls follow the construction order, BETEIL through ANTEIL, so these are the
			' first five columns this method adds.
			Columns.Add(_AKTEST13_BETEILColumn)
			Columns.Add(_AKTEST13_ANTFAK1Column)
			Columns.Add(_AKTEST13_ANTFAK2Column)
			Columns.Add(_AKTEST13_ANTFAK3Column)
			Columns.Add(_AKTEST13_ANTEILColumn)

			' ERFID and every ERFVIELZW table expose the same five source properties in the same
			' order, so these six groups differ only in the table local and the name prefix.
			' Adding a property to this pattern means a field, a constructor call and an Add call
			' in each of the six groups.
			_ERFID_VALUEColumn = New ModelColumn(Of String, String)("ERFID_VALUE", ERFID.VALUEColumn, Nothing, Nothing)
			_ERFID_VALUEFICColumn = New ModelColumn(Of String, String)("ERFID_VALUEFIC", ERFID.VALUEFICColumn, Nothing, Nothing)
			_ERFID_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERFID_VALUEQMODE", ERFID.VALUEQMODEColumn, Nothing, Nothing)
			_ERFID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERFID_VALUEINFOCONDPARAM", ERFID.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			_ERFID_VALUEDBColumn = New ModelColumn(Of String, String)("ERFID_VALUEDB", ERFID.VALUEDBColumn, Nothing, Nothing)
			' After these Add calls, this method has added 10 columns: 5 from AKTEST13 and 5 from
			' ERFID.
			Columns.Add(_ERFID_VALUEColumn)
			Columns.Add(_ERFID_VALUEFICColumn)
			Columns.Add(_ERFID_VALUEQMODEColumn)
			Columns.Add(_ERFID_VALUEINFOCONDPARAMColumn)
			Columns.Add(_ERFID_VALUEDBColumn)

			' ERFVIELZW1 to ERFVIELZW5 repeat the ERFID pattern, and the digit appears in both the
			' _tables key and the name prefix. For example, ERFVIELZW1.VALUEColumn becomes
			' ERFVIELZW1_VALUE, which stays distinct from ERFID_VALUE and ERFVIELZW2_VALUE.
			_ERFVIELZW1_VALUEColumn = New ModelColumn(Of String, String)("ERFVIELZW1_VALUE", ERFVIELZW1.VALUEColumn, Nothing, Nothing)
			_ERFVIELZW1_VALUEFICColumn = New ModelColumn(Of String, String)("ERFVIELZW1_VALUEFIC", ERFVIELZW1.VALUEFICColumn, Nothing, Nothing)
			_ERFVIELZW1_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERFVIELZW1_VALUEQMODE", ERFVIELZW1.VALUEQMODEColumn, Nothing, Nothing)
			_ERFVIELZW1_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERFVIELZW1_VALUEINFOCONDPARAM", ERFVIELZW1.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			_ERFVIELZW1_VALUEDBColumn = New ModelColumn(Of String, String)("ERFVIELZW1_VALUEDB", ERFVIELZW1.VALUEDBColumn, Nothing, Nothing)
			' Each field assigned above holds the same object that is passed to Columns.Add. Code
			' that reads the field and code that finds the column through Columns therefore work
			' with one instance.
			Columns.Add(_ERFVIELZW1_VALUEColumn)
			Columns.Add(_ERFVIELZW1_VALUEFICColumn)
			Columns.Add(_ERFVIELZW1_VALUEQMODEColumn)
			Columns.Add(_ERFVIELZW1_VALUEINFOCONDPARAMColumn)
			Columns.Add(_ERFVIELZW1_VALUEDBColumn)

			' When copying a block to make the next one, the digit has to change in three places
			' together: the table local on the source side, the name string and the field. A
			' leftover ERFVIELZW1 in any of them would bind the wrong source or repeat a name.
			_ERFVIELZW2_VALUEColumn = New ModelColumn(Of String, String)("ERFVIELZW2_VALUE", ERFVIELZW2.VALUEColumn, Nothing, Nothing)
			_ERFVIELZW2_VALUEFICColumn = New ModelColumn(Of String, String)("ERFVIELZW2_VALUEFIC", ERFVIELZW2.VALUEFICColumn, Nothing, Nothing)
			_ERFVIELZW2_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERFVIELZW2_VALUEQMODE", ERFVIELZW2.VALUEQMODEColumn, Nothing, Nothing)
			_ERFVIELZW2_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERFVIELZW2_VALUEINFOCONDPARAM", ERFVIELZW2.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			_ERFVIELZW2_VALUEDBColumn = New ModelColumn(Of String, String)("ERFVIELZW2_VALUEDB", ERFVIELZW2.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_ERFVIELZW2_VALUEColumn)
			Columns.Add(_ERFVIELZW2_VALUEFICColumn)
			Columns.Add(_ERFVIELZW2_VALUEQMODEColumn)
			Columns.Add(_ERFVIELZW2_VALUEINFOCONDPARAMColumn)
			Columns.Add(_ERFVIELZW2_VALUEDBColumn)

			' ERFVIELZW3 follows the same five-property order, VALUE, VALUEFIC, VALUEQMODE,
			' VALUEINFOCONDPARAM, VALUEDB, for both construction and Add.
			_ERFVIELZW3_VALUEColumn = New ModelColumn(Of String, String)("ERFVIELZW3_VALUE", ERFVIELZW3.VALUEColumn, Nothing, Nothing)
			_ERFVIELZW3_VALUEFICColumn = New ModelColumn(Of String, String)("ERFVIELZW3_VALUEFIC", ERFVIELZW3.VALUEFICColumn, Nothing, Nothing)
			_ERFVIELZW3_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERFVIELZW3_VALUEQMODE", ERFVIELZW3.VALUEQMODEColumn, Nothing, Nothing)
			_ERFVIELZW3_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERFVIELZW3_VALUEINFOCONDPARAM", ERFVIELZW3.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			_ERFVIELZW3_VALUEDBColumn = New ModelColumn(Of String, String)("ERFVIELZW3_VALUEDB", ERFVIELZW3.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_ERFVIELZW3_VALUEColumn)
			Columns.Add(_ERFVIELZW3_VALUEFICColumn)
			Columns.Add(_ERFVIELZW3_VALUEQMODEColumn)
			Columns.Add(_ERFVIELZW3_VALUEINFOCONDPARAMColumn)
			Columns.Add(_ERFVIELZW3_VALUEDBColumn)

			' Counting the Add calls in order, ERFVIELZW4_VALUEDB is the 30th column this method
			' adds: 5 AKTEST13 columns, 5 ERFID columns, then 4 × 5 ERFVIELZW columns.
			_ERFVIELZW4_VALUEColumn = New ModelColumn(Of String, String)("ERFVIELZW4_VALUE", ERFVIELZW4.VALUEColumn, Nothing, Nothing)
			_ERFVIELZW4_VALUEFICColumn = New ModelColumn(Of String, String)("ERFVIELZW4_VALUEFIC", ERFVIELZW4.VALUEFICColumn, Nothing, Nothing)
			_ERFVIELZW4_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERFVIELZW4_VALUEQMODE", ERFVIELZW4.VALUEQMODEColumn, Nothing, Nothing)
			_ERFVIELZW4_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERFVIELZW4_VALUEINFOCONDPARAM", ERFVIELZW4.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			_ERFVIELZW4_VALUEDBColumn = New ModelColumn(Of String, String)("ERFVIELZW4_VALUEDB", ERFVIELZW4.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_ERFVIELZW4_VALUEColumn)
			Columns.Add(_ERFVIELZW4_VALUEFICColumn)
			Columns.Add(_ERFVIELZW4_VALUEQMODEColumn)
			Columns.Add(_ERFVIELZW4_VALUEINFOCONDPARAMColumn)
			Columns.Add(_ERFVIELZW4_VALUEDBColumn)

			' ERFVIELZW5 is the last five-column group. Its final Add makes 35 columns added so
			' far.
			_ERFVIELZW5_VALUEColumn = New ModelColumn(Of String, String)("ERFVIELZW5_VALUE", ERFVIELZW5.VALUEColumn, Nothing, Nothing)
			_ERFVIELZW5_VALUEFICColumn = New ModelColumn(Of String, String)("ERFVIELZW5_VALUEFIC", ERFVIELZW5.VALUEFICColumn, Nothing, Nothing)
			_ERFVIELZW5_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERFVIELZW5_VALUEQMODE", ERFVIELZW5.VALUEQMODEColumn, Nothing, Nothing)
			_ERFVIELZW5_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERFVIELZW5_VALUEINFOCONDPARAM", ERFVIELZW5.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			_ERFVIELZW5_VALUEDBColumn = New ModelColumn(Of String, String)("ERFVIELZW5_VALUEDB", ERFVIELZW5.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_ERFVIELZW5_VALUEColumn)
			Columns.Add(_ERFVIELZW5_VALUEFICColumn)
			Columns.Add(_ERFVIELZW5_VALUEQMODEColumn)
			Columns.Add(_ERFVIELZW5_VALUEINFOCONDPARAMColumn)
			Columns.Add(_ERFVIELZW5_VALUEDBColumn)

			' INFCPAR groups keep the five shared properties in the same order and then append
			' VALUE1, VALUE2 and VALUE3 after VALUEDB. All eight are typed Of String, String and
			' pass Nothing as the last argument.
			_ERFVIELZW1INFCPAR_VALUEColumn = New ModelColumn(Of String, String)("ERFVIELZW1INFCPAR_VALUE", ERFVIELZW1INFCPAR.VALUEColumn, Nothing, Nothing)
			_ERFVIELZW1INFCPAR_VALUEFICColumn = New ModelColumn(Of String, String)("ERFVIELZW1INFCPAR_VALUEFIC", ERFVIELZW1INFCPAR.VALUEFICColumn, Nothing, Nothing)
			_ERFVIELZW1INFCPAR_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERFVIELZW1INFCPAR_VALUEQMODE", ERFVIELZW1INFCPAR.VALUEQMODEColumn, Nothing, Nothing)
			_ERFVIELZW1INFCPAR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERFVIELZW1INFCPAR_VALUEINFOCONDPARAM", ERFVIELZW1INFCPAR.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			_ERFVIELZW1INFCPAR_VALUEDBColumn = New ModelColumn(Of String, String)("ERFVIELZW1INFCPAR_VALUEDB", ERFVIELZW1INFCPAR.VALUEDBColumn, Nothing, Nothing)
			' These three extra columns exist only on the INFCPAR tables.
			' ERFVIELZW1INFCPAR.VALUE1Column becomes ERFVIELZW1INFCPAR_VALUE1, which is distinct
			' from ERFVIELZW1_VALUE because the key prefixes differ.
			_ERFVIELZW1INFCPAR_VALUE1Column = New ModelColumn(Of String, String)("ERFVIELZW1INFCPAR_VALUE1", ERFVIELZW1INFCPAR.VALUE1Column, Nothing, Nothing)
			_ERFVIELZW1INFCPAR_VALUE2Column = New ModelColumn(Of String, String)("ERFVIELZW1INFCPAR_VALUE2", ERFVIELZW1INFCPAR.VALUE2Column, Nothing, Nothing)
			_ERFVIELZW1INFCPAR_VALUE3Column = New ModelColumn(Of String, String)("ERFVIELZW1INFCPAR_VALUE3", ERFVIELZW1INFCPAR.VALUE3Column, Nothing, Nothing)
			' Adding all eight in construction order places VALUE1 to VALUE3 right after VALUEDB.
			' This group makes up the 36th to 43rd columns added.
			Columns.Add(_ERFVIELZW1INFCPAR_VALUEColumn)
			Columns.Add(_ERFVIELZW1INFCPAR_VALUEFICColumn)
			Columns.Add(_ERFVIELZW1INFCPAR_VALUEQMODEColumn)
			Columns.Add(_ERFVIELZW1INFCPAR_VALUEINFOCONDPARAMColumn)
			Columns.Add(_ERFVIELZW1INFCPAR_VALUEDBColumn)
			Columns.Add(_ERFVIELZW1INFCPAR_VALUE1Column)
			Columns.Add(_ERFVIELZW1INFCPAR_VALUE2Column)
			Columns.Add(_ERFVIELZW1INFCPAR_VALUE3Column)

			' The ERFVIELZW2INFCPAR group makes up the 44th to 51st columns added, with the same
			' eight-property order.
			_ERFVIELZW2INFCPAR_VALUEColumn = New ModelColumn(Of String, String)("ERFVIELZW2INFCPAR_VALUE", ERFVIELZW2INFCPAR.VALUEColumn, Nothing, Nothing)
			_ERFVIELZW2INFCPAR_VALUEFICColumn = New ModelColumn(Of String, String)("ERFVIELZW2INFCPAR_VALUEFIC", ERFVIELZW2INFCPAR.VALUEFICColumn, Nothing, Nothing)
			_ERFVIELZW2INFCPAR_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERFVIELZW2INFCPAR_VALUEQMODE", ERFVIELZW2INFCPAR.VALUEQMODEColumn, Nothing, Nothing)
			_ERFVIELZW2INFCPAR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERFVIELZW2INFCPAR_VALUEINFOCONDPARAM", ERFVIELZW2INFCPAR.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			_ERFVIELZW2INFCPAR_VALUEDBColumn = New ModelColumn(Of String, String)("ERFVIELZW2INFCPAR_VALUEDB", ERFVIELZW2INFCPAR.VALUEDBColumn, Nothing, Nothing)
			_ERFVIELZW2INFCPAR_VALUE1Column = New ModelColumn(Of String, String)("ERFVIELZW2INFCPAR_VALUE1", ERFVIELZW2INFCPAR.VALUE1Column, Nothing, Nothing)
			_ERFVIELZW2INFCPAR_VALUE2Column = New ModelColumn(Of String, String)("ERFVIELZW2INFCPAR_VALUE2", ERFVIELZW2INFCPAR.VALUE2Column, Nothing, Nothing)
			_ERFVIELZW2INFCPAR_VALUE3Column = New ModelColumn(Of String, String)("ERFVIELZW2INFCPAR_VALUE3", ERFVIELZW2INFCPAR.VALUE3Column, Nothing, Nothing)
			Columns.Add(_ERFVIELZW2INFCPAR_VALUEColumn)
			Columns.Add(_ERFVIELZW2INFCPAR_VALUEFICColumn)
			Columns.Add(_ERFVIELZW2INFCPAR_VALUEQMODEColumn)
			Columns.Add(_ERFVIELZW2INFCPAR_VALUEINFOCONDPARAMColumn)
			Columns.Add(_ERFVIELZW2INFCPAR_VALUEDBColumn)
			Columns.Add(_ERFVIELZW2INFCPAR_VALUE1Column)
			Columns.Add(_ERFVIELZW2INFCPAR_VALUE2Column)
			Columns.Add(_ERFVIELZW2INFCPAR_VALUE3Column)

			' The ERFVIELZW3INFCPAR group makes up the 52nd to 59th columns added. Its name
			' strings and fields must carry the digit 3 consistently, as in the earlier groups.
			_ERFVIELZW3INFCPAR_VALUEColumn = New ModelColumn(Of String, String)("ERFVIELZW3INFCPAR_VALUE", ERFVIELZW3INFCPAR.VALUEColumn, Nothing, Nothing)
			_ERFVIELZW3INFCPAR_VALUEFICColumn = New ModelColumn(Of String, String)("ERFVIELZW3INFCPAR_VALUEFIC", ERFVIELZW3INFCPAR.VALUEFICColumn, Nothing, Nothing)
			_ERFVIELZW3INFCPAR_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERFVIELZW3INFCPAR_VALUEQMODE", ERFVIELZW3INFCPAR.VALUEQMODEColumn, Nothing, Nothing)
			_ERFVIELZW3INFCPAR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERFVIELZW3INFCPAR_VALUEINFOCONDPARAM", ERFVIELZW3INFCPAR.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			_ERFVIELZW3INFCPAR_VALUEDBColumn = New ModelColumn(Of String, String)("ERFVIELZW3INFCPAR_VALUEDB", ERFVIELZW3INFCPAR.VALUEDBColumn, Nothing, Nothing)
			_ERFVIELZW3INFCPAR_VALUE1Column = New ModelColumn(Of String, String)("ERFVIELZW3INFCPAR_VALUE1", ERFVIELZW3INFCPAR.VALUE1Column, Nothing, Nothing)
			_ERFVIELZW3INFCPAR_VALUE2Column = New ModelColumn(Of String, String)("ERFVIELZW3INFCPAR_VALUE2", ERFVIELZW3INFCPAR.VALUE2Column, Nothing, Nothing)
			_ERFVIELZW3INFCPAR_VALUE3Column = New ModelColumn(Of String, String)("ERFVIELZW3INFCPAR_VALUE3", ERFVIELZW3INFCPAR.VALUE3Column, Nothing, Nothing)
			Columns.Add(_ERFVIELZW3INFCPAR_VALUEColumn)
			Columns.Add(_ERFVIELZW3INFCPAR_VALUEFICColumn)
			Columns.Add(_ERFVIELZW3INFCPAR_VALUEQMODEColumn)
			Columns.Add(_ERFVIELZW3INFCPAR_VALUEINFOCONDPARAMColumn)
			Columns.Add(_ERFVIELZW3INFCPAR_VALUEDBColumn)
			Columns.Add(_ERFVIELZW3INFCPAR_VALUE1Column)
			Columns.Add(_ERFVIELZW3INFCPAR_VALUE2Column)
			Columns.Add(_ERFVIELZW3INFCPAR_VALUE3Column)

			' The ERFVIELZW4INFCPAR group makes up the 60th to 67th columns added.
			_ERFVIELZW4INFCPAR_VALUEColumn = New ModelColumn(Of String, String)("ERFVIELZW4INFCPAR_VALUE", ERFVIELZW4INFCPAR.VALUEColumn, Nothing, Nothing)
			_ERFVIELZW4INFCPAR_VALUEFICColumn = New ModelColumn(Of String, String)("ERFVIELZW4INFCPAR_VALUEFIC", ERFVIELZW4INFCPAR.VALUEFICColumn, Nothing, Nothing)
			_ERFVIELZW4INFCPAR_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERFVIELZW4INFCPAR_VALUEQMODE", ERFVIELZW4INFCPAR.VALUEQMODEColumn, Nothing, Nothing)
			_ERFVIELZW4INFCPAR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERFVIELZW4INFCPAR_VALUEINFOCONDPARAM", ERFVIELZW4INFCPAR.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			_ERFVIELZW4INFCPAR_VALUEDBColumn = New ModelColumn(Of String, String)("ERFVIELZW4INFCPAR_VALUEDB", ERFVIELZW4INFCPAR.VALUEDBColumn, Nothing, Nothing)
			_ERFVIELZW4INFCPAR_VALUE1Column = New ModelColumn(Of String, String)("ERFVIELZW4INFCPAR_VALUE1", ERFVIELZW4INFCPAR.VALUE1Column, Nothing, Nothing)
			_ERFVIELZW4INFCPAR_VALUE2Column = New ModelColumn(Of String, String)("ERFVIELZW4INFCPAR_VALUE2", ERFVIELZW4INFCPAR.VALUE2Column, Nothing, Nothing)
			_ERFVIELZW4INFCPAR_VALUE3Column = New ModelColumn(Of String, String)("ERFVIELZW4INFCPAR_VALUE3", ERFVIELZW4INFCPAR.VALUE3Column, Nothing, Nothing)
			Columns.Add(_ERFVIELZW4INFCPAR_VALUEColumn)
			Columns.Add(_ERFVIELZW4INFCPAR_VALUEFICColumn)
			Columns.Add(_ERFVIELZW4INFCPAR_VALUEQMODEColumn)
			Columns.Add(_ERFVIELZW4INFCPAR_VALUEINFOCONDPARAMColumn)
			Columns.Add(_ERFVIELZW4INFCPAR_VALUEDBColumn)
			Columns.Add(_ERFVIELZW4INFCPAR_VALUE1Column)
			Columns.Add(_ERFVIELZW4INFCPAR_VALUE2Column)
			Columns.Add(_ERFVIELZW4INFCPAR_VALUE3Column)

			' ERFVIELZW5INFCPAR is the final group. Its eight columns are the 68th to 75th added,
			' which makes the total 5 + 5 + 25 + 40 = 75.
			_ERFVIELZW5INFCPAR_VALUEColumn = New ModelColumn(Of String, String)("ERFVIELZW5INFCPAR_VALUE", ERFVIELZW5INFCPAR.VALUEColumn, Nothing, Nothing)
			_ERFVIELZW5INFCPAR_VALUEFICColumn = New ModelColumn(Of String, String)("ERFVIELZW5INFCPAR_VALUEFIC", ERFVIELZW5INFCPAR.VALUEFICColumn, Nothing, Nothing)
			_ERFVIELZW5INFCPAR_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERFVIELZW5INFCPAR_VALUEQMODE", ERFVIELZW5INFCPAR.VALUEQMODEColumn, Nothing, Nothing)
			_ERFVIELZW5INFCPAR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERFVIELZW5INFCPAR_VALUEINFOCONDPARAM", ERFVIELZW5INFCPAR.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			_ERFVIELZW5INFCPAR_VALUEDBColumn = New ModelColumn(Of String, String)("ERFVIELZW5INFCPAR_VALUEDB", ERFVIELZW5INFCPAR.VALUEDBColumn, Nothing, Nothing)
			_ERFVIELZW5INFCPAR_VALUE1Column = New ModelColumn(Of String, String)("ERFVIELZW5INFCPAR_VALUE1", ERFVIELZW5INFCPAR.VALUE1Column, Nothing, Nothing)
			_ERFVIELZW5INFCPAR_VALUE2Column = New ModelColumn(Of String, String)("ERFVIELZW5INFCPAR_VALUE2", ERFVIELZW5INFCPAR.VALUE2Column, Nothing, Nothing)
			_ERFVIELZW5INFCPAR_VALUE3Column = New ModelColumn(Of String, String)("ERFVIELZW5INFCPAR_VALUE3", ERFVIELZW5INFCPAR.VALUE3Column, Nothing, Nothing)
			' The last Add call, for ERFVIELZW5INFCPAR_VALUE3, ends the method. Every field
			' assigned here has been handed to Columns by this point, unless an earlier step
			' threw.
			Columns.Add(_ERFVIELZW5INFCPAR_VALUEColumn)
			Columns.Add(_ERFVIELZW5INFCPAR_VALUEFICColumn)
			Columns.Add(_ERFVIELZW5INFCPAR_VALUEQMODEColumn)
			Columns.Add(_ERFVIELZW5INFCPAR_VALUEINFOCONDPARAMColumn)
			Columns.Add(_ERFVIELZW5INFCPAR_VALUEDBColumn)
			Columns.Add(_ERFVIELZW5INFCPAR_VALUE1Column)
			Columns.Add(_ERFVIELZW5INFCPAR_VALUE2Column)
			Columns.Add(_ERFVIELZW5INFCPAR_VALUE3Column)

		End Sub

#End Region 'Column Creation
	End Class
End Namespace
