' Collects keyed data requests against database tables, turns them into Union All select
' statements, and keeps the rows read back column by column. A trie holds the structure: the
' root's children are column-type signatures, their children are tables, and a table's children
' are request keys, with detail rows one level further down. AddTable and AddRequest build the
' trie while the upper byte of _register is zero, and Seal locks it. GetUnionExpressions yields
' the SQL, and Write loads a reader whose last field is the table index. ItemArray and
' GetItemArrays read rows back, while StreamIn and StreamOut carry the metadata and data sections
' in matching order.
Imports PatConstants
Imports ObroFen.Collections.Generic
Imports ObroFen.Collections.Generic.Serialization
Imports ObroFen.Common.Enums
Imports ObroFen.Common.SystemHelper
Imports System.Text

Namespace Data.KNNN

	''' <summary>
	''' Exposes only CreateRequestCollector; the collector type itself stays protected.
	''' </summary>
	Public Class KNNNRequestCollectorFactory

#Region "Inner class: KNNNRequestCollector"
		''' <summary>
		''' The trie's Int32 values mean different things per level. A signature entry holds its
		''' widest column count, a table entry holds a marker that GetUnionExpressions checks, and
		''' after Write a request entry holds its row index into the column storages.
		''' </summary>
		<Serializable>
		Protected Class KNNNRequestCollector
			Inherits Trie(Of String, Common.Generic.ComparerFactory(Of String), Integer)
			Implements IKNNNRequestCollector

#Region "Struct Table"
			''' <summary>
			''' One Table per AddTable call, stored at its table index. It owns a contiguous run of
			''' columns starting at FirstColumnIndex, and four strings in _tableStrings at
			''' tableIndex*4 plus the offsets below.
			''' </summary>
			Protected Structure Table
				''' <summary>
				''' The top bit of Register marks a detail table; the low 31 bits
				''' (ciSignatureTrieIndexMask) hold the signature entry's trie index.
				''' </summary>
				Public Const ciIsDetailTableFlag As Int32 = &H80000000
				Public Const ciSignatureTrieIndexMask As Int32 = &H7FFFFFFF
				''' <summary>
				''' Offsets within each table's four-string block: 0 context, 1 selector, 2 alias, 3
				''' precondition, matching the Add order in the constructor.
				''' </summary>
				Public Const ciTableSelectorOffset As Int32 = 1
				Public Const ciAliasExpressionOffset As Int32 = 2
				Public Const ciPreConditionOffset As Int32 = 3

				Public ReadOnly FirstColumnIndex As Int32
				Public ReadOnly NumberOfColumns As Int32
				Public ReadOnly Register As Int32
				''' <summary>
				''' Trie entry under the signature whose HashCode is this table's index; AddTable
				''' returns it as the tableId for requests.
				''' </summary>
				Public ReadOnly TableTrieIndex As Int32

				''' <summary>
				''' Appends columns, strings and storage slots to rc before the Table itself is
				''' added. That is why tableIndex, taken from _tables.Count, equals the index that
				''' AddTable's Add then returns.
				''' </summary>
				Public Sub New(rc As KNNNRequestCollector, context As String, tableSelector As String, preCondition As String, isDetailTable As Boolean, ParamArray fields() As FieldDefinition)
					Dim signatureTrieIndex As Int32
					Dim tableIndex As Int32 = rc._tables.Count

					' Default selector, e.g. context "ORD" gives "{T:ORD}".
					If String.IsNullOrEmpty(tableSelector) Then
						tableSelector = $"{{T:{context}}}"
					End If
					' Swaps the leading "{T" for "{A", so "{T:ORD}" becomes "{A:ORD}". A selector
					' shorter than two characters makes Substring throw.
					Dim aliasExpression = "{A" & tableSelector.Substring(2)

					FirstColumnIndex = rc._columns.Count

					' Without fields the table still gets one column, so NumberOfColumns is never
					' zero.
					If fields Is Nothing OrElse fields.Length = 0 Then
						NumberOfColumns = 1
						rc._columns.Add(New Column(rc, tableIndex, 0, New FieldDefinition("PKEY")))
					Else
						NumberOfColumns = fields.Length
						For j As Integer = 0 To NumberOfColumns - 1
							rc._columns.Add(New Column(rc, tableIndex, j, fields(j)))
						Next j
					End If
					rc._tableStrings.Add(context)
					rc._tableStrings.Add(tableSelector)
					rc._tableStrings.Add(aliasExpression)
					rc._tableStrings.Add(preCondition)
					' Tables whose typed columns line up share one signature entry, so their
					' selects can be joined by Union All.
					signatureTrieIndex = rc.IndexOfCore(-1, String.Join(",", GetSignatureParts(rc)))
					' The signature value keeps the widest column count among its tables;
					' GetUnionExpressions pads narrower tables with NULL up to it.
					If rc._values(signatureTrieIndex) < NumberOfColumns Then rc._values(signatureTrieIndex) = NumberOfColumns

					' isDetailTable sets the top bit, e.g. signature index 5 on a detail table
					' gives &H80000005.
					Register = (If(isDetailTable, ciIsDetailTableFlag, 0)) Or signatureTrieIndex
					TableTrieIndex = rc.IndexOfCore(signatureTrieIndex, Nothing, tableIndex)
				End Sub

				''' <summary>
				''' Scans backward for the last column whose type is not unknown, varchar2 or void.
				''' It then yields, from the first column up to that one, Nothing for untyped
				''' columns and the numeric type code otherwise. Example: void, number, varchar2,
				''' date, varchar2 yields Nothing, "2", Nothing, "3", joined as ",2,,3", so trailing
				''' untyped columns drop out. If no column is typed, nothing is yielded.
				''' </summary>
				Private Iterator Function GetSignatureParts(rc As KNNNRequestCollector) As IEnumerable(Of String)
					Dim columns() As Column = rc._columns.Items

					For j As Integer = NumberOfColumns + FirstColumnIndex - 1 To FirstColumnIndex Step -1
						Select Case columns(j).StorageType
							Case enumStorageTypes.unknown, enumStorageTypes.typeVarchar2, enumStorageTypes.typeVoid
							Case Else
								For k As Int32 = FirstColumnIndex To j
									Select Case columns(k).StorageType
										Case enumStorageTypes.unknown, enumStorageTypes.typeVarchar2, enumStorageTypes.typeVoid
											Yield Nothing
										Case Else
											Yield CStr(CInt(columns(k).StorageType))
									End Select
								Next k
								' Stops the outer scan once the last typed column has produced the
								' signature.
								Exit For
						End Select
					Next j
				End Function
			End Structure
#End Region

#Region "Struct Column"
			''' <summary>
			''' One Column per field, at the same index in _columns, _columnStrings and _storages.
			''' Rank is its position in the table, StorageCount counts appended rows including
			''' nulls, and StorageType picks the storage manager (Write may override it).
			''' </summary>
			Protected Structure Column
				Public ReadOnly Rank As Int32
				Public StorageCount As Int32
				Public StorageType As enumStorageTypes
				Public ReadOnly TableIndex As Int32

				Public Sub New(rc As KNNNRequestCollector, tableIndex As Int32, rank As Int32, fieldDefinition As FieldDefinition)
					Me.TableIndex = tableIndex
					Me.Rank = rank
					' The rank-0 varchar2 column is the key. typeVoid keeps no storage for it; its
					' value comes from the trie key when read.
					If rank <> 0 OrElse fieldDefinition.FieldDBType <> enumDatabaseDataTypes.pvarchar2 Then
						StorageType = ConvertDataBaseDataType(fieldDefinition.FieldDBType)
					Else
						StorageType = enumStorageTypes.typeVoid
					End If
					rc._columnStrings.Add(fieldDefinition.FieldExpression)
					rc._storages.Add(Nothing)
				End Sub

				''' <summary>
				''' Unlisted database types map to unknown, whose manager stores values as Object.
				''' </summary>
				Private Shared Function ConvertDataBaseDataType(dbType As enumDatabaseDataTypes) As enumStorageTypes
					Select Case dbType
						Case enumDatabaseDataTypes.pblob
							Return enumStorageTypes.typeBlob
						Case enumDatabaseDataTypes.pclob
							Return enumStorageTypes.typeClob
						Case enumDatabaseDataTypes.pdate
							Return enumStorageTypes.typeDate
						Case enumDatabaseDataTypes.pdateBer
							Return enumStorageTypes.typeDateBer
						Case enumDatabaseDataTypes.pdatetime
							Return enumStorageTypes.typeDateTime
						Case enumDatabaseDataTypes.pnumber
							Return enumStorageTypes.typeNumber
						Case enumDatabaseDataTypes.pnumberBer
							Return enumStorageTypes.typeNumberBer
						Case enumDatabaseDataTypes.pvarchar2
							Return enumStorageTypes.typeVarchar2
						Case enumDatabaseDataTypes.pxmltype
							Return enumStorageTypes.typeXmlType
						Case Else
							Return enumStorageTypes.unknown
					End Select
				End Function
			End Structure
#End Region

#Region "Class StorageManager"
			''' <summary>
			''' One instance per enumStorageTypes value, shared by all collectors. Each reads,
			''' appends and streams one column's typed array held in _storages.
			''' </summary>
			Protected MustInherit Class StorageManager
				Public MustOverride Sub Append(rc As KNNNRequestCollector, storageIndex As Int32, fieldIndex As Int32, reader As IDataReader)

				Default Public MustOverride ReadOnly Property Item(rc As KNNNRequestCollector, requestId As Int32, storageIndex As Int32, rowIndex As Int32) As Object

				Public MustOverride Sub StreamIn(rc As KNNNRequestCollector, storageIndex As Int32, ms As Trie(Of String, Common.Generic.ComparerFactory(Of String), Int32).MemoryStream)

				Public MustOverride Sub StreamOut(rc As KNNNRequestCollector, storageIndex As Int32, ms As System.IO.MemoryStream)

				''' <summary>
				''' A private constructor lets only the nested manager classes derive.
				''' </summary>
				Private Sub New()
				End Sub

				''' <summary>
				''' The array index is the enumStorageTypes value, so the enum's order and this
				''' table must stay aligned. Clob, xml type and both Ber types share the String
				''' manager; datetime shares the DateTime one.
				''' </summary>
				Public Shared Function CreateStorageManagers() As StorageManager()
					Dim result(13) As StorageManager

					result(0) = New StorageManagerOf(Of Object)
					result(1) = New StorageManagerOf(Of String)
					result(2) = New StorageManagerOf(Of Double)
					result(3) = New StorageManagerOf(Of DateTime)
					result(4) = New StorageManagerOf(Of Byte())
					result(5) = result(1)
					result(6) = result(1)
					result(7) = result(3)
					result(8) = result(1)
					result(9) = result(1)
					result(10) = New StorageManagerOf(Of Integer)
					result(11) = New StorageManagerOf(Of Short)
					result(12) = New StorageManagerOfByte
					result(13) = New StorageManagerOfVoid
					Return result
				End Function

				Private Class StorageManagerOf(Of T)
					Inherits StorageManager

					''' <summary>
					''' Appends at position StorageCount. Storage starts at 16 slots and doubles
					''' when full: the 17th row grows 16 to 32 and copies the first 16.
					''' </summary>
					Public Overrides Sub Append(rc As KNNNRequestCollector, storageIndex As Int32, fieldIndex As Int32, reader As IDataReader)
						Dim storages() As Array = rc._storages.Items
						Dim columns() As Column = rc._columns.Items
						Dim storage() As T = DirectCast(storages(storageIndex), T())
						Dim storageCount As Int32 = columns(storageIndex).StorageCount

						If storage Is Nothing Then
							storage = New T(15) {}
							rc._storages.Items(storageIndex) = storage
						ElseIf storage.Length = storageCount Then
							Dim oldStorage() As T = storage
							storage = New T((storageCount << 1) - 1) {}
							Array.Copy(oldStorage, storage, storageCount)
							rc._storages.Items(storageIndex) = storage
						End If
						' A database null leaves the slot at T's default. The count still
						' advances, so every column of a table stays aligned by row index.
						If Not reader.IsDBNull(fieldIndex) Then
							storage(storageCount) = CType(reader.GetValue(fieldIndex), T)
						End If
						columns(storageIndex).StorageCount = storageCount + 1
					End Sub

					''' <summary>
					''' rowIndex is the request's stored row; requestId matters only to the void
					''' manager.
					''' </summary>
					Default Public Overrides ReadOnly Property Item(rc As KNNNRequestCollector, requestId As Int32, storageIndex As Int32, rowIndex As Int32) As Object
						Get
							Return DirectCast(rc._storages.Items(storageIndex), T())(rowIndex)
						End Get
					End Property

					''' <summary>
					''' Replaces the column's array and its StorageCount with the streamed buffer.
					''' </summary>
					Public Overrides Sub StreamIn(rc As KNNNRequestCollector, storageIndex As Int32, ms As Trie(Of String, Common.Generic.ComparerFactory(Of String), Int32).MemoryStream)
						Dim buffer As ArrayBufferStruct(Of T) = DeserializeArrayBuffer(Of T)(ms)

						rc._storages.Items(storageIndex) = buffer.Items
						rc._columns.Items(storageIndex).StorageCount = buffer.Count
					End Sub

					''' <summary>
					''' Writes the count together with the array so StreamIn restores both.
					''' </summary>
					Public Overrides Sub StreamOut(rc As KNNNRequestCollector, storageIndex As Int32, ms As System.IO.MemoryStream)
						Dim buffer As ArrayBufferStruct(Of T)

						buffer.Count = rc._columns.Items(storageIndex).StorageCount
						buffer.Items = DirectCast(rc._storages.Items(storageIndex), T())
						SerializeArrayBuffer(Of T)(ms, buffer)
					End Sub
				End Class

				''' <summary>
				''' Byte columns use the Byte-specific serialization overloads instead of the
				''' generic ones.
				''' </summary>
				Private Class StorageManagerOfByte
					Inherits StorageManagerOf(Of Byte)

					Public Overrides Sub StreamIn(rc As KNNNRequestCollector, storageIndex As Int32, ms As Trie(Of String, Common.Generic.ComparerFactory(Of String), Int32).MemoryStream)
						Dim buffer As ArrayBufferStruct(Of Byte) = DeserializeArrayBuffer(ms, CType(Nothing, Byte?))

						rc._storages.Items(storageIndex) = buffer.Items
						rc._columns.Items(storageIndex).StorageCount = buffer.Count
					End Sub

					Public Overrides Sub StreamOut(rc As KNNNRequestCollector, storageIndex As Int32, ms As System.IO.MemoryStream)
						Dim buffer As ArrayBufferStruct(Of Byte)

						buffer.Count = rc._columns.Items(storageIndex).StorageCount
						buffer.Items = DirectCast(rc._storages.Items(storageIndex), Byte())
						SerializeArrayBuffer(ms, buffer)
					End Sub
				End Class

				''' <summary>
				''' Void columns hold no array. Append only advances the count to keep rows aligned,
				''' and streaming reads and writes nothing.
				''' </summary>
				Private Class StorageManagerOfVoid
					Inherits StorageManagerOf(Of Common.SystemHelper.Void)

					Public Overrides Sub Append(rc As KNNNRequestCollector, storageIndex As Int32, fieldIndex As Int32, reader As IDataReader)
						rc._columns.Items(storageIndex).StorageCount += 1
					End Sub

					''' <summary>
					''' Returns the request's key; for a detail row entry, whose key is Nothing, it
					''' returns the parent request's key.
					''' </summary>
					Default Public Overrides ReadOnly Property Item(rc As KNNNRequestCollector, requestId As Int32, storageIndex As Int32, rowIndex As Int32) As Object
						Get
							Return If(rc._keys(requestId), rc._keys(rc._entries(requestId).ParentEntryIndex))
						End Get
					End Property

					Public Overrides Sub StreamIn(rc As KNNNRequestCollector, storageIndex As Int32, ms As Trie(Of String, Common.Generic.ComparerFactory(Of String), Int32).MemoryStream)
					End Sub

					Public Overrides Sub StreamOut(rc As KNNNRequestCollector, storageIndex As Int32, ms As System.IO.MemoryStream)
					End Sub
				End Class
			End Class
#End Region

			''' <summary>
			''' A refId of "*" asks for every row of a table.
			''' </summary>
			Protected Const ccWildCard As Char = "*"c
			Public Const csWildCard As String = "*"
			Protected Shared ReadOnly _sizeOfColumn As Integer = System.Runtime.InteropServices.Marshal.SizeOf(Of Column)(Nothing)
			Protected Shared ReadOnly _sizeOfTable As Integer = System.Runtime.InteropServices.Marshal.SizeOf(Of Table)(Nothing)
			''' <summary>
			''' Shared across all collectors; the managers carry no fields of their own.
			''' </summary>
			Protected Shared ReadOnly _storageManagers() As StorageManager = StorageManager.CreateStorageManagers()
			Protected _register As Int32
			''' <summary>
			''' _columns, _columnStrings and _storages are parallel by column index; the Column
			''' constructor adds to all three.
			''' </summary>
			Protected _columns As ArrayBufferStruct(Of Column) = New ArrayBufferStruct(Of Column)(16)
			Protected _columnStrings As ArrayBufferStruct(Of String) = New ArrayBufferStruct(Of String)(16)
			' _register:
			' bit 24 - 31: sealed flag
			' bit 00 - 23: identifier
			' _firm = owning firm
			Protected _firm As String
			''' <summary>
			''' Each slot holds a typed array created lazily by Append, or Nothing.
			''' </summary>
			Protected _storages As ArrayBufferStruct(Of Array) = New ArrayBufferStruct(Of Array)(16)
			Protected _tables As ArrayBufferStruct(Of Table) = New ArrayBufferStruct(Of Table)(8)
			''' <summary>
			''' Four strings per table, indexed as described at Table's offsets.
			''' </summary>
			Protected _tableStrings As ArrayBufferStruct(Of String) = New ArrayBufferStruct(Of String)(32)

			Public Sub New(firm As String, identifier As Int32)
				MyBase.New(-1, 32)
				_firm = If(firm, String.Empty)
				' Keeps the low 24 bits, e.g. &H12345678 gives &H345678. The upper byte starts at
				' zero, so the collector is open.
				_register = identifier And &HFFFFFF
			End Sub

			Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
				MyBase.New(info, context)
			End Sub

			''' <summary>
			''' Base StreamIn restores _firm from the metadata; preserveFirm puts the current firm
			''' back afterwards.
			''' </summary>
			Public Overloads Sub StreamIn(data() As Byte, Optional preserveFirm As Boolean = False) Implements IKNNNRequestCollector.StreamIn
				Dim savedFirm As String = _firm

				MyBase.StreamIn(data)

				If preserveFirm Then _firm = savedFirm
			End Sub

			''' <summary>
			''' Reads a length prefix and then that many bytes, the framing written by the
			''' MemoryStream StreamOut overload.
			''' </summary>
			Public Overloads Sub StreamIn(ms As System.IO.MemoryStream, Optional preserveFirm As Boolean = False) Implements IKNNNRequestCollector.StreamIn
				Dim length As Integer = ReadInteger(ms)
				Dim data(length - 1) As Byte
				ms.Read(data, 0, length)
				StreamIn(data, preserveFirm)
			End Sub

			''' <summary>
			''' Must read in exactly the order StreamOutCore writes. columns is captured first so
			''' that a data-only stream uses the existing column layout.
			''' </summary>
			Protected Overrides Sub StreamInCore(ms As Trie(Of String, Common.Generic.ComparerFactory(Of String), Int32).MemoryStream, contentType As enumContentType)
				Dim columns() As Column = _columns.Items

				MyBase.StreamInCore(ms, contentType)
				If (contentType And enumContentType.metadata) = enumContentType.metadata Then
					_tables = DeserializeBlittable(Of Table)(ms)
					_tableStrings = DeserializeArrayBuffer(Of String)(ms)

					_columns = DeserializeBlittable(Of Column)(ms)
					_columnStrings = DeserializeArrayBuffer(Of String)(ms)
					Dim buff() As Byte = DeserializeArray(ms)
					_firm = If(buff Is Nothing, Nothing, Encoding.UTF8.GetString(buff))
					' The metadata carries only the identifier; the upper byte comes from the data
					' section.
					_register = (_register And &HFF000000) Or ReadInteger(ms)
					' Storage slots are recreated empty and sized to the column buffer's capacity;
					' the data section then fills them.
					_storages = New ArrayBufferStruct(Of Array) With {.Count = _columns.Count, .Items = If(_columns.Items Is Nothing, Nothing, New Array(_columns.Items.Length - 1) {})}
					columns = _columns.Items
				End If

				If (contentType And enumContentType.data) = enumContentType.data Then
					' The data section carries only the state byte here.
					_register = (_register And &HFFFFFF) Or ReadInteger(ms)
					For j As Integer = 0 To _storages.Count - 1
						' Each column's manager reads its own array; void columns read nothing.
						_storageManagers(CInt(columns(j).StorageType)).StreamIn(Me, j, ms)
					Next j
				End If
			End Sub

#Region "StreamOut"
			Private Function IKNNNRequestCollector_StreamOut(contentType As enumContentType) As Byte() Implements IKNNNRequestCollector.StreamOut
				Return MyBase.StreamOut(contentType)
			End Function

			''' <summary>
			''' Length-prefixes the bytes so StreamIn(ms) can pick one collector out of a stream
			''' holding other data.
			''' </summary>
			Private Sub IKNNNRequestCollector_StreamOut(ms As System.IO.MemoryStream, contentType As enumContentType) Implements IKNNNRequestCollector.StreamOut
				Dim data() As Byte = MyBase.StreamOut(contentType)
				Dim length As Integer = data.Length
				WriteInteger(ms, length)
				ms.Write(data, 0, length)
			End Sub

			''' <summary>
			''' Metadata order: tables, table strings, columns, column strings, firm as UTF-8,
			''' identifier. Data order: the state byte, then each column's storage in column order.
			''' </summary>
			Protected Overrides Sub StreamOutCore(ms As System.IO.MemoryStream, contentType As enumContentType)
				Dim columns() As Column = _columns.Items

				MyBase.StreamOutCore(ms, contentType)
				If (contentType And enumContentType.metadata) = enumContentType.metadata Then
					SerializeBlittable(ms, _tables)
					SerializeArrayBuffer(ms, _tableStrings)

					SerializeBlittable(ms, _columns)
					SerializeArrayBuffer(ms, _columnStrings)
					SerializeArray(ms, If(_firm Is Nothing, Nothing, Encoding.UTF8.GetBytes(_firm)))
					WriteInteger(ms, _register And &HFFFFFF)
				End If

				If (contentType And enumContentType.data) = enumContentType.data Then
					WriteInteger(ms, _register And &HFF000000)
					For j As Integer = 0 To _storages.Count - 1
						_storageManagers(CInt(columns(j).StorageType)).StreamOut(Me, j, ms)
					Next j
				End If
			End Sub
#End Region

			''' <summary>
			''' Returns -1 once the upper byte of _register is non-zero (sealed or loaded), or for
			''' an empty refId. Otherwise it returns the request's trie index under the table entry
			''' tableId.
			''' </summary>
			Public Function AddRequest(tableId As Int32, refId As String) As Int32 Implements IKNNNRequestCollector.AddRequest
				If (_register And &HFF000000) <> 0 OrElse String.IsNullOrEmpty(refId) Then
					Return -1
				End If

				If refId.Length = 1 AndAlso refId(0) = ccWildCard Then
					Dim hashCode As Int32 = _entries(tableId).HashCode
					Dim table As Table = _tables.Items(hashCode)
					Dim columns() As Column = _columns.Items

					' Marks the table entry so that GetUnionExpressions, which filters by key only
					' when this value is -1, builds no key filter for it.
					_values(tableId) = ciIgnoreComparerFlag
				End If
				Return IndexOfCore(tableId, refId)
			End Function

			''' <summary>
			''' Returns the table's trie index, used as tableId by AddRequest, GetRequestId and
			''' ItemArray, or -1 once the collector is no longer open.
			''' </summary>
			Public Function AddTable(context As String, tableSelector As String, preCondition As String, isDetailTable As Boolean, ParamArray fields() As FieldDefinition) As Int32 Implements IKNNNRequestCollector.AddTable
				If (_register And &HFF000000) <> 0 Then Return -1

				Dim tableIndex As Int32 = _tables.Add(New Table(Me, context, tableSelector, preCondition, isDetailTable, fields))
				Return _tables.Items(tableIndex).TableTrieIndex
			End Function

			''' <summary>
			''' Drops all definitions and data and reopens the collector, keeping only the
			''' identifier.
			''' </summary>
			Public Overrides Sub Clear() Implements IKNNNRequestCollector.Clear
				MyBase.Clear()
				_columns = New ArrayBufferStruct(Of Column)(16)
				_columnStrings = New ArrayBufferStruct(Of String)(16)
				_storages = New ArrayBufferStruct(Of Array)(16)
				_tables = New ArrayBufferStruct(Of Table)(8)
				_tableStrings = New ArrayBufferStruct(Of String)(32)

				_register = Identifier
			End Sub

			''' <summary>
			''' Does nothing, which keeps the trie layout fixed; the trie indexes held in Table and
			''' in _values depend on that layout.
			''' </summary>
			Public Overrides Sub Clear(parentTrieIndex As Int32)
			End Sub

			''' <summary>
			''' Fills columnExpressions from index 0 with one SQL expression per column of the table
			''' and returns how many it wrote. A "$" prefix takes the rest with each "{0}" replaced
			''' by the alias plus a dot, "!" takes the rest as is, and otherwise the name is
			''' prefixed with the alias. Example with alias "{A:ORD}": "QTY" gives "{A:ORD}.QTY",
			''' and "$NVL({0}QTY,0)" gives "NVL({A:ORD}.QTY,0)".
			''' </summary>
			Protected Function GetColumnExpressions(columnExpressions() As String, tableIndex As Int32) As Int32
				Dim columns() As Column = _columns.Items
				Dim columnStrings() As String = _columnStrings.Items
				Dim aliasExpression As String = _tableStrings.Items((tableIndex << 2) + Table.ciAliasExpressionOffset)
				Dim isEmptyAlias As Boolean = String.IsNullOrWhiteSpace(aliasExpression)
				Dim firstColumnIndex As Int32 = _tables.Items(tableIndex).FirstColumnIndex
				Dim numberOfColumns As Int32 = _tables.Items(tableIndex).NumberOfColumns

				If Not isEmptyAlias Then aliasExpression &= "."
				For j As Integer = 0 To numberOfColumns - 1
					Dim k As Int32 = firstColumnIndex + j
					Dim s = columnStrings(k)
					Dim c As Char = If(String.IsNullOrWhiteSpace(s), ChrW(0), s.Chars(0))

					' Numeric columns default to 0 and leave leading-digit literals unqualified;
					' other columns default to NULL and leave quoted literals unqualified.
					Select Case columns(k).StorageType
						Case enumStorageTypes.typeNumber, enumStorageTypes.typeInteger, enumStorageTypes.typeShort, enumStorageTypes.typeByte
							If CStr(c) = ChrW(0) Then
								columnExpressions(j) = "0"
							ElseIf isEmptyAlias OrElse Char.IsDigit(c) Then
								columnExpressions(j) = s
							ElseIf c = "$"c Then
								columnExpressions(j) = s.Substring(1).Replace("{0}", aliasExpression)
							ElseIf c = "!"c Then
								columnExpressions(j) = s.Substring(1)
							Else
								columnExpressions(j) = aliasExpression & s
							End If
						Case Else
							If CStr(c) = ChrW(0) OrElse s.Equals("NULL", StringComparison.OrdinalIgnoreCase) Then
								columnExpressions(j) = "NULL"
							ElseIf c = "$"c Then
								columnExpressions(j) = s.Substring(1).Replace("{0}", aliasExpression)
							ElseIf c = "!"c Then
								columnExpressions(j) = s.Substring(1)
							ElseIf isEmptyAlias OrElse c = "'"c Then
								columnExpressions(j) = s
							Else
								columnExpressions(j) = aliasExpression & s
							End If
					End Select
				Next j
				Return numberOfColumns
			End Function

			Public Function GetRefId(requestId As Int32) As String Implements IKNNNRequestCollector.GetRefId
				Return _keys(requestId)
			End Function

			''' <summary>
			''' Walks the table entry's children through sibling links; Count gives how many to
			''' take.
			''' </summary>
			Protected Function GetRefIds(tableTrieIndex As Int32) As String()
				Dim childEntry As Int32 = _entries(tableTrieIndex).FirstChildEntryIndex
				Dim result(Count(tableTrieIndex) - 1) As String

				For j As Integer = 0 To result.Length - 1
					result(j) = _keys(childEntry)
					childEntry = _entries(childEntry).NextSiblingEntryIndex
				Next j
				Return result
			End Function

			''' <summary>
			''' Returns the request's trie index, as AddRequest does; -1 when the key is absent.
			''' </summary>
			Public Function GetRequestId(tableId As Int32, refId As String) As Int32 Implements IKNNNRequestCollector.GetRequestId
				Dim index As Int32 = TryIndexOfCore(tableId, refId)

				If index >= 0 Then Return index
				Return -1
			End Function

			''' <summary>
			''' One key gives an equality test, several give an In list that skips null or empty
			''' keys, and none gives "1 = 0", which matches no row. Quotes are doubled, so O'B
			''' becomes 'O''B'. An override may also return an extra From item through
			''' additionalTableExpression.
			''' </summary>
			Protected Overridable Function GetWhereExpression(tableIndex As Int32, refIds() As String, ByRef additionalTableExpression As String) As String
				Dim primaryKey As String = If((_tables.Items(tableIndex).Register And ciIgnoreComparerFlag) = ciIgnoreComparerFlag, "REFPKEYMAIN", "PKEY")

				If refIds Is Nothing OrElse refIds.Length = 0 Then Return "1 = 0"
				If refIds.Length = 1 Then Return primaryKey & " = '" & If(refIds(0), String.Empty).Replace("'", "''") & "'"

				Return primaryKey & " In ('" & String.Join("', '", From refId In refIds Where Not String.IsNullOrEmpty(refId) Select refId.Replace("'", "''")) & "')"
			End Function

			''' <summary>
			''' Yields one statement per signature entry with a positive column count: a Union All
			''' of one select per table under it. Each select is padded with NULL to the signature's
			''' widest count and ends with its table index as a literal, which Write reads from the
			''' last field to route rows. Example: tables 0 and 1 with 2 and 3 columns give "Select
			''' a, b, NULL, 0" and "Select c, d, e, 1".
			''' </summary>
			Public Iterator Function GetUnionExpressions() As IEnumerable(Of String) Implements IKNNNRequestCollector.GetUnionExpressions
				Dim signatureTrieIndex As Int32 = _root.FirstChildEntryIndex
				' Sized for all tables and reused per signature; only the first selectCount
				' entries are joined.
				Dim selectExpressions(_tables.Count - 1) As String
				Dim tableStrings() As String = _tableStrings.Items

				While signatureTrieIndex > -1
					Dim numberOfColumns As Int32 = _values(signatureTrieIndex)

					If numberOfColumns > 0 Then
						Dim tableTrieIndex As Int32 = _entries(signatureTrieIndex).FirstChildEntryIndex
						Dim selectCount As Int32 = 0
						' One extra slot for the table index column.
						Dim columnExpressions(numberOfColumns) As String

						While tableTrieIndex > -1
							Dim additionalTableExpression As String = Nothing
							Dim tableIndex As Int32 = _entries(tableTrieIndex).HashCode
							Dim stringIndex As Int32 = tableIndex << 2
							' Builds a key filter only when the table entry's value is -1; after a
							' wildcard request only the precondition remains.
							Dim whereExpression As String = If(_values(tableTrieIndex) = -1, GetWhereExpression(tableIndex, GetRefIds(tableTrieIndex), additionalTableExpression), Nothing)
							Dim usedColumns As Int32 = GetColumnExpressions(columnExpressions, tableIndex)

							For j As Integer = usedColumns To numberOfColumns - 1
								columnExpressions(j) = "NULL"
							Next j
							columnExpressions(numberOfColumns) = CStr(tableIndex)

							' Combines the key filter and the precondition with And. Either one
							' alone is used as is, and with neither the select has no Where.
							If String.IsNullOrEmpty(whereExpression) Then
								whereExpression = tableStrings(stringIndex + Table.ciPreConditionOffset)
							ElseIf Not String.IsNullOrEmpty(tableStrings(stringIndex + Table.ciPreConditionOffset)) Then
								whereExpression = "(" & whereExpression & ") And (" & tableStrings(stringIndex + Table.ciPreConditionOffset) & ")"
							End If

							selectExpressions(selectCount) = "Select " & String.Join(", ", columnExpressions) & vbLf & "From " & tableStrings(stringIndex + Table.ciTableSelectorOffset) & If(String.IsNullOrEmpty(additionalTableExpression), Nothing, ", " & additionalTableExpression) & If(String.IsNullOrEmpty(whereExpression), Nothing, vbLf & "Where " & whereExpression)
							selectCount += 1
							tableTrieIndex = _entries(tableTrieIndex).NextSiblingEntryIndex
						End While

						If selectCount <> 0 Then
							Yield String.Join(vbLf & "Union All" & vbLf, selectExpressions, 0, selectCount)
						End If
					End If
					signatureTrieIndex = _entries(signatureTrieIndex).NextSiblingEntryIndex
				End While
			End Function

			''' <summary>
			''' The low 24 bits of _register.
			''' </summary>
			Public ReadOnly Property Identifier As Int32 Implements IKNNNRequestCollector.Identifier
				Get
					Return _register And &HFFFFFF
				End Get
			End Property

			''' <summary>
			''' True once Seal or Write has set any bit of the upper byte.
			''' </summary>
			Public ReadOnly Property IsSealed As Boolean Implements IKNNNRequestCollector.IsSealed
				Get
					Return (_register And &HFF000000) <> 0
				End Get
			End Property

			''' <summary>
			''' Returns one row as one value per column of the request's table. It returns Nothing
			''' when the request has no row, when Write has not run (upper byte below &amp;H7F), or
			''' when any lookup throws. The row index is the request's trie value; the table index
			''' is the parent entry's HashCode.
			''' </summary>
			Public ReadOnly Property ItemArray(requestId As Int32) As Object()
				Get
					Try
						Dim storageIndex As Int32 = _values(requestId)
						If storageIndex < 0 OrElse (_register And &HFF000000) < 2130706432L Then Return Nothing

						Dim columns() As Column = _columns.Items
						Dim parentEntry As Int32 = _entries(requestId).ParentEntryIndex
						Dim tableIndex As Int32 = _entries(parentEntry).HashCode
						Dim result(_tables.Items(tableIndex).NumberOfColumns - 1) As Object
						Dim firstColumnIndex As Int32 = _tables.Items(tableIndex).FirstColumnIndex

						For j As Integer = 0 To result.Length - 1
							Dim columnIndex As Int32 = j + firstColumnIndex
							result(j) = _storageManagers(CInt(columns(columnIndex).StorageType)).Item(Me, requestId, columnIndex, storageIndex)
						Next j
						Return result
					Catch
					End Try
					Return Nothing
				End Get
			End Property

			''' <summary>
			''' Variant for detail row entries, whose parent is a request rather than the table
			''' entry, so the caller passes the table index.
			''' </summary>
			Private ReadOnly Property ItemArray(requestId As Int32, tableIndex As Int32) As Object()
				Get
					Dim storageIndex As Int32 = _values(requestId)
					If storageIndex < 0 OrElse (_register And &HFF000000) < 2130706432L Then Return Nothing

					Dim columns() As Column = _columns.Items
					Dim result(_tables.Items(tableIndex).NumberOfColumns - 1) As Object
					Dim firstColumnIndex As Int32 = _tables.Items(tableIndex).FirstColumnIndex

					For j As Integer = 0 To result.Length - 1
						Dim columnIndex As Int32 = j + firstColumnIndex
						result(j) = _storageManagers(CInt(columns(columnIndex).StorageType)).Item(Me, requestId, columnIndex, storageIndex)
					Next j
					Return result
				End Get
			End Property

			''' <summary>
			''' Looks up by table and key; returns Nothing when the key was never added.
			''' </summary>
			Public ReadOnly Property ItemArray(tableId As Int32, refId As String) As Object()
				Get
					Dim index As Int32 = TryIndexOfCore(tableId, refId)

					If index >= 0 Then Return ItemArray(index)
					Return Nothing
				End Get
			End Property

			''' <summary>
			''' Yields nothing unless the upper byte is exactly &amp;H7F, as set by Write. A request
			''' with its own row yields that row, and "*" yields every sibling under the same table
			''' that received a row. For a detail table, each of the request's child entries yields
			''' one row. Exceptions end the sequence silently.
			''' </summary>
			Public Iterator Function GetItemArrays(requestId As Int32) As IEnumerable(Of Object()) Implements IKNNNRequestCollector.GetItemArrays
				Try
					If (_register And &HFF000000) <> 2130706432L Then Exit Function

					If _values(requestId) >= 0 Then
						Yield ItemArray(requestId)
						Exit Function
					End If

					If _keys(requestId).Length = 1 AndAlso _keys(requestId).Chars(0) = ccWildCard Then
						Dim parentTr As Int32 = _entries(requestId).ParentEntryIndex
						Dim trIndex As Int32 = _entries(parentTr).FirstChildEntryIndex

						While trIndex > -1
							If _values(trIndex) >= 0 Then Yield ItemArray(trIndex)
							trIndex = _entries(trIndex).NextSiblingEntryIndex
						End While
						Exit Function
					End If

					Dim tableIndex As Int32 = _entries(_entries(requestId).ParentEntryIndex).HashCode

					If (_tables.Items(tableIndex).Register And Table.ciIsDetailTableFlag) = Table.ciIsDetailTableFlag Then
						Dim trIndex As Int32 = _entries(requestId).FirstChildEntryIndex

						While trIndex > -1
							Yield ItemArray(trIndex, tableIndex)
							trIndex = _entries(trIndex).NextSiblingEntryIndex
						End While
					End If
				Catch
				End Try
			End Function

			''' <summary>
			''' Moving, removing and reparenting entries are refused here and in the matching
			''' overrides below, keeping the trie indexes stored in Table and _values valid.
			''' </summary>
			Public Overrides Function MoveAfter(trieIndex As Int32, newPreviousSiblingTrieIndex As Int32) As Boolean
				Return False
			End Function

			Public Overrides Function MoveBefore(trieIndex As Int32, newNextSiblingTrieIndex As Int32) As Boolean
				Return False
			End Function

			''' <summary>
			''' Takes over the template's table and column definitions and storages, or starts with
			''' empty buffers when template is Nothing. The trie itself is left as is.
			''' </summary>
			Protected Sub ReadTableDefinitionFrom(template As KNNNRequestCollector)
				If template Is Nothing Then
					_columns = New ArrayBufferStruct(Of Column)(16)
					_columnStrings = New ArrayBufferStruct(Of String)(16)
					_storages = New ArrayBufferStruct(Of Array)(16)
					_tables = New ArrayBufferStruct(Of Table)(8)
					_tableStrings = New ArrayBufferStruct(Of String)(32)
				Else
					_columns = template._columns
					_columnStrings = template._columnStrings
					_storages = template._storages
					_tables = template._tables
					_tableStrings = template._tableStrings
				End If
			End Sub

			Public Overrides Function RemoveAt(trieIndex As Int32) As Boolean
				Return False
			End Function

			''' <summary>
			''' Only the first call changes state and raises Sealed.
			''' </summary>
			Public Sub Seal() Implements IKNNNRequestCollector.Seal
				If (_register And &HFF000000) = 0 Then SealCore()
			End Sub

			Protected Overridable Sub SealCore()
				If (_register And &HFF000000) = 0 Then
					' Sets the upper byte to 1; Write later raises it to &H7F.
					_register = _register Or &H1000000
					RaiseEvent Sealed(Me, EventArgs.Empty)
				End If
			End Sub

			Public Event Sealed As EventHandler Implements IKNNNRequestCollector.Sealed

			Public Overrides Function SetParentTrieIndex(trieIndex As Int32, newParentTrieIndex As Int32) As Boolean
				Return False
			End Function

			''' <summary>
			''' Loads rows where field 0 is the request key and the last field is the table index
			''' emitted by GetUnionExpressions. Each row's position in its table's storages is
			''' stored as the request entry's trie value. For tables with ciIgnoreComparerFlag in
			''' Register, each row gets its own child entry under the request, keyed Nothing with
			''' the row index as hash.
			''' </summary>
			Public Sub Write(reader As IDataReader) Implements IKNNNRequestCollector.Write
				Dim tableIndex As Int32 = -1
				Dim fieldCount As Int32 = reader.FieldCount
				Dim tables() As Table = _tables.Items
				Dim columns() As Column = _columns.Items
				Dim firstColumnIndex As Int32
				Dim lastColumnIndex As Int32
				Dim storageCount As Int32
				Dim signatureTrieIndex As Int32

				' Marks the data as loaded, which ItemArray and GetItemArrays require; this also
				' blocks further AddRequest and AddTable calls.
				_register = _register Or &H7F000000
				While reader.Read
					Dim ti As Int32 = reader.GetInt32(fieldCount - 1)
					' Redoes the per-table setup only when the table index changes between rows.
					If tableIndex <> ti Then
						tableIndex = ti
						firstColumnIndex = tables(ti).FirstColumnIndex
						lastColumnIndex = tables(ti).NumberOfColumns - 1
						' Despite its name, this holds the table entry's trie index, under which
						' request keys are looked up or added.
						signatureTrieIndex = tables(ti).TableTrieIndex

						' The reader's field types override the declared storage type, so Boolean
						' and Byte, Int16 and Int32 values go into Byte, Short and Integer arrays.
						For j As Integer = 0 To lastColumnIndex
							Select Case reader.GetFieldType(j)
								Case GetType(Boolean), GetType(Byte)
									columns(firstColumnIndex + j).StorageType = enumStorageTypes.typeByte
								Case GetType(Int16)
									columns(firstColumnIndex + j).StorageType = enumStorageTypes.typeShort
								Case GetType(Int32)
									columns(firstColumnIndex + j).StorageType = enumStorageTypes.typeInteger
							End Select
						Next j
					End If
					' All columns of a table carry the same count, so the first column's count is
					' the new row's index.
					storageCount = columns(firstColumnIndex).StorageCount
					Dim trIndex As Int32 = IndexOfCore(signatureTrieIndex, reader.GetString(0))
					If (tables(ti).Register And ciIgnoreComparerFlag) = ciIgnoreComparerFlag Then
						trIndex = IndexOfCore(trIndex, Nothing, storageCount)
					End If
					_values(trIndex) = storageCount

					For j As Integer = 0 To lastColumnIndex
						Dim columnIndex As Int32 = firstColumnIndex + j
						_storageManagers(CInt(columns(columnIndex).StorageType)).Append(Me, columnIndex, j, reader)
					Next j
				End While
			End Sub

			''' <summary>
			''' These values index _storageManagers, appear as type codes in table signatures and
			''' travel inside streamed columns, so renumbering breaks all three.
			''' </summary>
			Protected Enum enumStorageTypes As Integer
				unknown = 0
				typeVarchar2 = 1
				typeNumber = 2
				typeDate = 3
				typeBlob = 4
				typeClob = 5
				typeXmlType = 6
				typeDateTime = 7
				typeNumberBer = 8
				typeDateBer = 9
				typeInteger = 10
				typeShort = 11
				typeByte = 12
				typeVoid = 13
			End Enum

		End Class
#End Region

		''' <summary>
		''' Returns a new open collector whose identifier is masked to 24 bits.
		''' </summary>
		Public Shared Function CreateRequestCollector(firm As String, identifier As Int32) As IKNNNRequestCollector
			Return New KNNNRequestCollector(firm, identifier)
		End Function

	End Class

End Namespace
