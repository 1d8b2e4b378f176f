#Region "Option Statements"

Option Explicit On
Option Strict On
Option Infer Off

#End Region

#Region "Imports Statements"

Imports System.Collections.Generic
Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports ObroFen.Common
Imports ObroFen.Common.Generic
Imports ObroFen.Common.Enums

#End Region

Namespace Collections.Generic.Serialization


	''' <summary>
	''' Presents a hierarchical key structure.
	''' The structure contains a multi trie for any key of the level trie of the data layer
	''' where each trie contains a key register for the next deeper data layer.
	''' </summary>
	''' <typeparam name="TKey">The data type of the trie keys.</typeparam>
	''' <typeparam name="TValue">The data type of the trie items.</typeparam>
	<Serializable> _
	Public Class Trie(Of TKey, TComparerFactory As {New, ComparerFactory(Of TKey)}, TValue)
		Implements ISerializable

#Region "Enum Declarations"

#Region "Flag Bit Declarations"

		' for int and long
		Protected Const ciFullScope As Integer = -1 << 30
		Protected Const ciScopeFlag As Integer = 1 << 30

		' for int
		Protected Const ciLinkedToMask As Integer = Not ciScopeFlag
		Protected Const ciIgnoreComparerFlag As Integer = 1 << 31
		Protected Const ciIgnoreComparerInheritanceChildrenOnly As Integer = 1 << 29
		Protected Const ciIgnoreComparerInheritanceDescendants As Integer = 1 << 30
		Protected Const ciIgnoreComparerInheritanceMask As Integer =
			ciIgnoreComparerInheritanceChildrenOnly Or ciIgnoreComparerInheritanceDescendants
		Protected Const ciIgnoreComparerMask As Integer =
			ciIgnoreComparerFlag Or ciIgnoreComparerInheritanceMask
		Protected Const ciLastChildEntryIndexMask As Integer = Not ciIgnoreComparerMask

#End Region

#End Region

#Region "Nested Type: Entry"

		''' <summary>
		''' Represents a trie entry.
		''' </summary>
		Protected Structure Entry

			''' <summary>
			''' Represents a empty entry. This field is constant.
			''' </summary>
			Public Shared ReadOnly Empty As Entry

			Public HashCode As Integer
			Public NextEntryIndex As Integer
			Public ReadOnly ParentEntryIndex As Integer

			Public FirstChildEntryIndex As Integer
			Public PreviousSiblingEntryIndex As Integer
			Public NextSiblingEntryIndex As Integer

			Public Register As Integer

			''' <summary>
			''' Initializes a new instance of the <see cref="Trie(Of TKey, TComparerFactory, TValue).Entry"/> structure.
			''' </summary>
			''' <param name="nextEntryIndex">The index of the tail entry of the free entry recycling bin.</param>
			Public Sub New(nextEntryIndex As Integer)
				Me.NextEntryIndex = nextEntryIndex
			End Sub

			''' <summary>
			''' Initializes a new instance of the <see cref="Trie(Of TKey, TComparerFactory, TValue).Entry"/> structure.
			''' </summary>
			Public Sub New(
				trie As Trie(Of TKey, TComparerFactory, TValue), parentEntryIndex As Integer, entryIndex As Integer,
				hashCode As Integer, nextEntryIndex As Integer)

				Me.HashCode = hashCode
				Me.NextEntryIndex = nextEntryIndex
				Me.ParentEntryIndex = parentEntryIndex

				Me.FirstChildEntryIndex = -1
				Me.NextSiblingEntryIndex = -1

				If parentEntryIndex = -1 Then
					If trie._root.FirstChildEntryIndex = -1 Then
						trie._root.FirstChildEntryIndex = entryIndex
						Me.PreviousSiblingEntryIndex = -1
					Else
						Me.PreviousSiblingEntryIndex = trie._root.Register And ciLastChildEntryIndexMask
					End If
					Select Case trie._root.Register And ciIgnoreComparerInheritanceMask
						Case ciIgnoreComparerInheritanceChildrenOnly
							Me.Register = ciIgnoreComparerFlag
						Case ciIgnoreComparerInheritanceDescendants, ciIgnoreComparerInheritanceMask
							Me.Register = ciIgnoreComparerMask
					End Select
					trie._root.Register = (trie._root.Register And ciIgnoreComparerMask) Or entryIndex

				Else
					If trie._entries(parentEntryIndex).FirstChildEntryIndex = -1 Then
						trie._entries(parentEntryIndex).FirstChildEntryIndex = entryIndex
						Me.PreviousSiblingEntryIndex = -1
					Else
						Me.PreviousSiblingEntryIndex = trie._entries(parentEntryIndex).Register And ciLastChildEntryIndexMask
					End If
					Select Case trie._entries(parentEntryIndex).Register And ciIgnoreComparerInheritanceMask
						Case ciIgnoreComparerInheritanceChildrenOnly
							Me.Register = ciIgnoreComparerFlag
						Case ciIgnoreComparerInheritanceDescendants, ciIgnoreComparerInheritanceMask
							Me.Register = ciIgnoreComparerMask
					End Select
					trie._entries(parentEntryIndex).Register =
						(trie._entries(parentEntryIndex).Register And ciIgnoreComparerMask) Or entryIndex
				End If

				If Me.PreviousSiblingEntryIndex <> -1 Then _
					trie._entries(Me.PreviousSiblingEntryIndex).NextSiblingEntryIndex = entryIndex
			End Sub

			Private Sub New(
				hashCode As Integer, nextEntryIndex As Integer,
				parentEntryIndex As Integer, firstChildEntryIndex As Integer, register As Integer)

				Me.HashCode = hashCode
				Me.NextEntryIndex = nextEntryIndex
				Me.ParentEntryIndex = parentEntryIndex
				Me.FirstChildEntryIndex = firstChildEntryIndex
				Me.Register = register
			End Sub

			''' <summary>
			''' Moves a entry to a new index.
			''' </summary>
			''' <param name="trie">The trie to which the source entry belongs.</param>
			''' <param name="entryIndex">Index of the entry which has to be moved to a new index.</param>
			''' <param name="parentEntryIndex">
			''' Index of the new parent, the entry should be moved to.
			''' </param>
			''' <param name="newPreviousSiblingEntryIndex">
			''' The index of the new predecessor at the same level, the entry should have position at or -1 for first position.
			''' </param>
			Public Shared Sub Move(
				trie As Trie(Of TKey, TComparerFactory, TValue), entryIndex As Integer, parentEntryIndex As Integer,
				newPreviousSiblingEntryIndex As Integer)

				Dim _entries As Entry() = trie._entries

				Dim _source As Entry = _entries(entryIndex)

				' Placing the entry after itself keeps its current position.
				If newPreviousSiblingEntryIndex = entryIndex Then newPreviousSiblingEntryIndex = _source.PreviousSiblingEntryIndex

				Dim oldNextSiblingEntryIndex As Integer
				Dim newNextSiblingEntryIndex As Integer

				If parentEntryIndex = _source.ParentEntryIndex Then
					trie.FreeRelationships(entryIndex)
				Else
					Dim bucketIndex As Integer =
						GetBucketIndex(_source.HashCode, parentEntryIndex, _entries.Length)
					' free old relationships and free bucket
					trie.Free(entryIndex,
						GetBucketIndex(_source.HashCode, _source.ParentEntryIndex, _entries.Length), True)

					' recreate the entry with the new parent and insert it into the new bucket
					_source = New Entry(_source.HashCode, trie._buckets(bucketIndex), parentEntryIndex,
						_source.FirstChildEntryIndex, _source.Register)
					trie._buckets(bucketIndex) = entryIndex
				End If

				If parentEntryIndex = -1 Then
					oldNextSiblingEntryIndex = trie._root.FirstChildEntryIndex
				Else
					oldNextSiblingEntryIndex = _entries(parentEntryIndex).FirstChildEntryIndex
				End If
				If newPreviousSiblingEntryIndex = -1 Then
					newNextSiblingEntryIndex = oldNextSiblingEntryIndex
				Else
					newNextSiblingEntryIndex = _entries(newPreviousSiblingEntryIndex).NextSiblingEntryIndex
				End If

				_source.PreviousSiblingEntryIndex = newPreviousSiblingEntryIndex
				_source.NextSiblingEntryIndex = newNextSiblingEntryIndex

				_entries(entryIndex) = _source

				If newPreviousSiblingEntryIndex > -1 Then _
					_entries(newPreviousSiblingEntryIndex).NextSiblingEntryIndex = entryIndex

				If newNextSiblingEntryIndex > -1 Then _
					_entries(newNextSiblingEntryIndex).PreviousSiblingEntryIndex = entryIndex

				If parentEntryIndex = -1 Then
					If newPreviousSiblingEntryIndex = -1 Then trie._root.FirstChildEntryIndex = entryIndex
					If newNextSiblingEntryIndex = -1 Then _
						trie._root.Register = (trie._root.Register And ciIgnoreComparerMask) Or entryIndex
				Else
					If newPreviousSiblingEntryIndex = -1 Then _entries(parentEntryIndex).FirstChildEntryIndex = entryIndex
					If newNextSiblingEntryIndex = -1 Then _
						_entries(parentEntryIndex).Register =
						(_entries(parentEntryIndex).Register And ciIgnoreComparerMask) Or entryIndex
				End If
			End Sub

			''' <summary>
			''' Gets a formatted string for the debugger. E.g. for VisualStudio Debugger inspection.
			''' </summary>
			Public Overrides Function ToString() As String

				Return String.Concat("Parent: ", Me.ParentEntryIndex, ", HashCode: ", Me.HashCode,
					", Next: ", Me.NextEntryIndex)
			End Function

		End Structure

#End Region

#Region "Nested Type: MemoryStream"

		''' <summary>
		''' Represents a memory stream with restricted length.
		''' </summary>
		Protected Class MemoryStream
			Inherits System.IO.MemoryStream

			''' <summary>
			''' Gets the length in bytes of the stream. MUST be set before the <see cref="Length" /> usage.
			''' </summary>
			Public MaxLength As Long?

			''' <summary>
			''' Creates a new stream with maximum length.
			''' </summary>
			''' <param name="buffer">The array from which to create this stream.</param>
			Public Sub New(buffer() As Byte)

				MyBase.New(buffer)
			End Sub

			''' <summary>
			''' Gets the length in bytes of the stream.
			''' </summary>
			Public Overrides ReadOnly Property Length As Long
				Get

					Dim _maxLength As Long? = MaxLength
					If Not _maxLength.HasValue Then Return MyBase.Length
					Return _maxLength.GetValueOrDefault
				End Get
			End Property

			''' <summary>
			''' Reads a sequence of bytes from the current memory stream and advances the position
			''' within the memory stream by the number of bytes read.
			''' </summary>
			''' <param name="buffer">
			''' An array of bytes. When this method returns, the array contains the specified byte array
			''' with the values between offset and (offset + count - 1) replaced by the bytes
			''' read from the current memory stream.
			''' </param>
			''' <param name="offset">
			''' The zero-based byte offset in array at which to begin storing the data
			''' read from the current memory stream.
			''' </param>
			''' <param name="count">The number of bytes to read from the current memory stream.</param>
			''' <returns>
			''' The total number of bytes read from the memory stream.
			''' This can be less than the number of bytes requested if that number of bytes exceeds
			''' stream length; or zero (0), if the current position is at the end of the memory stream.
			''' </returns>
			Public Overrides Function Read(buffer() As Byte, offset As Integer, count As Integer) As Integer

				' Gets the maximum count
				If MaxLength.HasValue Then
					' As Long: avoid overflow
					Dim rest As Long = MaxLength.Value - Me.Position
					If rest > 0 Then
						If count > rest Then count = CInt(rest)

						' read from stream
						Return MyBase.Read(buffer, offset, count)
					End If
					Return 0
				End If

				' read from stream
				Return MyBase.Read(buffer, offset, count)
			End Function

			''' <summary>
			''' Reads a byte from the current memory stream and advances the position
			''' within the memory stream by one byte.
			''' </summary>
			''' <returns>
			''' The unsigned byte cast to an integer.
			''' -1 if there is no byte to read, because the stream is at the end, or the stream does not support reading.
			''' </returns>
			Public Overrides Function ReadByte() As Integer

				' Gets the maximum count
				If MaxLength.HasValue Then

					' check length
					If MaxLength.Value > Me.Position Then
						' read from stream
						Return MyBase.ReadByte
					End If
					Return -1
				End If

				' read from stream
				Return MyBase.ReadByte
			End Function

		End Class

#End Region

#Region "Public and Protected Constants"

		Protected Const clPreHashCodeMultiplier As Long = 718678369
		Protected Const _nullHashCode As Integer = 371857150

#End Region

#Region "ReadOnly Fields"

		Protected Shared ReadOnly _bf As New BinaryFormatter() With {.Binder = New TrieTypeBinder(Of TKey, TValue)()}
		Protected Shared ReadOnly _comparer As IEqualityComparer(Of TKey) = (New TComparerFactory()).CreateComparer()
		Protected Shared ReadOnly _sizeOfEntry As Integer = Marshal.SizeOf(New Entry())
		Protected Shared ReadOnly _sizeOfInteger As Integer = Marshal.SizeOf(Of Integer)()
		Protected Shared ReadOnly _sizeOfByte As Integer = Marshal.SizeOf(Of Byte)()

#End Region

#Region "Protected Fields"

		Protected _buckets() As Integer
		Protected _count As Integer = 0
		Protected ReadOnly _createEntrySupported As Boolean = CreateEntrySupported
		Protected _defaultValue As TValue
		Protected _entries() As Entry
		Protected _freeEntries As Integer = 0
		Protected _keys() As TKey
		Protected _linkToCount As Integer = 0
		Protected _minBucketsIndex As Integer = 0
		Protected _nextFreeEntryIndex As Integer = -1
		Protected _root As Entry = New Entry()
		Protected _rootValue As TValue
		Protected _values() As TValue

#End Region

#Region "Constructor"

		''' <summary>
		''' Initializes a new instance of the <see cref="Trie(Of TKey, TComparerFactory, TValue)"/> class.
		''' </summary>
		Public Sub New()

			' Initialize root
			_root.FirstChildEntryIndex = -1
			_root.NextSiblingEntryIndex = -1
			_root.PreviousSiblingEntryIndex = -1
		End Sub

		''' <summary>
		''' Initializes a new instance of the <see cref="Trie(Of TKey, TComparerFactory, TValue)"/> class.
		''' </summary>
		''' <param name="capacity">The initial capacity of the trie.</param>
		''' <exception cref="ArgumentOutOfRangeException">capacity is less than 0.</exception>
		Public Sub New(capacity As Integer)

			' Initialize root
			Me._root.FirstChildEntryIndex = -1
			Me._root.NextSiblingEntryIndex = -1
			Me._root.PreviousSiblingEntryIndex = -1

			' set new bucket index
			_minBucketsIndex = Common.CommonFunctions.NearestBucketSize(capacity) - 1

			' resize buckets
			ReDim _buckets(_minBucketsIndex)

			' initialize buckets
			CommonFunctions.MemSet(_buckets, CByte(255))

			' resize entries
			ReDim _entries(_minBucketsIndex)

			' resize keys
			ReDim _keys(_minBucketsIndex)

			' resize values
			ReDim _values(_minBucketsIndex)
		End Sub

		''' <summary>
		''' Initializes a new instance of the <see cref="Trie(Of TKey, TComparerFactory, TValue)"/> class.
		''' </summary>
		''' <param name="defaultValue">
		''' Specifies the value to use as the default value to all items. Can either be fixed or a reference to an object.
		''' </param>
		''' <param name="capacity">
		''' Optional: The initial capacity of the trie. By default 0. Will never be less than 3 or larger than <see cref="Int32.MaxValue" /> - 1.
		''' </param>
		''' <exception cref="ArgumentOutOfRangeException">capacity is less than 0.</exception>
		Public Sub New(defaultValue As TValue, capacity As Integer?)

			' Initialize root
			Me._root.FirstChildEntryIndex = -1
			Me._root.NextSiblingEntryIndex = -1
			Me._root.PreviousSiblingEntryIndex = -1

			' If a capacity assigned...
			If capacity.HasValue Then

				' calculate the buckets index
				' set new bucket index
				Me._minBucketsIndex = Common.CommonFunctions.NearestBucketSize(capacity.Value) - 1

				' resize capacity
				ReDim Me._buckets(Me._minBucketsIndex)

				' initialize buckets
				CommonFunctions.MemSet(Me._buckets, CByte(255))

				' resize entries
				ReDim Me._entries(Me._minBucketsIndex)

				' resize keys
				ReDim Me._keys(Me._minBucketsIndex)

				' resize values
				ReDim Me._values(Me._minBucketsIndex)

			End If

			' Save default value
			Me._defaultValue = defaultValue
		End Sub

		''' <summary>
		''' Initializes a new instance of the <see cref="Trie(Of TKey, TComparerFactory, TValue)"/> class used for deserialisation.
		''' </summary>
		''' <param name="info">Object that contains all the data needed to serialize or deserialize the object.</param>
		''' <param name="context">Describes the source and destination of a given serialized stream.</param>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)

			' Initialize root
			Me._root.FirstChildEntryIndex = -1
			Me._root.NextSiblingEntryIndex = -1
			Me._root.PreviousSiblingEntryIndex = -1

			Me.StreamIn(CType(info.GetValue("data", GetType(Byte())), Byte()))
		End Sub

#End Region

#Region "Protected Subs"

		''' <summary>
		''' Adjust contents of serialized values array after adjust contents of keys array.
		''' </summary>
		Protected Overridable Sub AdjustContents()

			If _keys Is Nothing Then
				_values = Nothing
				Exit Sub
			End If
			If _values Is Nothing Then
				ReDim _values(_keys.Length)
				Exit Sub
			End If

			' 1. check the difference for Okay.
			Dim keysLength As Integer = _keys.Length
			Dim valuesLength As Integer = _values.Length
			If keysLength <> valuesLength Then

				' 2. resize _values
				Dim buffer() As TValue = _values
				ReDim _values(keysLength - 1)
				Array.Copy(buffer, _values, Math.Min(keysLength, valuesLength))
			End If
		End Sub

		''' <summary>
		''' Deserializes binary data into a object.
		''' </summary>
		''' <param name="ms">
		''' The stream to read.
		''' Note that deserialization is disabled for a stack overflow protection.
		''' </param>
		Protected Overloads Shared Function Deserialize(ms As MemoryStream) As Object

			Return Deserialize(ms, ReadInteger(ms))
		End Function

		''' <summary>
		''' Deserializes binary data into a object.
		''' </summary>
		''' <param name="ms">The stream to read. Note that deserialization is disabled for a stack overflow protection.</param>
		''' <param name="length">The length in bytes to read. Note that the length maybe longer than the serialized content.</param>
		Protected Overloads Shared Function Deserialize(ms As MemoryStream, length As Integer) As Object

			If length <> 0 Then

				' read object
				Dim objMaxPosition As Long = ms.Position + length
				Dim lockTaken As Boolean
				Try

					' Gets the lock
					Global.System.Threading.Monitor.TryEnter(_bf, lockTaken)

					' Gets a internal binary formatter or create a new one. This is for saving an object instance.
					Dim bf As BinaryFormatter = If(lockTaken, _bf, New BinaryFormatter() With {.Binder = New TrieTypeBinder(Of TKey, TValue)()})

					' set stream position maximum
					If objMaxPosition < ms.Length Then ms.MaxLength = objMaxPosition

					Return bf.Deserialize(ms)

				Finally
					' Disables max position
					ms.MaxLength = Nothing

					' Release the lock
					If lockTaken Then Global.System.Threading.Monitor.Exit(_bf)
				End Try

			End If

			Return Nothing
		End Function

		''' <summary>
		''' Deserializes binary data into a generic byte array.
		''' </summary>
		''' <param name="ms">The stream to read.</param>
		Protected Shared Function DeserializeArray(ms As MemoryStream) As Byte()

			' read array counter
			Dim arrayLength As Integer = ReadInteger(ms)

			' is the content of the values array available?
			If arrayLength <> 0 Then

				' return a new array
				Dim result(arrayLength - 1) As Byte
				ms.Read(result, 0, arrayLength)
				Return result
			End If
			Return Nothing
		End Function

		''' <summary>
		''' Deserializes binary data into a generic array.
		''' </summary>
		''' <typeparam name="T">The generic type in array.</typeparam>
		''' <param name="ms">The stream to read. This class needs firm binary data.</param>
		Protected Shared Function DeserializeArray(Of T)(ms As MemoryStream) As T()

			' read array counter
			Dim arrayLength As Integer = ReadInteger(ms)

			' is the content of the values array available?
			If arrayLength <> 0 Then

				' get the serialized buffer
				Dim buffer() As T = CType(Deserialize(ms), T())

				' return buffer
				If buffer.Length >= arrayLength Then Return buffer

				' resize buffer
				Dim old() As T = buffer
				ReDim buffer(arrayLength - 1)
				Array.Copy(old, buffer, old.Length)
				Return buffer
			End If
			Return Nothing
		End Function

		''' <summary>
		''' Deserializes binary data into a generic array.
		''' </summary>
		''' <typeparam name="T">The generic type in array.</typeparam>
		''' <param name="ms">The stream to read. This class needs firm binary data.</param>
		''' <param name="initValue">The initialization value of the buffer.</param>
		Protected Shared Function DeserializeArray(Of T As Structure)(ms As MemoryStream, initValue As Byte) As T()

			' read array counter
			Dim arrayLength As Integer = ReadInteger(ms)

			' is the content of the values array available?
			If arrayLength <> 0 Then

				' get the serialized buffer
				Dim buffer() As T = CType(Deserialize(ms), T())

				' return buffer
				If buffer.Length >= arrayLength Then Return buffer

				' resize buffer
				Dim old() As T = buffer
				ReDim buffer(arrayLength - 1)
				CommonFunctions.MemSet(buffer, initValue)
				Array.Copy(old, buffer, old.Length)
				Return buffer
			End If
			Return Nothing
		End Function

		''' <summary>
		''' Deserializes binary array data into a <see cref="ArrayBufferStruct(Of Byte)" />.
		''' </summary>
		''' <param name="ms">The stream to read. This class needs firm binary data.</param>
		''' <param name="initValue">
		''' Optional: the buffer will be filled with the initvalue or nothing, otherwise.
		''' By default <i>nothing</i> (fast initialization).
		''' </param>
		''' <returns>A <see cref="ArrayBufferStruct(Of Byte)" /> with the serialized items</returns>
		Protected Shared Function DeserializeArrayBuffer(
			ms As MemoryStream, Optional initValue As Byte? = Nothing) As ArrayBufferStruct(Of Byte)

			' get the array length and the item count
			Dim arrayLength As Integer = ReadInteger(ms)
			If arrayLength = 0 Then Return Nothing

			' create and initialize a buffer with arrayLength
			Dim buffer(arrayLength - 1) As Byte
			Dim c As Integer = ReadInteger(ms)

			' initialize buffer
			If initValue.HasValue Then CommonFunctions.MemSet(buffer, initValue.Value)

			ms.Read(buffer, 0, c)

			Return New ArrayBufferStruct(Of Byte) With {.Count = c, .Items = buffer}
		End Function

		''' <summary>
		''' Deserializes binary array data into a <see cref="ArrayBufferStruct(Of T)" />.
		''' </summary>
		''' <typeparam name="T">The generic type in <see cref="ArrayBufferStruct(Of T)" />.</typeparam>
		''' <param name="ms">The stream to read. This class needs firm binary data.</param>
		''' <returns>A <see cref="ArrayBufferStruct(Of T)" /> with the serialized items</returns>
		Protected Shared Function DeserializeArrayBuffer(Of T)(ms As MemoryStream) As ArrayBufferStruct(Of T)

			' get the item count
			Dim arrayLength As Integer = ReadInteger(ms)
			If arrayLength = 0 Then Return Nothing

			Dim buffer() As T = CType(Deserialize(ms), T())

			' get the resulting buffer
			Dim c As Integer = buffer.Length
			If c < arrayLength Then

				' resize buffer
				Dim old() As T = buffer
				ReDim buffer(arrayLength - 1)
				Array.Copy(old, buffer, c)
			End If

			Return New ArrayBufferStruct(Of T) With {.Count = c, .Items = buffer}
		End Function

		''' <summary>
		''' Deserializes binary array data into a <see cref="ArrayBufferStruct(Of T)" />.
		''' </summary>
		''' <typeparam name="T">The generic type in <see cref="ArrayBufferStruct(Of T)" /> as structure.</typeparam>
		''' <param name="ms">The stream to read. This class needs firm binary data.</param>
		''' <param name="initValue">The initialization value of the buffer.</param>
		''' <returns>A <see cref="ArrayBufferStruct(Of T)" /> with the serialized items</returns>
		Protected Shared Function DeserializeArrayBuffer(Of T As Structure)(
			ms As MemoryStream, initValue As Byte) As ArrayBufferStruct(Of T)

			' get the array length and the item count
			Dim arrayLength As Integer = ReadInteger(ms)
			If arrayLength = 0 Then Return Nothing

			' create and initialize a buffer with arrayLength
			Dim buffer() As T = CType(Deserialize(ms), T())

			' get the resulting buffer
			Dim c As Integer = buffer.Length
			If c < arrayLength Then

				' initialize and resize buffer
				Dim old() As T = buffer
				ReDim buffer(arrayLength - 1)
				CommonFunctions.MemSet(buffer, initValue)
				Array.Copy(old, buffer, c)
			End If

			Return New ArrayBufferStruct(Of T) With {.Count = c, .Items = buffer}
		End Function

		''' <summary>
		''' Deserializes binary data into a <see cref="ArrayBufferStruct(Of TBlittable)" />.
		''' </summary>
		''' <typeparam name="TBlittable">The generic type in <see cref="ArrayBufferStruct(Of TBlittable)" /> as blittable structure.</typeparam>
		''' <param name="ms">The stream to read. This class needs firm binary data.</param>
		''' <returns>A <see cref="ArrayBufferStruct(Of TBlittable)" /> with the serialized items</returns>
		Protected Shared Function DeserializeBlittable(Of TBlittable As Structure)(
			ms As MemoryStream) As ArrayBufferStruct(Of TBlittable)

			' get the array length and the item count
			Dim arrayLength As Integer = ReadInteger(ms)
			Dim c As Integer = ReadInteger(ms)
			If arrayLength = 0 Then Return Nothing

			' get the serialized buffer
			Dim buffer(arrayLength - 1) As TBlittable
			Dim rawBuffer() As Byte = DeserializeArray(ms)

			' get the resulting buffer
			If rawBuffer IsNot Nothing Then CommonFunctions.memcpy(buffer, rawBuffer, rawBuffer.Length)

			Return New ArrayBufferStruct(Of TBlittable) With {.Count = c, .Items = buffer}
		End Function

		''' <summary>
		''' Gets the number of items contained in the byte stream.
		''' Requires that the byte sequence was generated with one of the shared serialization functions.
		''' </summary>
		''' <param name="ms">The stream to read.</param>
		''' <returns>
		''' Returns the number of items or 0 if the stream doesn't contain the count of items
		''' or the stream doesn't contain a first dimension.
		''' </returns>
		Protected Shared Function GetBufferSize(ms As System.IO.MemoryStream) As Integer

			' save position before
			Dim pos As Integer = CInt(ms.Position)

			Try
				' create an array with the size of Integer
				Dim item(_sizeOfInteger - 1) As Byte

				' create an array with the size of Integer (4 bytes)
				Dim count(0) As Integer

				' read bytes of ms (4 bytes)
				ms.Read(item, 0, _sizeOfInteger)

				' transfer the byte[] sequence to integer
				CommonFunctions.memcpy(count, item, _sizeOfInteger)

				' get the count value
				Return count(0)

			Catch ex As Exception

				Return Nothing

			Finally
				' reset the originally position
				ms.Position = pos
			End Try
		End Function

		''' <summary>
		''' Writes the serialized trie into the serialization information.
		''' </summary>
		''' <param name="info">Serialization information.</param>
		''' <param name="context">Context.</param>
		Public Sub GetObjectData(info As SerializationInfo, context As StreamingContext) _
			Implements ISerializable.GetObjectData

			info.AddValue("data", Me.StreamOut(enumContentType.unrestricted), GetType(Byte()))
		End Sub

		''' <summary>
		''' Reads an consecutive integer value from a stream.
		''' </summary>
		''' <param name="ms">The stream to read.</param>
		''' <returns>Returns the <see cref="Integer" /> value.</returns>
		Protected Shared Function ReadInteger(ms As System.IO.MemoryStream) As Integer

			' Reads the value
			Dim value As Integer
			Dim bits As Integer
			Try
				For index As Integer = 1 To _sizeOfInteger

					value = value Or ((ms.ReadByte And &HFF) << bits)
					bits += 8
				Next

				Return value

			Catch
				Return Nothing
			End Try
		End Function

		''' <summary>
		''' Serializes an object into a binary data.
		''' </summary>
		''' <param name="ms">The target stream. Note that serialization is disabled for a stack overflow protection.</param>
		''' <param name="graph">The object to serialize.</param>
		Protected Shared Sub Serialize(ms As System.IO.MemoryStream, graph As Object)

			' save position
			Dim posBegin As Long = ms.Position

			' This object is thread-safe to serialize and deserialize any number of objects in any number of streams
			' in any number of contexts at the same time. See https://msdn.microsoft.com/en-us/library/system.runtime.serialization.formatters.binary.binaryformatter(v=vs.110).aspx
			Dim lockTaken As Boolean
			Try
				' Reserve the integer for the length
				WriteInteger(ms, 0)

				If graph IsNot Nothing Then

					' Gets the lock
					Global.System.Threading.Monitor.TryEnter(_bf, lockTaken)

					' Gets a internal binary formatter or create a new one. This is for saving an object instance.
					Dim bf As BinaryFormatter = If(lockTaken, _bf, New BinaryFormatter())

					' serialize an object instance
					bf.Serialize(ms, graph)

					' save the end position and set the position for writing the length
					Swap(posBegin, ms.Position)

					' write length
					WriteInteger(ms, CInt(posBegin - ms.Position - _sizeOfInteger))

					' reset position to end of stream
					ms.Position = posBegin

				End If

			Finally
				' Release the lock
				If lockTaken Then Global.System.Threading.Monitor.Exit(_bf)
			End Try
		End Sub

		''' <summary>
		''' Serializes a <see cref="Byte()" /> into a binary data.
		''' </summary>
		''' <param name="ms">The target stream. Note that serialization is disabled for a stack overflow protection.</param>
		''' <param name="graph">The items to serialize.</param>
		Protected Shared Sub SerializeArray(ms As System.IO.MemoryStream, graph() As Byte)
			Dim arrayLength As Integer = If(graph Is Nothing, 0, graph.Length)

			' write byte array
			WriteInteger(ms, arrayLength)
			If arrayLength <> 0 Then

				' write array to the stream
				ms.Write(graph, 0, arrayLength)
			End If
		End Sub

		''' <summary>
		''' Serializes a <see cref="Byte()" /> into a binary data.
		''' </summary>
		''' <param name="ms">The target stream. Note that serialization is disabled for a stack overflow protection.</param>
		''' <param name="graph">The items to serialize.</param>
		''' <param name="length">The length in bytes of the first dimension.</param>
		Protected Shared Sub SerializeArray(ms As System.IO.MemoryStream, graph() As Byte, length As Integer)

			' Gets the length of the first dimension
			Dim arrayLength As Integer = If(graph Is Nothing, 0, graph.Length)

			' is values buffer not empty?
			If length <> 0 AndAlso arrayLength <> 0 Then

				' write array counter and item count
				WriteInteger(ms, arrayLength)
				WriteInteger(ms, Math.Min(length, arrayLength))

				' write array to the stream
				ms.Write(graph, 0, Math.Min(length, arrayLength))

			Else
				' write only the length of array
				WriteInteger(ms, 0)
			End If
		End Sub

		''' <summary>
		''' Serializes a one-dimensional array into a binary data.
		''' </summary>
		''' <typeparam name="T">The generic type in array.</typeparam>
		''' <param name="ms">The target stream. Note that serialization is disabled for a stack overflow protection.</param>
		''' <param name="graph">The items to serialize.</param>
		''' <param name="length">The length in bytes of the first dimension.</param>
		Protected Shared Sub SerializeArray(Of T)(ms As System.IO.MemoryStream, graph() As T, length As Integer)

			' Gets the length of the first dimension
			Dim arrayLength As Integer = If(graph Is Nothing, 0, graph.Length)

			' is values buffer not empty?
			If length <> 0 AndAlso arrayLength <> 0 Then

				' write array counter
				WriteInteger(ms, arrayLength)

				' dimension greater than capacity?
				If arrayLength > length Then

					' resize array
					Dim newGraph(length - 1) As T
					Array.Copy(graph, newGraph, length)
					graph = newGraph
				End If

				' write array to the stream
				Serialize(ms, graph)

			Else
				' write only the length of array
				WriteInteger(ms, 0)
			End If
		End Sub

		''' <summary>
		''' Serializes a <see cref="ArrayBufferStruct(Of Byte)" /> into a binary data.
		''' </summary>
		''' <param name="ms">The target stream. Note that serialization is disabled for a stack overflow protection.</param>
		''' <param name="buffer">The structure to serialize.</param>
		Protected Shared Sub SerializeArrayBuffer(ms As System.IO.MemoryStream, buffer As ArrayBufferStruct(Of Byte))

			SerializeArray(ms, buffer.Items, buffer.Count)
		End Sub

		''' <summary>
		''' Serializes a <see cref="ArrayBufferStruct(Of T)" /> into a binary data.
		''' </summary>
		''' <param name="ms">The target stream. Note that serialization is disabled for a stack overflow protection.</param>
		''' <param name="buffer">The structure to serialize.</param>
		Protected Shared Sub SerializeArrayBuffer(Of T)(ms As System.IO.MemoryStream, buffer As ArrayBufferStruct(Of T))

			SerializeArray(ms, buffer.Items, buffer.Count)
		End Sub

		''' <summary>
		''' Serializes a <see cref="ArrayBufferStruct(Of TBlittable)" /> into a byte array.
		''' </summary>
		''' <typeparam name="TBlittable">The generic type in <see cref="ArrayBufferStruct(Of TBlittable)" /> as blittable structure.</typeparam>
		''' <param name="ms">The target stream.</param>
		''' <param name="buffer">The buffer to serialize.</param>
		Protected Shared Sub SerializeBlittable(Of TBlittable As Structure)(
			ms As System.IO.MemoryStream, buffer As ArrayBufferStruct(Of TBlittable))

			Dim arrayLength As Integer = If(buffer.Items Is Nothing, 0, buffer.Items.Length)
			Dim c As Integer = buffer.Count

			WriteInteger(ms, arrayLength)
			WriteInteger(ms, c)
			If arrayLength = 0 Then Exit Sub

			' is length of buffer membored ?
			If c = arrayLength Then
				SerializeArray(ms, CommonFunctions.MemConvert(buffer.Items))
			Else ' No

				' Creates new buffer
				Dim newBuffer(c - 1) As TBlittable
				Array.Copy(buffer.Items, newBuffer, c)

				SerializeArray(ms, CommonFunctions.MemConvert(newBuffer))
			End If
		End Sub

		''' <summary>
		''' Writes the content of the buffer to the stream.
		''' </summary>
		''' <param name="data">Byte() contains the binary data to read.</param>
		Public Sub StreamIn(data() As Byte)

			' set Position
			Using ms As New MemoryStream(data) With {.Position = 0}

				' read the contenttype of the stream
				Dim contentType As enumContentType = CType(ReadInteger(ms), enumContentType)

				' read entire trie
				If (contentType And enumContentType.unrestricted) = enumContentType.unrestricted Then Me.Clear()

				StreamInCore(ms, contentType)
			End Using
		End Sub

		''' <summary>
		''' Reads the content of the stream to buffer.
		''' </summary>
		''' <param name="ms">The stream to read.</param>
		''' <param name="contentType">Describes the contenttype of the stream.</param>
		Protected Overridable Sub StreamInCore(ms As MemoryStream, contentType As enumContentType)

			' read metadata
			If (contentType And enumContentType.metadata) = enumContentType.metadata Then

				' Read the serialized buffer
				Dim rawBuffer() As Byte = DeserializeArray(ms)

				Dim _integers(6) As Integer
				Dim _Entry(0) As Entry
				Dim intSize As Integer = 7 * _sizeOfInteger

				' For performance memcopy the buffer with metadata
				CommonFunctions.memcpy(_integers, rawBuffer, intSize)

				Dim _length As Integer
				Dim entryLength As Integer = _integers(0)
				_length = _integers(1)

				' set count
				_count = _integers(2)

				' set _freeEntries
				_freeEntries = _integers(3)

				' set link to count
				_linkToCount = _integers(4)

				' set minBucketIndex
				_minBucketsIndex = _integers(5)

				' set _nextFreeEntryIndex
				_nextFreeEntryIndex = _integers(6)

				' set _root
				CommonFunctions.memcpy(_Entry, 0, rawBuffer, intSize, _sizeOfEntry)
				intSize += _sizeOfEntry
				_root = _Entry(0)

				' resize buckets and entries
				If _length <> 0 Then

					' resize buckets
					ReDim _buckets(_length - 1)

					' initialize buckets
					CommonFunctions.MemSet(_buckets, CByte(255))

					' resize entries
					ReDim _entries(_length - 1)
					If entryLength <> 0 Then _
						CommonFunctions.memcpy(_entries, 0, rawBuffer, intSize, entryLength * _sizeOfEntry)

				End If

				' read _keys and apply the quorum to replenish the content
				_keys = DeserializeArray(Of TKey)(ms)
				If _keys Is Nothing AndAlso _length <> 0 Then _keys = New TKey(_length - 1) {}

				_defaultValue = CType(Deserialize(ms), TValue)

				If entryLength <> 0 Then

					' generate hash codes on x86 system if
					' the state file was imported on a x64 system
					If Not GetType(TKey).IsPrimitive Then
						If ((contentType And enumContentType.is64BitProcess) =
							enumContentType.is64BitProcess) <> Environment.Is64BitProcess OrElse
							GetType(TKey) IsNot GetType(String) Then

							For index As Integer = 0 To entryLength - 1
								' Only if key is not null
								If _keys(index) IsNot Nothing Then _
									_entries(index).HashCode = GetHashCode(_keys(index), _comparer)
							Next
						End If
					End If

					' Reserve the parent indexes of the entries in use
					For index As Integer = 0 To entryLength - 1
						If CheckTrieIndex(index) Then UpdateEntry(index, _length)
					Next
				End If
			End If

			' read data
			If (contentType And enumContentType.data) = enumContentType.data Then
				_values = DeserializeArray(Of TValue)(ms)
				If _values Is Nothing AndAlso _entries IsNot Nothing Then _values = New TValue(_entries.Length - 1) {}
				_rootValue = CType(Deserialize(ms), TValue)
			End If

			If (contentType And enumContentType.unrestricted) <> enumContentType.unrestricted Then
				AdjustContents()
			End If
		End Sub

		''' <summary>
		''' Creates a new state as a byte array from the current <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.
		''' </summary>
		''' <returns>A new buffer as binary array.</returns>
		Public Function StreamOut(contentType As enumContentType) As Byte()

			Dim result() As Byte
			Using ms As New System.IO.MemoryStream
				Me.StreamOutCore(ms, contentType)

				' Sets the position to beginning
				ms.Position = 0

				' create a new array
				result = ms.ToArray
			End Using

			Return result
		End Function

		''' <summary>
		''' Creates a new state as byte array from the current trie.
		''' </summary>
		''' <param name="ms">The target stream.</param>
		''' <param name="contentType">Describes the contenttype of the byte array.</param>
		Protected Overridable Sub StreamOutCore(ms As System.IO.MemoryStream, contentType As enumContentType)

			Dim _length As Integer = If(_entries Is Nothing, 0, _entries.Length)
			Dim entryLength As Integer = If(_length <> 0, _count + _freeEntries, 0)

			contentType = CType(
				(CInt(contentType) And &HFFFFFF) Or
				If(Environment.Is64BitProcess, CInt(enumContentType.is64BitProcess), 0) Or
				If(Environment.Is64BitOperatingSystem, CInt(enumContentType.is64BitOS), 0), enumContentType)

			' write the state of data
			WriteInteger(ms, CInt(contentType))

			' write metadata
			If (contentType And enumContentType.metadata) = enumContentType.metadata Then

				Dim buffer() As Byte
				Dim intSize As Integer = 7 * _sizeOfInteger
				Dim newSize As Integer = intSize + (entryLength + 1) * _sizeOfEntry
				Dim _integers() As Integer =
					{entryLength, _length, _count, _freeEntries, _linkToCount, _minBucketsIndex, _nextFreeEntryIndex}
				ReDim buffer(newSize - 1)

				' For performance memcopy the metadata
				CommonFunctions.memcpy(buffer, _integers, intSize)

				' For performance memcopy copy the metadata
				CommonFunctions.memcpy(buffer, intSize, New Entry() {_root}, 0, _sizeOfEntry)
				intSize += _sizeOfEntry

				If entryLength <> 0 Then _
					CommonFunctions.memcpy(buffer, intSize, _entries, 0, entryLength * _sizeOfEntry)

				SerializeArray(ms, buffer)

				' serialize key field
				SerializeArray(ms, _keys, entryLength)

				Serialize(ms, _defaultValue)
			End If

			' write data
			If (contentType And enumContentType.data) = enumContentType.data Then

				' serialize values
				SerializeArray(ms, _values, entryLength)

				' serialize rootvalue
				Serialize(ms, _rootValue)
			End If

		End Sub

		''' <summary>
		''' Writes an integer value to a stream.
		''' </summary>
		''' <param name="ms">The stream to write the <see cref="Integer" /> value.</param>
		''' <param name="value">The value to write.</param>
		Protected Shared Sub WriteInteger(ms As System.IO.MemoryStream, value As Integer)

			' Writes into the frame buffer
			Dim last As Integer = _sizeOfInteger - 1
			Dim buffer(last) As Byte
			For i As Integer = 0 To last

				buffer(i) = CByte(value And &HFF)
				value = value >> 8
			Next

			ms.Write(buffer, 0, _sizeOfInteger)
		End Sub

#End Region

#Region "Public & Protected Properties"

		''' <summary>
		''' Gets or sets the total allocated capacity of the elements in this trie.
		''' <see cref="Trie(Of TKey, TComparerFactory, TValue).Capacity" /> and the new value will never be less than 3 or larger than <see cref="Int32.MaxValue" />.
		''' </summary>
		''' <exception cref="ArgumentOutOfRangeException">value exceeds <see cref="Int32.MaxValue" /> or is less than 0.</exception>
		Public Property Capacity As Integer
			Get

				Return If(Me._entries Is Nothing, 0, Me._entries.Length)
			End Get
			Set(value As Integer)

				' Is the trie empty?
				If Me._entries Is Nothing Then

					' calculate the buckets index
					value = Common.CommonFunctions.NearestBucketSize(value) - 1

					' reserve the buckets
					ReDim Me._buckets(value)

					' initialize buckets
					CommonFunctions.MemSet(Me._buckets, CByte(255))

					' resize entries
					ReDim Me._entries(value)

					' resize keys
					ReDim Me._keys(value)

					' resize values
					ReDim Me._values(value)

				ElseIf Me._entries.Length < value Then

					value = Common.CommonFunctions.NearestBucketSize(value)

					' reserve the buckets
					ReDim Me._buckets(value - 1)

					' initialize buckets
					CommonFunctions.MemSet(Me._buckets, CByte(255))

					Dim entries(value - 1) As Entry
					CommonFunctions.memcpy(entries, Me._entries, Me._entries.Length * _sizeOfEntry)
					Me._entries = entries

					' resize keys
					Dim keys(value - 1) As TKey
					Array.Copy(Me._keys, keys, Me._keys.Length)
					Me._keys = keys

					' resize values
					Dim values(value - 1) As TValue
					Array.Copy(Me._values, values, Me._values.Length)
					Me._values = values

					If Me._count <> 0 Then

						' load the entries in use
						For i As Integer = 0 To Me._count + Me._freeEntries - 1
							If CheckTrieIndex(i) Then UpdateEntry(i, value)
						Next

					End If
				End If
			End Set
		End Property

		''' <summary>
		''' Gets the <paramref name="parentTrieIndex" /> <see cref="enumCardinality" />.
		''' </summary>
		''' <param name="parentTrieIndex">Must be greater than -1 and must not be a linked trie index.</param>
		''' <returns>One of the values of the <see cref="enumCardinality" /> enumeration.</returns>
		''' <remarks>
		''' <para>
		''' If the argument of <paramref name="parentTrieIndex"/> is a logical link trie index, the original trie index will be used.
		''' </para>
		''' <para>
		''' If the argument of <paramref name="parentTrieIndex"/> is not a logical link index, the argument is assumed to be valid.
		''' </para>
		''' </remarks>
		Default Public ReadOnly Property Cardinality(parentTrieIndex As Integer) As enumCardinality
			Get

				Dim trieIndex As Integer = If(parentTrieIndex < 0, _root.FirstChildEntryIndex,
					If(CheckParentTrieIndex(parentTrieIndex),
						_entries(parentTrieIndex).FirstChildEntryIndex, -1))
				If trieIndex = -1 Then Return enumCardinality.zero

				If _entries(trieIndex).NextSiblingEntryIndex = -1 Then Return enumCardinality.one

				Return enumCardinality.multi
			End Get
		End Property

		''' <summary>
		''' Checks the parent index. If isn't a locale original parent trie index, the index will be corrected.
		''' </summary>
		''' <param name="parentTrieIndex">Must be greater than -1 and must not be a linked trie index.</param>
		''' <returns>True if the parent index is valid.</returns>
		''' <remarks>
		''' <para>
		''' If the argument of <paramref name="parentTrieIndex"/> is a logical link trie index, the original trie index will be used.
		''' </para>
		''' <para>
		''' If the argument of <paramref name="parentTrieIndex"/> is not a logical link index, the argument is assumed to be valid.
		''' </para>
		''' </remarks>
		<MethodImpl(MethodImplOptions.AggressiveInlining)> _
		Protected Function CheckParentTrieIndex(ByRef parentTrieIndex As Integer) As Boolean

			If _count <> 0 AndAlso parentTrieIndex >= 0 AndAlso parentTrieIndex < _entries.Length Then

				' is the index a link index
				If _entries(parentTrieIndex).FirstChildEntryIndex < -1 Then _
					parentTrieIndex = GetLinkedToParentTrieIndex(parentTrieIndex)

				' is the entry in use
				Return _entries(parentTrieIndex).ParentEntryIndex <> 0 OrElse
					_entries(parentTrieIndex).FirstChildEntryIndex <> 0
			End If
			Return False
		End Function

		''' <summary>
		''' Checks the trie index.
		''' </summary>
		''' <param name="trieIndex">Must be greater than -1.</param>
		''' <returns>True if the trie index is valid.</returns>
		<MethodImpl(MethodImplOptions.AggressiveInlining)> _
		Protected Function CheckTrieIndex(trieIndex As Integer) As Boolean

			' is the index in range and the entry in use
			Return _count <> 0 AndAlso trieIndex >= 0 AndAlso trieIndex < _entries.Length AndAlso
				(_entries(trieIndex).ParentEntryIndex <> 0 OrElse _entries(trieIndex).FirstChildEntryIndex <> 0)
		End Function

		''' <summary>
		''' Checks the parent index. If isn't a locale original parent trie index, the index will be corrected.
		''' </summary>
		''' <param name="trieIndex">
		''' In entry: Must be greater than -1 and must be a full-scope linked trie index.
		''' In exit: If the trieIndex was a full-scope linked TrieIndex originally it retains that value.
		''' In all other cases it is the locale parent trie index.
		''' </param>
		''' <returns>True if the parent index is valid.</returns>
		''' <remarks>
		''' <para>
		''' If the argument of <paramref name="trieIndex"/> is a logical full-scope link trie index, the locale parent trie index will be used.
		''' </para>
		''' <para>
		''' If the argument of <paramref name="trieIndex"/> is not a logical full-scope link index, the argument is assumed to be valid.
		''' </para>
		''' </remarks>
		<MethodImpl(MethodImplOptions.AggressiveInlining)>
		Protected Function CheckTrieIndexFullScope(ByRef trieIndex As Integer) As Boolean

			If _count <> 0 AndAlso trieIndex >= 0 AndAlso trieIndex < _entries.Length Then
				Dim firstChildEntryIndex As Integer = _entries(trieIndex).FirstChildEntryIndex
				If firstChildEntryIndex < -1 AndAlso (firstChildEntryIndex And ciFullScope) = ciFullScope Then _
					trieIndex = GetLinkedToParentTrieIndex(trieIndex)
				Return _entries(trieIndex).ParentEntryIndex <> 0 OrElse _entries(trieIndex).FirstChildEntryIndex <> 0
			End If
			Return False
		End Function

		''' <summary>
		''' Create a new entry.
		''' </summary>
		''' <param name="parentTrieIndex">Parent <see cref="TrieIndex" /> of the entry.</param>
		''' <param name="key">The key of the new entry.</param>
		''' <returns>The index of the entry.</returns>
		Protected Function CreateEntry(parentTrieIndex As Integer, key As TKey) As Integer

			' Resize buckets
			Dim _length As Integer = If(_entries Is Nothing, Resize, _entries.Length)

			' Gets the hash code
			Dim hashCode As Integer = GetHashCode(key, _comparer)

			Return CreateEntryCore(parentTrieIndex, key, hashCode, _length,
				GetBucketIndex(hashCode, parentTrieIndex, _length))
		End Function

		''' <summary>
		''' Create a new entry.
		''' </summary>
		''' <param name="parentTrieIndex">Parent <see cref="TrieIndex" /> of the entry.</param>
		''' <param name="key">The key of the new entry.</param>
		''' <param name="hashCode">The actual (see <see cref="Trie(Of TKey, TComparerFactory, TValue).GetHashCode(TKey)" />)
		''' hashcode of the <paramref name="key" />.</param>
		''' <returns>The index of the entry.</returns>
		Protected Function CreateEntry(parentTrieIndex As Integer, key As TKey, hashCode As Integer) As Integer

			' Resize buckets
			Dim _length As Integer = If(_entries Is Nothing, Resize, _entries.Length)

			' Create the entry
			Return CreateEntryCore(parentTrieIndex, key, hashCode, _length,
				GetBucketIndex(hashCode, parentTrieIndex, _length))
		End Function

		''' <summary>
		''' Create a new entry.
		''' </summary>
		''' <param name="parentTrieIndex">Parent <see cref="TrieIndex" /> of the entry.</param>
		''' <param name="key">The key of the new entry.</param>
		''' <param name="hashCode">The actual hashcode of the key.</param>
		''' <param name="length">The maximumlength of the buffer.</param>
		''' <param name="bucketIndex">The actual bucketindex.</param>
		''' <returns>The index of the entry.</returns>
		Protected Overridable Function CreateEntryCore(
			parentTrieIndex As Integer, key As TKey, hashCode As Integer, length As Integer,
			bucketIndex As Integer) As Integer

			' has the entry a single parent or is it a new child of the root trie?
			Dim entryIndex As Integer
			If _nextFreeEntryIndex > -1 Then

				' xt stands with renewed released Entry.
				entryIndex = _nextFreeEntryIndex
				_nextFreeEntryIndex = _entries(entryIndex).NextEntryIndex

				' Reduce count of free entires
				_freeEntries -= 1
			Else

				' xt stands for the new entry
				entryIndex = _count

				' Must the buffer be resized
				If length = _count Then bucketIndex = GetBucketIndex(hashCode, parentTrieIndex, Resize())
			End If

			' The new entry
			_entries(entryIndex) = New Entry(Me, parentTrieIndex, entryIndex, hashCode, _buckets(bucketIndex))

			_keys(entryIndex) = key

			_values(entryIndex) = _defaultValue

			' Put enty into thr root of the trie
			_buckets(bucketIndex) = entryIndex

			' Increase count
			_count += 1

			Return entryIndex
		End Function

		''' <summary>
		''' Return the Create-Entry-Support. Enable Create-Entry, when interface can build new entry. Otherwise disable entry creation.
		''' </summary>
		Protected Overridable ReadOnly Property CreateEntrySupported As Boolean
			Get

				Return _createEntrySupported
			End Get
		End Property

		''' <summary>
		''' Removes all nodes and subnodes from this <see cref="Trie(Of TKey, TComparerFactory, TValue)"/>.
		''' </summary>
		Public Overridable Sub Clear()

			' Guaranteed minimal allocation
			If (_minBucketsIndex <> 0) Then

				' reinitialize buckets
				ReDim _buckets(_minBucketsIndex)
				CommonFunctions.MemSet(_buckets, CByte(255))

				' reinitialize entries
				ReDim _entries(_minBucketsIndex)

				' reinitialize keys
				ReDim _keys(_minBucketsIndex)

				' reinitialize values
				ReDim _values(_minBucketsIndex)

			Else

				' deallocate all arrays
				_entries = Nothing
				_buckets = Nothing
				_keys = Nothing
				_values = Nothing
			End If

			' reinitialize various fields
			_count = 0
			_linkToCount = 0
			_nextFreeEntryIndex = -1
			_freeEntries = 0

			' Initialize root
			_root = New Entry With {
				.FirstChildEntryIndex = -1,
				.NextSiblingEntryIndex = -1,
				.PreviousSiblingEntryIndex = -1}
			_rootValue = Nothing
		End Sub

		''' <summary>
		''' Removes all nodes and subnodes from <paramref name="parentTrieIndex" />.
		''' </summary>
		''' <param name="parentTrieIndex">The index of parent of nodes which should be deleted.</param>
		''' <remarks>
		''' <para>
		''' If the argument of <paramref name="parentTrieIndex"/> is a logical link trie index, the original trie index will be used.
		''' </para>
		''' <para>
		''' If the argument of <paramref name="parentTrieIndex"/> is not a logical link index, the argument is assumed to be valid.
		''' </para>
		''' </remarks>
		Public Overridable Sub Clear(parentTrieIndex As Integer)
			If parentTrieIndex < 0 Then
				Me.Clear()
				Exit Sub
			End If

			' Gets the original index,
			' if the index is a linked trie index,
			' otherwise the trie index.
			If Not CheckParentTrieIndex(parentTrieIndex) Then Exit Sub

			Do
				Dim childTrieIndex As Integer = _entries(parentTrieIndex).FirstChildEntryIndex

				' Is Child?
				If childTrieIndex = -1 Then _
					Exit Do

				RemoveAt(childTrieIndex)
			Loop

		End Sub

		''' <summary>
		''' Gets a value that indicates whether the <see cref="Trie(Of TKey, TComparerFactory, TValue)"/>
		''' contains any node with a distinct key of the specified <paramref name="key" />.
		''' </summary>
		''' <param name="key">
		''' The key to determine whether the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />
		''' contains a node with the specified <paramref name="key" />.
		''' </param>
		Public Function ContainsKey(key As TKey) As Boolean

			Return TryIndexOfCore(-1, key) <> -1
		End Function

		''' <summary>
		''' Gets a value that indicates whether the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />
		''' contains any node with a distinct key of the specified parentTrieIndex's child nodes.
		''' </summary>
		''' <param name="parentTrieIndex">
		''' Specifies the index of the parent node.
		''' </param>
		''' <param name="key">
		''' The key to determine whether the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />
		''' contains a node with the specified <paramref name="key" />.
		''' </param>
		Public Function ContainsKey(parentTrieIndex As Integer, key As TKey) As Boolean

			Return TryIndexOfCore(parentTrieIndex, key) <> -1
		End Function

		''' <summary>
		''' Gets a value that indicates whether the <see cref="Trie(Of TKey, TComparerFactory, TValue)"/>
		''' contains a path with the specified <paramref name="keys" />.
		''' </summary>
		''' <param name="keys">The array of keys to determine whether the <see cref="Trie(Of TKey, TComparerFactory, TValue)"/> contains.</param>
		''' <returns>Returns true if <paramref name="keys" /> are found in the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />; otherwise, false.</returns>
		Public Function ContainsPath(ParamArray keys() As TKey) As Boolean

			Return TryIndexOf(-1, keys) <> -1
		End Function

		''' <summary>
		''' Gets a value that indicates whether the <see cref="Trie(Of TKey, TComparerFactory, TValue)"/>
		''' contains a path with the values of the specified <paramref name="keys" />.
		''' </summary>
		''' <param name="parentTrieIndex">The index of the parent node.</param>
		''' <param name="keys">The array of keys to determine whether the <see cref="Trie(Of TKey, TComparerFactory, TValue)"/> contains. </param>
		''' <returns>Returns true if key values are found in the <see cref="Trie(Of TKey, TComparerFactory, TValue)"/>; otherwise, false.</returns>
		Public Function ContainsPath(parentTrieIndex As Integer, ParamArray keys() As TKey) As Boolean

			Return TryIndexOf(parentTrieIndex, keys) <> -1
		End Function

		''' <summary>
		''' Creates a copy of the current instance.
		''' </summary>
		''' <returns>A new <see cref="Trie(Of TKey, TComparerFactory, TValue)" /> instance.</returns>
		Public Function Copy() As Trie(Of TKey, TComparerFactory, TValue)

			' copy into a new container
			Return CopyTo(New Trie(Of TKey, TComparerFactory, TValue))
		End Function

		''' <summary>
		''' Creates a copy of the current trie.
		''' </summary>
		''' <param name="fnCopyValue">The
		''' <see cref="Func(Of TResult)"/> returns a copy of the value type of the trie.</param>
		''' <returns>A new <see cref="Trie(Of TKey, TComparerFactory, TValue)" /> instance.</returns>
		''' <remarks>
		''' In case of a <see cref="Trie(Of TKey, TComparerFactory, TValue)" /> instance,
		''' the <paramref name="fnCopyValue" /> returns the value itself
		''' and not a copy (see: <see cref="Copy(Func(Of Integer, TValue, TValue))" />).
		''' </remarks>
		Public Function Copy(fnCopyValue As Func(Of TValue, TValue)) As Trie(Of TKey, TComparerFactory, TValue)

			' Copy value
			Return UpdateValues(Me.Copy, fnCopyValue)
		End Function

		''' <summary>
		''' Creates a copy of the current trie.
		''' </summary>
		''' <param name="fnCopyValue">The
		''' <see cref="Func(Of Integer, TResult)"/> returns a copy of the value type of the trie.</param>
		''' <returns>A new <see cref="Trie(Of TKey, TComparerFactory, TValue)" /> instance.</returns>
		Public Function Copy(fnCopyValue As Func(Of Integer, TValue, TValue)) As Trie(Of TKey, TComparerFactory, TValue)

			Return UpdateValues(Me.Copy, fnCopyValue)
		End Function

		''' <summary>
		''' Performs a copy of the current instance to <paramref name="trie" />.
		''' </summary>
		''' <typeparam name="TTrie">
		''' The type of the <see cref="Trie(Of TKey, TComparerFactory, TValue)" /> instance on which to copy the data.
		''' </typeparam>
		''' <param name="trie">The <see cref="Trie(Of TKey, TComparerFactory, TValue)" /> instance to copy to.</param>
		''' <returns>The copied <see cref="Trie(Of TKey, TComparerFactory, TValue)" /> instance.</returns>
		Protected Function CopyTo(Of TTrie As Trie(Of TKey, TComparerFactory, TValue))(
			trie As TTrie) As TTrie

			' Is trie empty
			If Not (_entries Is Nothing) Then
				Dim _length As Integer = _buckets.Length

				ReDim trie._buckets(_length - 1)
				Array.Copy(_buckets, trie._buckets, _length)

				ReDim trie._entries(_length - 1)
				CommonFunctions.memcpy(trie._entries, _entries, _entries.Length * _sizeOfEntry)

				ReDim trie._keys(_length - 1)
				Array.Copy(_keys, trie._keys, _length)

				ReDim trie._values(_length - 1)
				Array.Copy(_values, trie._values, _length)
			End If

			trie._count = _count
			trie._linkToCount = _linkToCount
			trie._nextFreeEntryIndex = _nextFreeEntryIndex
			trie._freeEntries = _freeEntries
			trie._rootValue = _rootValue
			trie._defaultValue = _defaultValue

			' Initialize _root
			trie._root = _root

			Return trie
		End Function

		''' <summary>
		''' Gets the number of key/value pairs contained in the trie.
		''' </summary>
		''' <value>The number of key/value pairs contained in the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.</value>
		Public ReadOnly Property Count As Integer
			Get

				Return _count
			End Get
		End Property

		''' <summary>
		''' Gets the number of children of the <paramref name="parentTrieIndex" />.
		''' </summary>
		''' <value>The number of children of the <paramref name="parentTrieIndex" />.</value>
		Public ReadOnly Property Count(parentTrieIndex As Integer) As Integer
			Get
				Dim res As Integer = Nothing
				Dim i As Integer = If(parentTrieIndex < 0, _root.FirstChildEntryIndex,
					If(CheckParentTrieIndex(parentTrieIndex),
						_entries(parentTrieIndex).FirstChildEntryIndex, -1))
				While i >= 0
					res += 1
					i = _entries(i).NextSiblingEntryIndex
				End While

				Return res

			End Get
		End Property

		''' <summary>
		''' Determines whether the specified objects are equal.
		''' The <see cref="Equals(TKey, TKey, Int32)" /> method uses the <see cref="_comparer" /> if <paramref name="ignoreComparer" />
		''' is zero, and otherwise Object.Equals.
		''' </summary>
		''' <param name="x">The first object of type TKey to compare.</param>
		''' <param name="y">The second object of type TKey to compare.</param>
		''' <param name="ignoreComparer">Is the comparer necessary or use Object.Equals</param>
		''' <returns>true if and only if the specified objects are equal; otherwise, false.</returns>
		<MethodImpl(MethodImplOptions.AggressiveInlining)> _
		Protected Overloads Function Equals(x As TKey, y As TKey, ignoreComparer As Integer) As Boolean

			If ignoreComparer = 0 AndAlso _comparer IsNot Nothing Then Return _comparer.Equals(x, y)

			If x IsNot Nothing Then Return x.Equals(y)
			Return y Is Nothing OrElse y.Equals(Nothing)
		End Function

		''' <summary>
		''' Gets the index of the <paramref name="parentTrieIndex" />'s first child entry.
		''' </summary>
		''' <param name="parentTrieIndex">The index of the parent node. Use index -1 for the root level.</param>
		''' <returns>
		''' Returns the <see cref="Int32">index</see> of the first child entry, if <see cref="Trie(Of TKey, TComparerFactory, TValue)"/>
		''' contains a entry with the specified <paramref name="parentTrieIndex" />; otherwise, -1.
		''' </returns>
		Public ReadOnly Property FirstChildTrieIndex(parentTrieIndex As Integer) As Integer
			Get

				' gets the first child entry of the root level 
				If Not (parentTrieIndex = -1) Then _
					Return If(Me.CheckParentTrieIndex(parentTrieIndex), _
						Me._entries(parentTrieIndex).FirstChildEntryIndex, -1)

				Return _root.FirstChildEntryIndex
			End Get
		End Property

		''' <summary>
		''' Frees an entry from the trie and discards the key and value.
		''' </summary>
		''' <param name="entryIndex">Entry index in entries array.</param>
		''' <param name="bucketIndex">Bucket of the hash code.</param>
		''' <param name="includeRelationships">Gets options of parent, child and sibling relationships should be discarded.</param>
		<MethodImpl(MethodImplOptions.AggressiveInlining)> _
		Protected Sub Free(entryIndex As Integer, bucketIndex As Integer, includeRelationships As Boolean)

			' Gets the previous entryIndex
			' This remove must be before the clear of relations, otherwise the result is -1!
			Dim previous As Integer = GetPreviousEntryIndex(bucketIndex, entryIndex)

			If previous = -1 Then
				_buckets(bucketIndex) = _entries(entryIndex).NextEntryIndex
			Else
				_entries(previous).NextEntryIndex = _entries(entryIndex).NextEntryIndex
			End If

			If includeRelationships = True Then _
				FreeRelationships(entryIndex)
		End Sub

		''' <summary>
		''' Frees relationships between a entryIndex and parents, siblings, children.
		''' </summary>
		''' <param name="entryIndex">Entry to free.</param>
		Protected Sub FreeRelationships(entryIndex As Integer)

			Dim previous As Integer = _entries(entryIndex).PreviousSiblingEntryIndex
			Dim [next] As Integer = _entries(entryIndex).NextSiblingEntryIndex
			Dim parent As Integer = _entries(entryIndex).ParentEntryIndex

			' Unlink the entry from the previous sibling or from the parent
			If previous <> -1 Then
				_entries(previous).NextSiblingEntryIndex = [next]
			ElseIf parent = -1 Then
				_root.FirstChildEntryIndex = [next]
			Else
				_entries(parent).FirstChildEntryIndex = [next]
			End If

			' Unlink the entry from the next sibling or update the last child of the parent
			If [next] <> -1 Then
				_entries([next]).PreviousSiblingEntryIndex = previous
			ElseIf previous <> -1 Then
				If parent = -1 Then
					_root.Register = (_root.Register And ciIgnoreComparerMask) Or previous
				Else
					_entries(parent).Register =
						(_entries(parent).Register And ciIgnoreComparerMask) Or previous
				End If
			End If
		End Sub

		''' <summary>
		''' Gets the index of the bucket to which key should belong.
		''' </summary>
		''' <param name="hashCode">The hash code of the key, see <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.</param>
		''' <param name="parentTrieIndex">The index of the parent node.</param>
		''' <param name="length">The length of the buckets.</param>
		''' <returns>The index of the bucket.</returns>
		<MethodImpl(MethodImplOptions.AggressiveInlining)> _
		Protected Shared Function GetBucketIndex(hashCode As Integer, parentTrieIndex As Integer, length As Integer) _
			As Integer

			' Get the bucket index
			Return CInt((clPreHashCodeMultiplier * (hashCode And &HFFFFFFFFL) + (parentTrieIndex And &HFFFFFFFFL)) _
				Mod length)
		End Function

		''' <summary>
		''' Gets the index of the bucket to which key should belong.
		''' </summary>
		''' <param name="preHashCode">The hash code of the key, see <see cref="Trie(Of TKey, TComparerFactory, TValue)" /> multiplied by <see cref="clPreHashCodeMultiplier" />.</param>
		''' <param name="parentTrieIndex">The index of the parent node.</param>
		''' <param name="length">The length of the buckets.</param>
		''' <returns>The index of the bucket.</returns>
		<MethodImpl(MethodImplOptions.AggressiveInlining)> _
		Protected Shared Function GetBucketIndex(preHashCode As Long, parentTrieIndex As Integer, length As Integer) _
			As Integer

			' Get the bucket index
			Return CInt((preHashCode + (parentTrieIndex And &HFFFFFFFFL)) Mod length)
		End Function

		''' <summary>
		''' Gets the enumerator that can enumerate the child trie indexes of the <paramref name="parentTrieIndex" />.
		''' </summary>
		''' <param name="parentTrieIndex">The index of the parent node.</param>
		Public Iterator Function GetChildren(parentTrieIndex As Integer) As IEnumerable(Of Integer)
			Dim trieIndex As Integer = If(parentTrieIndex < 0, _root.FirstChildEntryIndex,
				If(CheckParentTrieIndex(parentTrieIndex),
					_entries(parentTrieIndex).FirstChildEntryIndex, -1))

			Do While trieIndex >= 0
				Yield trieIndex

				trieIndex = _entries(trieIndex).NextSiblingEntryIndex
			Loop
		End Function

		''' <summary>
		''' Gets an enumerator pointing to the first child of the specified <paramref name="parentTrieIndex" /> using the specified <paramref name="orderMode" />.
		''' </summary>
		''' <param name="parentTrieIndex">The index of the parent node. The pointer of the enumerator refers to the descendant nodes of the specified <paramref name="parentTrieIndex" />; therefore, the key and value returned by the enumerator refer to the descendants.  </param>
		''' <param name="orderMode">The <see cref="enumOrderMode"/> to use when comparing elements.</param>
		''' <returns>Returns an enumerator.</returns>
		Public Function GetDescendants(parentTrieIndex As Integer, orderMode As enumOrderMode) As IEnumerable(Of Integer)

			' Get the descendants
			Dim trieIndex As Integer = If(parentTrieIndex < 0, _root.FirstChildEntryIndex,
				If(CheckParentTrieIndex(parentTrieIndex),
					_entries(parentTrieIndex).FirstChildEntryIndex, -1))
			If trieIndex >= 0 Then
				Select Case orderMode
					Case enumOrderMode.postOrder
						Return GetDescendantsPostOrder(trieIndex)

					Case enumOrderMode.preOrder
						Return GetDescendantsPreOrder(trieIndex)

					Case enumOrderMode.traverse
						Return GetDescendantsTraverse(trieIndex)
				End Select
			End If

			' Return an empty enumeration
			Return GetDescendantsEmpty()
		End Function

		''' <summary>
		''' Gets an empty enumeration of trie indexes.
		''' </summary>
		Protected Shared Iterator Function GetDescendantsEmpty() As IEnumerable(Of Integer)
		End Function

		''' <summary>
		''' Gets the trie indexes of the <paramref name="entryIndex" />, its siblings and their descendants in post order.
		''' </summary>
		''' <param name="entryIndex">The first entry index.</param>
		Private Iterator Function GetDescendantsPostOrder(entryIndex As Integer) As IEnumerable(Of Integer)
			Dim stack As New Stack(Of Integer)

			Do
				' descend to the deepest first child
				Do
					If _entries(entryIndex).FirstChildEntryIndex < -1 Then
						Dim linkedToTrieIndex As Integer = GetLinkedToParentTrieIndex(entryIndex)
						If _entries(linkedToTrieIndex).FirstChildEntryIndex > -1 Then
							stack.Push(entryIndex)
							entryIndex = _entries(linkedToTrieIndex).FirstChildEntryIndex
							Continue Do
						End If
					End If

					If _entries(entryIndex).FirstChildEntryIndex <= -1 Then Exit Do

					stack.Push(entryIndex)
					entryIndex = _entries(entryIndex).FirstChildEntryIndex
				Loop

				' return the entry and ascend until a next sibling exists
				Do
					Yield entryIndex

					If _entries(entryIndex).NextSiblingEntryIndex <> -1 Then
						entryIndex = _entries(entryIndex).NextSiblingEntryIndex
						Exit Do
					End If

					If stack.Count = 0 Then Return
					entryIndex = stack.Pop
				Loop
			Loop
		End Function

		''' <summary>
		''' Gets the trie indexes of the <paramref name="entryIndex" />, its siblings and their descendants in pre order.
		''' </summary>
		''' <param name="entryIndex">The first entry index.</param>
		Private Iterator Function GetDescendantsPreOrder(entryIndex As Integer) As IEnumerable(Of Integer)
			Dim stack As New Stack(Of Integer)
			stack.Push(entryIndex)

			Do While stack.Count <> 0
				entryIndex = stack.Pop
				Yield entryIndex

				' push the next sibling
				If _entries(entryIndex).NextSiblingEntryIndex <> -1 Then _
					stack.Push(_entries(entryIndex).NextSiblingEntryIndex)

				' follow the link
				If _entries(entryIndex).FirstChildEntryIndex < -1 Then _
					entryIndex = GetLinkedToParentTrieIndex(entryIndex)

				' push the first child
				If _entries(entryIndex).FirstChildEntryIndex > -1 Then _
					stack.Push(_entries(entryIndex).FirstChildEntryIndex)
			Loop
		End Function

		''' <summary>
		''' Gets the trie indexes of the <paramref name="entryIndex" />, its siblings and their descendants
		''' in the breadth-first search algorithm.
		''' </summary>
		''' <param name="entryIndex">The first entry index.</param>
		Private Iterator Function GetDescendantsTraverse(entryIndex As Integer) As IEnumerable(Of Integer)
			Dim queue As New Queue(Of Integer)
			queue.Enqueue(entryIndex)

			Do While queue.Count <> 0
				Dim nextGeneration As New Queue(Of Integer)

				Do
					entryIndex = queue.Dequeue
					Do While entryIndex > -1
						Yield entryIndex

						If _entries(entryIndex).FirstChildEntryIndex < -1 Then
							Dim linkedToTrieIndex As Integer = GetLinkedToParentTrieIndex(entryIndex)
							If _entries(linkedToTrieIndex).FirstChildEntryIndex > -1 Then _
								nextGeneration.Enqueue(_entries(linkedToTrieIndex).FirstChildEntryIndex)
						ElseIf _entries(entryIndex).FirstChildEntryIndex > -1 Then
							nextGeneration.Enqueue(_entries(entryIndex).FirstChildEntryIndex)
						End If

						entryIndex = _entries(entryIndex).NextSiblingEntryIndex
					Loop
				Loop While queue.Count <> 0

				queue = nextGeneration
			Loop
		End Function

		''' <summary>
		''' Gets the index of the entry with the key within the bucket or -1.
		''' </summary>
		''' <param name="key">The key with the respective hash code as context code.</param>
		''' <param name="hashCode">The actual hashcode of the key, <see cref="Trie(Of TKey, TComparerFactory, TValue).GetHashCode(TKey)" />.</param>
		''' <param name="parentEntryIndex">The index of the parent node.</param>
		''' <param name="bucketIndex">The index of the bucket in the entries buffer.</param>
		''' <returns>The index if the entry is found; otherwise, -1.</returns>
		<MethodImpl(MethodImplOptions.AggressiveInlining)> _
		Protected Function GetEntryIndex(key As TKey, hashCode As Integer, bucketIndex As Integer, parentEntryIndex As Integer) _
			As Integer

			If Not (_entries Is Nothing) Then
				Dim entryIndex As Integer = _buckets(bucketIndex)

				' Loop for the entry with the key
				Do While entryIndex <> -1

					' Check the hash code
					If _entries(entryIndex).HashCode = hashCode AndAlso
						_entries(entryIndex).ParentEntryIndex = parentEntryIndex AndAlso
						Equals(key, _keys(entryIndex), _entries(entryIndex).Register And ciIgnoreComparerFlag) _
					Then _
						Return entryIndex

					' Get the next entry index
					entryIndex = _entries(entryIndex).NextEntryIndex
				Loop
			End If

			' Return invalid entry Index
			Return -1
		End Function


		''' <summary>
		''' Serves as a hash function for a particular key, <see cref="GetHashCode(TKey)" /> is suitable for use in hashing algorithms and data structures such as a hash table.
		''' </summary>
		''' <param name="key" >The key to get the hash code for.</param>
		''' <returns>Returns a hash code for the specified key.</returns>
		Public Overloads Function GetHashCode(key As TKey) As Integer
			Return GetHashCode(key, _comparer)
		End Function

		''' <summary>
		''' Serves as a hash function for a particular key, <see cref="GetHashCode(TKey, System.Collections.Generic.IEqualityComparer(Of TKey))" /> is suitable for use in hashing algorithms and data structures such as a hash table.
		''' </summary>
		''' <param name="key">The key to get the hash code for.</param>
		''' <param name="comparer">The <see cref="IEqualityComparer(Of TKey)" /> which creates a unique hash code for the key.</param>
		''' <returns>Returns a hash code for the specified key.</returns>
		<MethodImpl(MethodImplOptions.AggressiveInlining)> _
		Protected Overloads Shared Function GetHashCode(key As TKey, comparer As IEqualityComparer(Of TKey)) As Integer

			' Gets the hashcode
			If key Is Nothing Then Return _nullHashCode
			If Not (comparer Is Nothing) Then Return comparer.GetHashCode(key)
			Return key.GetHashCode
		End Function

		''' <summary>
		''' Gets the enumerator that can enumerate generations in the breadth-first search algorithm.
		''' </summary>
		''' <remarks>
		''' The generation -1 contains the root TrieIndex -1.
		''' The generation 0 contains first levels TrieIndex's and TrieIndex -1 the parent (root) of all of them.
		''' The generation 1 contains second levels TrieIndex's and their parents the first levels TrieIndex's, in the same order.
		''' The generation 2 contains third levels TrieIndex's and their parents the second levels TrieIndex's, in the same order.
		''' etc....
		''' </remarks>
		Public Iterator Function GetGeneration(level As Integer) As IEnumerable(Of Integer)
			Dim queue As Queue(Of Integer)
			Dim currentGeneration As Queue(Of Integer)
			Dim actualGeneration As Integer
			Dim trieIndex As Integer

			' get generation -1
			If level < 0 Then

				' Is the level of index -1 is wanted
				' avoid an extra level check
				' Computes the result of the root items and returns that
				Yield -1
			Else

				' get first generation 0
				' Computes the result of the first queue and continues iterating the queue
				' All items within the first queue part themself as parents
				trieIndex = _root.FirstChildEntryIndex

				queue = New Queue(Of Integer)
				queue.Enqueue(trieIndex)

				' Repeat
				Do While queue.Count <> 0

					' Is level in queue
					If actualGeneration = level Then

						' return the result
						Do
							trieIndex = queue.Dequeue
							Do While trieIndex <> -1
								Yield trieIndex
								trieIndex = _entries(trieIndex).NextSiblingEntryIndex
							Loop
						Loop While queue.Count <> 0
						Return
					End If

					' build the next queue
					currentGeneration = New Queue(Of Integer)

					Do
						trieIndex = queue.Dequeue
						Do While trieIndex <> -1

							' Is the entry a link index
							If _entries(trieIndex).FirstChildEntryIndex < -1 Then

								' the child is the original of the link
								Dim originalParentTriIndex As Integer = GetLinkedToParentTrieIndex(trieIndex)

								' Is the original have child
								If _entries(originalParentTriIndex).FirstChildEntryIndex >= 0 Then
									' insert the link tail into
									currentGeneration.Enqueue(_entries(originalParentTriIndex).FirstChildEntryIndex)
								End If

							ElseIf _entries(trieIndex).FirstChildEntryIndex > -1 Then

								' insert the original tail into
								currentGeneration.Enqueue(_entries(trieIndex).FirstChildEntryIndex)

							End If

							' get next sibling
							trieIndex = _entries(trieIndex).NextSiblingEntryIndex
						Loop

					Loop While queue.Count <> 0

					' set queue to the next generation
					queue = currentGeneration

					' increment generation index
					actualGeneration += 1
				Loop

			End If
		End Function

		''' <summary>
		''' Gets the enumerator that can enumerate <see cref="KeyValuePair(Of TKey, TValue)" /> items
		''' in the breadth-first search algorithm.
		''' </summary>
		''' <remarks>
		'''	The generation -1 contains the root KeyValuePair TKey -1.
		'''     The generation 0 contains first levels TrieIndex's and TrieIndex -1 the parent (root) of all of them.
		'''     The generation 1 contains second levels TrieIndex's and their parents the first levels TrieIndex's, in the same order.
		'''     The generation 2 contains third levels TrieIndex's and their parents the second levels TrieIndex's, in the same order.
		''' etc....
		''' </remarks>
		Public Iterator Function GetGenerationItems(level As Integer) As IEnumerable(Of KeyValuePair(Of TKey, TValue))
			Dim queue As Queue(Of Integer)
			Dim currentGeneration As Queue(Of Integer)
			Dim actualGeneration As Integer
			Dim trieIndex As Integer

			' get generation -1
			If level < 0 Then Exit Function

			' get first generation 0
			' Computes the result of the first queue and continues iterating the queue
			' All items within the first queue part themself as parents
			trieIndex = _root.FirstChildEntryIndex

			queue = New Queue(Of Integer)
			queue.Enqueue(trieIndex)

			' Repeat
			Do While queue.Count <> 0

				' Is level in queue
				If actualGeneration = level Then

					' return the result
					Do
						trieIndex = queue.Dequeue
						Do While trieIndex <> -1
							Yield New KeyValuePair(Of TKey, TValue)(_keys(trieIndex), _values(trieIndex))
							trieIndex = _entries(trieIndex).NextSiblingEntryIndex
						Loop
					Loop While queue.Count <> 0
					Exit Function
				End If

				' build the next queue
				currentGeneration = New Queue(Of Integer)

				Do
					trieIndex = queue.Dequeue
					Do While trieIndex <> -1

						' Is the entry a link index
						If _entries(trieIndex).FirstChildEntryIndex < -1 Then

							' the child is the original of the link
							Dim originalParentTriIndex As Integer = GetLinkedToParentTrieIndex(trieIndex)

							' Is the original have child
							If _entries(originalParentTriIndex).FirstChildEntryIndex >= 0 Then
								' insert the link tail into
								currentGeneration.Enqueue(_entries(originalParentTriIndex).FirstChildEntryIndex)
							End If

						ElseIf _entries(trieIndex).FirstChildEntryIndex > -1 Then

							' insert the original tail into
							currentGeneration.Enqueue(_entries(trieIndex).FirstChildEntryIndex)

						End If

						' get next sibling
						trieIndex = _entries(trieIndex).NextSiblingEntryIndex
					Loop

				Loop While queue.Count <> 0

				' set queue to the next generation
				queue = currentGeneration

				' increment generation index
				actualGeneration += 1
			Loop

		End Function

		''' <summary>
		''' Gets the enumerator that can enumerate keys in the breadth-first search algorithm.
		''' </summary>
		'''<remarks>
		''' The generation -1 contains the root key value.
		''' The generation 0 contains first levels keys and root key value the parent key of all of them.
		''' The generation 1 contains second levels keys and their parents the first levels keys, in the same order.
		''' The generation 2 contains third levels keys and their parents the second levels keys, in the same order.
		''' etc....
		''' </remarks>
		Public Iterator Function GetGenerationKeys(level As Integer) As IEnumerable(Of TKey)
			Dim queue As Queue(Of Integer)
			Dim currentGeneration As Queue(Of Integer)
			Dim actualGeneration As Integer
			Dim trieIndex As Integer

			' get generation -1
			If level < 0 Then Exit Function

			' get first generation 0
			' Computes the result of the first queue and continues iterating the queue
			' All items within the first queue part themself as parents
			trieIndex = _root.FirstChildEntryIndex

			queue = New Queue(Of Integer)
			queue.Enqueue(trieIndex)

			' Repeat
			Do While queue.Count <> 0

				' Is level in queue
				If actualGeneration = level Then

					' return the result
					Do
						trieIndex = queue.Dequeue
						Do While trieIndex <> -1
							Yield _keys(trieIndex)
							trieIndex = _entries(trieIndex).NextSiblingEntryIndex
						Loop
					Loop While queue.Count <> 0
					Exit Function
				End If

				' build the next queue
				currentGeneration = New Queue(Of Integer)

				Do
					trieIndex = queue.Dequeue
					Do While trieIndex <> -1

						' Is the entry a link index
						If _entries(trieIndex).FirstChildEntryIndex < -1 Then

							' the child is the original of the link
							Dim originalParentTriIndex As Integer = GetLinkedToParentTrieIndex(trieIndex)

							' Is the original have child
							If _entries(originalParentTriIndex).FirstChildEntryIndex >= 0 Then
								' insert the link tail into
								currentGeneration.Enqueue(_entries(originalParentTriIndex).FirstChildEntryIndex)
							End If

						ElseIf _entries(trieIndex).FirstChildEntryIndex > -1 Then

							' insert the original tail into
							currentGeneration.Enqueue(_entries(trieIndex).FirstChildEntryIndex)

						End If

						' get next sibling
						trieIndex = _entries(trieIndex).NextSiblingEntryIndex
					Loop

				Loop While queue.Count <> 0

				' set queue to the next generation
				queue = currentGeneration

				' increment generation index
				actualGeneration += 1
			Loop

		End Function

		''' <summary>
		''' Gets the enumerator that can enumerate values in the breadth-first search algorithm.
		''' </summary>
		'''<remarks>
		''' The generation -1 contains the root value.
		''' The generation 0 contains values of first levels and root value the parent value of all of them.
		''' The generation 1 contains values of second levels and their parent values from the first levels, in the same order.
		''' The generation 2 contains values of third levels and their parent values from the second levels, in the same order.
		''' etc....
		''' </remarks>
		Public Iterator Function GetGenerationValues(level As Integer) As IEnumerable(Of TValue)
			Dim queue As Queue(Of Integer)
			Dim currentGeneration As Queue(Of Integer)
			Dim actualGeneration As Integer
			Dim trieIndex As Integer

			' get generation -1
			If level < 0 Then Exit Function

			' get first generation 0
			' Computes the result of the first queue and continues iterating the queue
			' All items within the first queue part themself as parents
			trieIndex = _root.FirstChildEntryIndex

			queue = New Queue(Of Integer)
			queue.Enqueue(trieIndex)

			' Repeat
			Do While queue.Count <> 0

				' Is level in queue
				If actualGeneration = level Then

					' return the result
					Do
						trieIndex = queue.Dequeue
						Do While trieIndex <> -1
							Yield _values(trieIndex)
							trieIndex = _entries(trieIndex).NextSiblingEntryIndex
						Loop
					Loop While queue.Count <> 0
					Exit Function
				End If

				' build the next queue
				currentGeneration = New Queue(Of Integer)

				Do
					trieIndex = queue.Dequeue
					Do While trieIndex <> -1

						' Is the entry a link index
						If _entries(trieIndex).FirstChildEntryIndex < -1 Then

							' the child is the original of the link
							Dim originalParentTriIndex As Integer = GetLinkedToParentTrieIndex(trieIndex)

							' Is the original have child
							If _entries(originalParentTriIndex).FirstChildEntryIndex >= 0 Then
								' insert the link tail into
								currentGeneration.Enqueue(_entries(originalParentTriIndex).FirstChildEntryIndex)
							End If

						ElseIf _entries(trieIndex).FirstChildEntryIndex > -1 Then

							' insert the original tail into
							currentGeneration.Enqueue(_entries(trieIndex).FirstChildEntryIndex)

						End If

						' get next sibling
						trieIndex = _entries(trieIndex).NextSiblingEntryIndex
					Loop

				Loop While queue.Count <> 0

				' set queue to the next generation
				queue = currentGeneration

				' increment generation index
				actualGeneration += 1
			Loop

		End Function

		''' <summary>
		''' Gets the enumerator that can enumerate <see cref="ValueTuple(Of Integer, TKey, TValue)" />
		''' of Hashcode, Key, and Value items
		''' within one generation.
		''' </summary>
		Public Iterator Function GetHashCodeKeyValueTuple(parentTrieIndex As Integer) As _
			IEnumerable(Of ValueTuple(Of Integer, TKey, TValue))
			Dim trieIndex As Integer = If(parentTrieIndex < 0, _root.FirstChildEntryIndex,
				If(CheckParentTrieIndex(parentTrieIndex),
					_entries(parentTrieIndex).FirstChildEntryIndex, -1))

			Do While trieIndex >= 0
				Yield New ValueTuple(Of Integer, TKey, TValue)(_entries(trieIndex).HashCode, _keys(trieIndex),
					_values(trieIndex))

				trieIndex = _entries(trieIndex).NextSiblingEntryIndex
			Loop
		End Function

		''' <summary>
		''' Gets the enumerator that can enumerate <see cref="KeyValuePair(Of TKey, TValue)" /> items
		''' within one generation.
		''' </summary>
		Public Iterator Function GetItems(parentTrieIndex As Integer) As _
			IEnumerable(Of KeyValuePair(Of TKey, TValue))
			Dim trieIndex As Integer = If(parentTrieIndex < 0, _root.FirstChildEntryIndex,
				If(CheckParentTrieIndex(parentTrieIndex),
					_entries(parentTrieIndex).FirstChildEntryIndex, -1))

			Do While trieIndex >= 0
				Yield New KeyValuePair(Of TKey, TValue)(_keys(trieIndex), _values(trieIndex))

				trieIndex = _entries(trieIndex).NextSiblingEntryIndex
			Loop
		End Function

		''' <summary>
		''' Gets an enumerator of the key paths and values of the descendants of the specified <paramref name="parentTrieIndex" />
		''' using the specified <paramref name="orderMode" />.
		''' </summary>
		''' <param name="parentTrieIndex">The index of the parent node.</param>
		''' <param name="orderMode">The <see cref="enumOrderMode"/> of the enumeration.</param>
		''' <returns>Returns an enumerator.</returns>
		Public Function GetItems(parentTrieIndex As Integer, orderMode As enumOrderMode) As _
			IEnumerable(Of KeyValuePair(Of TKey(), TValue))

			' Get the descendants
			Dim trieIndex As Integer = If(parentTrieIndex < 0, _root.FirstChildEntryIndex,
				If(CheckParentTrieIndex(parentTrieIndex),
					_entries(parentTrieIndex).FirstChildEntryIndex, -1))
			If trieIndex >= 0 Then
				Select Case orderMode
					Case enumOrderMode.postOrder
						Return GetItemsPostOrder(trieIndex)

					Case enumOrderMode.preOrder
						Return GetItemsPreOrder(trieIndex)

					Case enumOrderMode.traverse
						Return GetItemsTraverse(trieIndex)
				End Select
			End If

			' Return an empty enumeration
			Return GetItemsEmpty()
		End Function

		''' <summary>
		''' Gets an empty enumeration of key paths and values.
		''' </summary>
		Protected Shared Iterator Function GetItemsEmpty() As IEnumerable(Of KeyValuePair(Of TKey(), TValue))
		End Function

		''' <summary>
		''' Gets the key paths and values of the <paramref name="entryIndex" />, its siblings and their descendants in post order.
		''' </summary>
		''' <param name="entryIndex">The first entry index.</param>
		Private Iterator Function GetItemsPostOrder(entryIndex As Integer) As IEnumerable(Of KeyValuePair(Of TKey(), TValue))
			Dim stack As New Stack(Of Integer)
			Dim path As New List(Of TKey)(GetPath(entryIndex))
			Dim level As Integer = path.Count - 1

			Do
				' descend to the deepest first child
				Do
					If _entries(entryIndex).FirstChildEntryIndex < -1 Then
						Dim linkedToTrieIndex As Integer = GetLinkedToParentTrieIndex(entryIndex)
						If _entries(linkedToTrieIndex).FirstChildEntryIndex > -1 Then
							stack.Push(entryIndex)
							entryIndex = _entries(linkedToTrieIndex).FirstChildEntryIndex
							level += 1
							If level = path.Count Then path.Add(_keys(entryIndex)) Else path(level) = _keys(entryIndex)
							Continue Do
						End If
					End If

					If _entries(entryIndex).FirstChildEntryIndex <= -1 Then Exit Do

					stack.Push(entryIndex)
					entryIndex = _entries(entryIndex).FirstChildEntryIndex
					level += 1
					If level = path.Count Then path.Add(_keys(entryIndex)) Else path(level) = _keys(entryIndex)
				Loop

				' return the item and ascend until a next sibling exists
				Do
					Dim keys(level) As TKey
					path.CopyTo(0, keys, 0, level + 1)
					Yield New KeyValuePair(Of TKey(), TValue)(keys, _values(entryIndex))

					If _entries(entryIndex).NextSiblingEntryIndex <> -1 Then
						entryIndex = _entries(entryIndex).NextSiblingEntryIndex
						path(level) = _keys(entryIndex)
						Exit Do
					End If

					If stack.Count = 0 Then Return
					entryIndex = stack.Pop
					level -= 1
				Loop
			Loop
		End Function

		''' <summary>
		''' Gets the key paths and values of the <paramref name="entryIndex" />, its siblings and their descendants in pre order.
		''' </summary>
		''' <param name="entryIndex">The first entry index.</param>
		Private Iterator Function GetItemsPreOrder(entryIndex As Integer) As IEnumerable(Of KeyValuePair(Of TKey(), TValue))
			Dim stack As New Stack(Of KeyValuePair(Of Integer, Integer))
			Dim path As New List(Of TKey)(GetPath(entryIndex))
			Dim level As Integer
			stack.Push(New KeyValuePair(Of Integer, Integer)(entryIndex, path.Count - 1))

			Do While stack.Count <> 0
				Dim item As KeyValuePair(Of Integer, Integer) = stack.Pop
				level = item.Value
				Dim keys(level) As TKey
				entryIndex = item.Key

				If level = path.Count Then path.Add(_keys(entryIndex)) Else path(level) = _keys(entryIndex)
				path.CopyTo(0, keys, 0, level + 1)
				Yield New KeyValuePair(Of TKey(), TValue)(keys, _values(entryIndex))

				' push the next sibling
				If _entries(entryIndex).NextSiblingEntryIndex <> -1 Then _
					stack.Push(New KeyValuePair(Of Integer, Integer)(_entries(entryIndex).NextSiblingEntryIndex, level))

				' follow the link
				If _entries(entryIndex).FirstChildEntryIndex < -1 Then _
					entryIndex = GetLinkedToParentTrieIndex(entryIndex)

				' push the first child
				If _entries(entryIndex).FirstChildEntryIndex > -1 Then _
					stack.Push(New KeyValuePair(Of Integer, Integer)(_entries(entryIndex).FirstChildEntryIndex, level + 1))
			Loop
		End Function

		''' <summary>
		''' Gets the key paths and values of the <paramref name="entryIndex" />, its siblings and their descendants
		''' in the breadth-first search algorithm.
		''' </summary>
		''' <param name="entryIndex">The first entry index.</param>
		Private Iterator Function GetItemsTraverse(entryIndex As Integer) As IEnumerable(Of KeyValuePair(Of TKey(), TValue))
			Dim queue As New Queue(Of Integer)
			queue.Enqueue(entryIndex)

			Do While queue.Count <> 0
				Dim nextGeneration As New Queue(Of Integer)

				Do
					entryIndex = queue.Dequeue
					Do While entryIndex > -1
						Yield New KeyValuePair(Of TKey(), TValue)(GetPath(entryIndex), _values(entryIndex))

						If _entries(entryIndex).FirstChildEntryIndex < -1 Then
							Dim linkedToTrieIndex As Integer = GetLinkedToParentTrieIndex(entryIndex)
							If _entries(linkedToTrieIndex).FirstChildEntryIndex > -1 Then _
								nextGeneration.Enqueue(_entries(linkedToTrieIndex).FirstChildEntryIndex)
						ElseIf _entries(entryIndex).FirstChildEntryIndex > -1 Then
							nextGeneration.Enqueue(_entries(entryIndex).FirstChildEntryIndex)
						End If

						entryIndex = _entries(entryIndex).NextSiblingEntryIndex
					Loop
				Loop While queue.Count <> 0

				queue = nextGeneration
			Loop
		End Function

		''' <summary>
		''' Gets the enumerator that can enumerate the keys of the children of the <paramref name="parentTrieIndex" />.
		''' </summary>
		''' <param name="parentTrieIndex">The index of the parent node.</param>
		Public Iterator Function GetKeys(parentTrieIndex As Integer) As IEnumerable(Of TKey)
			Dim trieIndex As Integer = If(parentTrieIndex < 0, _root.FirstChildEntryIndex,
				If(CheckParentTrieIndex(parentTrieIndex),
					_entries(parentTrieIndex).FirstChildEntryIndex, -1))

			Do While trieIndex >= 0
				Yield _keys(trieIndex)

				trieIndex = _entries(trieIndex).NextSiblingEntryIndex
			Loop
		End Function

		''' <summary>
		''' Gets the <see cref="TrieIndex" /> of the link <paramref name="parentTrieIndex" />.
		''' </summary>
		''' <param name="parentTrieIndex">The original locale <see cref="TrieIndex" />.</param>
		''' <returns>The current <see cref="TrieIndex" /> of the link to the <paramref name="parentTrieIndex" /> or the original parent.</returns>
		<MethodImpl(MethodImplOptions.AggressiveInlining)>
		Protected Function GetLinkedToParentTrieIndex(parentTrieIndex As Integer) As Integer
			If Not (_count = 0) Then

				' Stores the path for updating the link indices
				Dim linkToParenthashSet As HashSet(Of Integer) = Nothing

				' XT stands for LinkedToParent entry.
				Dim linkToParentTrieIndex As Integer =
					((Not _entries(parentTrieIndex).FirstChildEntryIndex) - 1) And ciLinkedToMask

				Dim modified As Boolean = False

				' iterate through the list of all links
				Do
					' Is Entry Link in range and is entry in use
					If linkToParentTrieIndex >= 0 AndAlso linkToParentTrieIndex < _entries.Length AndAlso
						(_entries(linkToParentTrieIndex).ParentEntryIndex <> 0 OrElse
						 _entries(linkToParentTrieIndex).FirstChildEntryIndex <> 0) Then

						' Is the entry an original?
						If _entries(linkToParentTrieIndex).FirstChildEntryIndex >= -1 Then

							' Save the best TrieIndex
							If modified Then
								If (_entries(parentTrieIndex).FirstChildEntryIndex And ciScopeFlag) = 0 Then
									_entries(parentTrieIndex).FirstChildEntryIndex =
										((Not linkToParentTrieIndex) - 1) Xor ciScopeFlag
								Else
									_entries(parentTrieIndex).FirstChildEntryIndex = (Not linkToParentTrieIndex) - 1
								End If
							End If

							Return linkToParentTrieIndex
						End If

						' either hash table is big enough
						' or it will be used to check for circular link
						If linkToParenthashSet Is Nothing Then linkToParenthashSet =
							New HashSet(Of Integer) From {parentTrieIndex}

						' check for circular link, because a grandparent may be a descendant again
						If linkToParenthashSet.Add(linkToParentTrieIndex) Then

							linkToParentTrieIndex = ((Not _entries(linkToParentTrieIndex).FirstChildEntryIndex) - 1) And
								ciLinkedToMask
							modified = True

							Continue Do
						End If
					End If

					' Not a real link or a wrong updated link (orphan or circular)
					' Update wrong linked information
					If _entries(parentTrieIndex).FirstChildEntryIndex < -1 Then
						_entries(parentTrieIndex).FirstChildEntryIndex = -1
						_linkToCount -= 1
					End If
					Return parentTrieIndex

				Loop
			End If

			Return parentTrieIndex
		End Function

		''' <summary>
		''' Gets the current <see cref="TrieIndex" /> of the locale link <paramref name="trieIndex" />.
		''' </summary>
		''' <param name="trieIndex">The locale <see cref="TrieIndex" />, which refers to the original index.</param>
		''' <param name="scope">The scope of the linkedTo.</param>
		''' <returns>The current <see cref="TrieIndex" /> of the link to the <paramref name="trieIndex" /> or the original
		''' <paramref name="trieIndex" />.</returns>
		Public Function GetLinkedToTrieIndex(trieIndex As Integer, scope As enumTrieLinkedToScope) As Integer

			' Gets the length within of the buffer size
			If Me._count <> 0 AndAlso trieIndex >= 0 AndAlso trieIndex < Me._entries.Length Then

				' is the entry a link ?
				If _entries(trieIndex).FirstChildEntryIndex < -1 AndAlso
					(scope <> enumTrieLinkedToScope.full OrElse
					 (_entries(trieIndex).FirstChildEntryIndex And ciFullScope) = ciFullScope) _
				Then
					' Return the linked index
					Return GetLinkedToParentTrieIndex(trieIndex)
				End If
			End If

			' Return the original index
			Return trieIndex

		End Function

		''' <summary>
		''' Creates a path of keys from root to <paramref name="trieIndex" /> especially a child.
		''' </summary>
		''' <param name="trieIndex">
		''' The index of the Lastkey of the array of keys.
		''' </param>
		''' <returns>
		''' Returns the array of keys.
		''' </returns>
		''' <remarks>
		''' <para>
		''' This method recursively adds an expense <c>n * log(n)</c>,
		''' where <c>n</c> is the count of keys.
		''' So use <see cref="IndexOf(Int32, TKey[])">IndexOf(...)</see> for storing of keys,
		''' by it is not necessary to call <see cref="GetPath" />.
		''' </para>
		''' </remarks>
		Public Function GetPath(trieIndex As Integer) As TKey()

			Dim result As New List(Of TKey)

			' Gets the length within of the buffer size
			Do While CheckTrieIndex(trieIndex)

				' Add the key
				result.Add(_keys(trieIndex))

				' get parent entry
				trieIndex = _entries(trieIndex).ParentEntryIndex
			Loop

			' Reverse order
			result.Reverse()

			Return result.ToArray
		End Function

		''' <summary>
		''' Multiplies the hash code by multiplier.
		''' </summary>
		''' <param name="hashCode">The hash code.</param>
		''' <returns>Return the long pre hash code.</returns>
		Protected Shared Function GetPreHashCode(hashCode As Integer) As Long

			Return clPreHashCodeMultiplier * (hashCode And &HFFFFFFFFL)
		End Function

		''' <summary>
		''' Gets the previous index of the pointer hash collision index chain.
		''' </summary>
		''' <param name="bucketIndex">Bucket of the hash code.</param>
		''' <param name="entryIndex">Entry index in entries array.</param>
		''' <returns>Returns the index before the pointer hash code collision index chain or -1, if no previous entry index exists.</returns>
		<MethodImpl(MethodImplOptions.AggressiveInlining)>
		Private Function GetPreviousEntryIndex(bucketIndex As Integer, entryIndex As Integer) As Integer

			If Not (_entries Is Nothing) Then
				Dim ptr As Integer = _buckets(bucketIndex)
				Dim prev As Integer = -1

				' Loop for the  entry with the key
				Do While ptr <> -1
					' Check the hash code 
					If (ptr = entryIndex) Then Return prev

					' Get the next entry index
					prev = ptr
					ptr = _entries(prev).NextEntryIndex

				Loop

			End If

			' Return invalid entry Index
			Return -1
		End Function

		''' <summary>
		''' Gets the current <see cref="TrieIndex" /> of the link <paramref name="trieIndex" />.
		''' </summary>
		''' <param name="trieIndex">The locale <see cref="TrieIndex" />, which refers to the original index.</param>
		''' <returns>The current <see cref="TrieIndex" /> of the link to the <paramref name="trieIndex" /> or the original
		''' <paramref name="trieIndex" />.</returns>
		<MethodImpl(MethodImplOptions.AggressiveInlining)>
		Protected Function GetTrieIndexFullScope(trieIndex As Integer) As Integer
			Dim firstChildEntryIndex As Integer = _entries(trieIndex).FirstChildEntryIndex

			' is the entry a link index
			Return If(firstChildEntryIndex >= -1 OrElse
					  (firstChildEntryIndex And ciFullScope) <> ciFullScope, trieIndex,
					  GetLinkedToParentTrieIndex(trieIndex))
		End Function

		''' <summary>
		''' Gets the <paramref name="value" /> associated with the specified <paramref name="key" />.
		''' </summary>
		''' <param name="key">
		''' The key of the value to get.
		''' </param>
		''' <param name="value">
		''' When this method returns, contains the <paramref name="value" /> associated with the
		''' specified key, if the key is found; otherwise, null. This
		''' parameter is passed uninitialized.
		''' </param>
		''' <returns>
		''' Returns the index of the <paramref name="key" />.
		''' </returns>
		Public Function GetValue(key As TKey, ByRef value As TValue) As Integer
			Dim index As Integer = IndexOfCore(-1, key)
			value = _values(GetTrieIndexFullScope(index))

			Return index
		End Function

		''' <summary>
		''' Gets the <paramref name="value" /> associated with the specified parencTrieIndex's child <paramref name="key" />.
		''' </summary>
		''' <param name="parentTrieIndex">
		''' The parentTrieIndex of the child to get.
		''' </param>
		''' <param name="key">
		''' The key of the value to get.
		''' </param>
		''' <param name="value">
		''' When this method returns, contains the <paramref name="value" /> associated with the
		''' specified key, if the key is found; otherwise, null. This
		''' parameter is passed uninitialized.
		''' </param>
		''' <returns>
		''' Returns the index of the child <paramref name="key" />.
		''' </returns>
		Public Function GetValue(parentTrieIndex As Integer, key As TKey, ByRef value As TValue) As Integer
			Dim index As Integer =
				IndexOfCore(If(CheckParentTrieIndex(parentTrieIndex), parentTrieIndex, -1), key)
			value = _values(GetTrieIndexFullScope(index))

			Return index
		End Function

		''' <summary>
		''' Gets the <paramref name="value" /> associated with the specified path of <paramref name="keys" />.
		''' </summary>
		''' <param name="keys">
		''' The keys of the value to get.
		''' </param>
		''' <param name="value">
		''' When this method returns, contains the <paramref name="value" /> associated with the
		''' specified key, if the key is found; otherwise, null. This
		''' parameter is passed uninitialized.
		''' </param>
		''' <returns>
		''' Returns the index of the key path.
		''' </returns>
		Public Function GetValue(keys() As TKey, ByRef value As TValue) As Integer
			Dim index As Integer
			Dim parentTrieIndex As Integer = -1

			index = Me.IndexOf(parentTrieIndex, keys)

			value = If(index = -1, _rootValue, _values(GetTrieIndexFullScope(index)))
			Return index
		End Function

		''' <summary>
		''' Gets the <paramref name="value" /> associated with the specified path of <paramref name="keys" />.
		''' </summary>
		''' <param name="parentTrieIndex">
		''' The parentTrieIndex of the key path to get.
		''' </param>
		''' <param name="keys">
		''' The keys of the value to get.
		''' </param>
		''' <param name="value">
		''' When this method returns, contains the <paramref name="value" /> associated with the
		''' specified key, if the key is found; otherwise, null. This
		''' parameter is passed uninitialized.
		''' </param>
		''' <returns>
		''' Returns the index of the key path.
		''' </returns>
		Public Function GetValue(parentTrieIndex As Integer, keys() As TKey, ByRef value As TValue) As Integer
			Dim index As Integer = IndexOf(parentTrieIndex, keys)

			value = If(index = -1, _rootValue, _values(GetTrieIndexFullScope(index)))
			Return index
		End Function

		''' <summary>
		''' Gets the enumerator that can enumerate the values of the children of the <paramref name="parentTrieIndex" />.
		''' </summary>
		''' <param name="parentTrieIndex">The index of the parent node.</param>
		Public Iterator Function GetValues(parentTrieIndex As Integer) As IEnumerable(Of TValue)
			Dim trieIndex As Integer = If(parentTrieIndex < 0, _root.FirstChildEntryIndex,
				If(CheckParentTrieIndex(parentTrieIndex),
					_entries(parentTrieIndex).FirstChildEntryIndex, -1))

			Do While trieIndex >= 0
				Yield _values(trieIndex)

				trieIndex = _entries(trieIndex).NextSiblingEntryIndex
			Loop
		End Function

		''' <summary>
		''' Determines whether a entryIndex is a descendant of other entryIndex.
		''' </summary>
		''' <param name="ancestorTrieIndex">Ascendant entryIndex parent to test.</param>
		''' <param name="trieIndex">Entry TrieIndex to test, whether a ascendant or not.</param>
		''' <returns>True, if entryIndex is descendant or is equal of ascendant. Otherwise false.</returns>
		<MethodImpl(MethodImplOptions.AggressiveInlining)> _
		Private Function IsAncestor(ancestorTrieIndex As Integer, trieIndex As Integer) As Boolean

			' Gets the original index,
			' Is trieIndex child?
			Do While trieIndex > -1

				' Is trieIndex a descendant of the ancestor ?
				trieIndex = _entries(trieIndex).ParentEntryIndex
				If trieIndex = ancestorTrieIndex Then Return True
			Loop

			Return False
		End Function

		''' <summary>
		''' Determines whether the <paramref name="parentTrieIndex" /> has one child as a minimum.
		''' </summary>
		''' <param name="parentTrieIndex">The index of the parent node.</param>
		''' <returns>Returns true if the <paramref name="parentTrieIndex" /> has any child; otherwise, false.</returns>
		Public Function HasChildren(parentTrieIndex As Integer) As Boolean

			Return CheckParentTrieIndex(parentTrieIndex) AndAlso
				(_entries(parentTrieIndex).FirstChildEntryIndex > -1)
		End Function

		''' <summary>
		''' Gets instance of <see cref="Entry.HashCode" /> of the trieIndex.
		''' </summary>
		''' <param name="trieIndex">The TrieIndex of entry which has to giving the hash code.</param>
		Public ReadOnly Property HashCode(trieIndex As Integer) As Integer
			Get
				Return _entries(trieIndex).HashCode
			End Get
		End Property

		''' <summary>
		''' Gets the index of a specified key within the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.
		''' If the key not exists, they will be created in the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.
		''' </summary>
		''' <param name="key">The key to access the value.</param>
		''' <returns>
		''' The index of the key within the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.
		''' </returns>
		Public Function IndexOf(key As TKey) As Integer
			Return IndexOfCore(-1, key)
		End Function

		''' <summary>
		''' Gets the index of a specified key within the <see cref="Trie(Of TKey, TComparerFactory, TValue)" /> of the parent entry index.
		''' If the key or the parent entry index not exists, they will be created in the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.
		''' </summary>
		''' <param name="parentTrieIndex">
		''' The parent trie index. If parentTrieIndex is -1, the root level of the entry
		''' will be referenced (<see cref="IndexOfCore(Int32, TKey)" /> only).
		''' Without these conditions the result is undefined.
		''' </param>
		''' <param name="key">The key to access the value.</param>
		''' <returns>
		''' The index of the key within the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.
		''' </returns>
		Public Function IndexOf(ByRef parentTrieIndex As Integer, key As TKey) As Integer
			If Not CheckParentTrieIndex(parentTrieIndex) Then parentTrieIndex = -1
			Return IndexOfCore(parentTrieIndex, key)
		End Function

		Public Function IndexOf(parentTrieIndex As Integer, key As TKey, hashCode As Integer) As Integer
			Return IndexOfCore(parentTrieIndex, key, hashCode)
		End Function

		''' <summary>
		''' Gets the index of a specified key within the <see cref="Trie(Of TKey, TComparerFactory, TValue)" /> of the parent entry index.
		''' If the key or the parent entry index not exists, they will be created in the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.
		''' </summary>
		''' <param name="parentTrieIndex">
		''' The parent trie index. If parentTrieIndex is -1, the root level of the entry
		''' will be referenced (<see cref="IndexOfCore(Int32, TKey)" /> only).
		''' Without these conditions the result is undefined.
		''' </param>
		''' <param name="key">The key to access the value.</param>
		''' <param name="hashCode">The actual hashcode of the key, <see cref="Trie(Of TKey, TComparerFactory, TValue).GetHashCode(TKey)" />.</param>
		''' <param name="isNew">True, if the entry of the key was created.</param>
		''' <returns>
		''' The index of the key within the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.
		''' </returns>
		Public Function IndexOf(parentTrieIndex As Integer, key As TKey, hashCode As Integer, ByRef isNew As Boolean) As Integer
			Dim count As Integer = _count
			Dim index As Integer = IndexOfCore(parentTrieIndex, key, hashCode)
			isNew = (_count <> count)
			Return index
		End Function

		''' <summary>
		''' Gets the index of a specified path of keys within the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.
		''' If the key path not exists, they will be created in the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.
		''' </summary>
		''' <param name="keys">The path of keys to access the value.</param>
		''' <returns>
		''' The index of the last key within the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.
		''' </returns>
		Public Function IndexOf(ParamArray keys() As TKey) As Integer
			Dim parentTrieIndex As Integer = -1
			Return Me.IndexOf(parentTrieIndex, keys)
		End Function

		''' <summary>
		''' Gets the index of a specified path of keys within the <see cref="Trie(Of TKey, TComparerFactory, TValue)" /> of the parent entry index.
		''' If the key path or the parent entry index not exists, they will be created in the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.
		''' </summary>
		''' <param name="parentTrieIndex">The parent trie index. If parentTrieIndex is -1, the root level of the entry will be referenced (<see cref="IndexOfCore(Int32, TKey)" /> only).</param>
		''' <param name="keys">The path of keys to access the value.</param>
		''' <returns>The index of the last key within the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.</returns>
		Public Function IndexOf(ByRef parentTrieIndex As Integer, ParamArray keys() As TKey) As Integer
			Dim trieIndex As Integer
			Dim length As Integer = If(keys Is Nothing, 0, keys.Length)

			If Not CheckParentTrieIndex(parentTrieIndex) Then parentTrieIndex = -1
			If length = 0 Then Return parentTrieIndex

			' Get the index of first key
			trieIndex = IndexOfCore(parentTrieIndex, keys(0))

			' Iterate through the rest of keys
			For i As Integer = 1 To length - 1
				parentTrieIndex = GetLinkedToParentTrieIndex(trieIndex)
				trieIndex = IndexOfCore(parentTrieIndex, keys(i))
			Next

			Return trieIndex
		End Function

		''' <summary>
		''' Gets the index of a specified path of keys within the <see cref="Trie(Of TKey, TComparerFactory, TValue)" /> of the parent entry index.
		''' If the key path or the parent entry index not exists, they will be created in the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.
		''' </summary>
		''' <param name="parentTrieIndex">The parent trie index.</param>
		''' <param name="key">The key to access the value.</param>
		''' <returns>The index of the last key within the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.</returns>
		<MethodImpl(MethodImplOptions.AggressiveInlining)> _
		Protected Function IndexOfCore(parentTrieIndex As Integer, key As TKey) As Integer
			Return IndexOfCore(parentTrieIndex, key, GetHashCode(key, _comparer))
		End Function

		''' <summary>
		''' Gets the index of a specified path of keys within the <see cref="Trie(Of TKey, TComparerFactory, TValue)" /> of the parent entry index.
		''' If the key path or the parent entry index not exists, they will be created in the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.
		''' </summary>
		''' <param name="parentTrieIndex">The parent trie index.</param>
		''' <param name="key">The key to access the value.</param>
		''' <param name="hashCode">The hash code of the key.</param>
		''' <returns>The index of the last key within the <see cref="Trie(Of TKey, TComparerFactory, TValue)" /> or -1, if the key doesn't exists.</returns>
		<MethodImpl(MethodImplOptions.AggressiveInlining)>
		Protected Function IndexOfCore(parentTrieIndex As Integer, key As TKey, hashCode As Integer) As Integer

			' Any linked entryIndex with destinations?
			' Update _root.FirstChildEntryIndex and _entries(parentTrieIndex).FirstChildEntryIndex
			If _linkToCount <> 0 AndAlso Not (_entries Is Nothing) AndAlso parentTrieIndex >= 0 AndAlso
				parentTrieIndex < _entries.Length AndAlso _entries(parentTrieIndex).FirstChildEntryIndex < -1 Then _
					parentTrieIndex = GetLinkedToParentTrieIndex(parentTrieIndex)

			' Resize buckets
			Dim _length As Integer = If(Me._entries Is Nothing, Me.Resize, Me._entries.Length)

			' avoid a repeatable calculation
			Dim bucketIndex As Integer = GetBucketIndex(hashCode, parentTrieIndex, _length)

			' Has the entry a parent?
			Dim entryIndex As Integer = GetEntryIndex(key, hashCode, bucketIndex, parentTrieIndex)

			If entryIndex <> -1 Then Return entryIndex

			' createEntrySupported is cached in a constant variable
			If _createEntrySupported _
				Then Return CreateEntryCore(parentTrieIndex, key, hashCode, _length, bucketIndex)

			' Repeat code to minimize calls!

			' has the entry a single parent or is it a new child of the root trie?
			If Me._nextFreeEntryIndex > -1 Then

				' xt stands with renewed released Entry.
				entryIndex = Me._nextFreeEntryIndex
				Me._nextFreeEntryIndex = Me._entries(entryIndex).NextEntryIndex

				' Reduce count of free entires
				Me._freeEntries -= 1
			Else

				' xt stands for the new entry
				entryIndex = Me._count

				' Must the buffer be resized
				If _length = Me._count Then

					bucketIndex = GetBucketIndex(hashCode, parentTrieIndex, Me.Resize)
				End If
			End If

			' The new entry
			Me._entries(entryIndex) = New Entry(Me, parentTrieIndex, entryIndex, hashCode, Me._buckets(bucketIndex))

			Me._keys(entryIndex) = key

			Me._values(entryIndex) = Me._defaultValue

			' Put enty into thr root of the trie
			Me._buckets(bucketIndex) = entryIndex

			' Increase count
			Me._count += 1

			Return entryIndex

		End Function

		''' <summary>
		''' Gets the key of the specified trie.
		''' </summary>
		''' <param name="trieIndex">The TrieIndex of the key.</param>
		Public ReadOnly Property Key(trieIndex As Integer) As TKey
			Get

				If Not CheckTrieIndex(trieIndex) Then Return Nothing
				Return _keys(trieIndex)

			End Get
		End Property

		''' <summary>
		''' Gets the index of the <paramref name="parentTrieIndex" />'s last child entry.
		''' </summary>
		''' <param name="parentTrieIndex">The index of the parent node. Use index -1 for the root level.</param>
		''' <returns>
		''' Returns the <see cref="Int32">index</see> of the last child entry,
		''' if <paramref name="parentTrieIndex" /> exists; otherwise, -1.
		''' </returns>
		Public ReadOnly Property LastChildTrieIndex(parentTrieIndex As Integer) As Integer
			Get
				If parentTrieIndex = -1 Then _
					Return If(_root.FirstChildEntryIndex < 0, -1, _
						_root.Register And ciLastChildEntryIndexMask)

				' Get the link index
				If Not CheckParentTrieIndex(parentTrieIndex) Then Return -1

				Return If(_entries(parentTrieIndex).FirstChildEntryIndex < 0, -1, _
					_entries(parentTrieIndex).Register And ciLastChildEntryIndexMask)
			End Get
		End Property

		''' <summary>
		''' Sets the link of the <paramref name="trieIndex" /> to <paramref name="linkedToTrieIndex" />.
		''' If a link object, linkedTo operations are associated, only the original object is to encode.
		''' </summary>
		''' <param name="trieIndex">The TrieIndex is the locale original parent index to set
		''' the link <paramref name="trieIndex" /> that points logically to <paramref name="linkedToTrieIndex" />.</param>
		''' <param name="linkedToTrieIndex">The original <paramref name="trieIndex" /> or the link.</param>
		''' <param name="scope">The scope of the linkedTo.</param>
		''' <returns>Returns if the link was built.</returns>
		Public Function LinkTo(trieIndex As Integer, linkedToTrieIndex As Integer, scope As enumTrieLinkedToScope) As _
			Boolean

			Dim boundTrieIndex As Integer = trieIndex
			Dim proximity As Integer = CInt(scope) And ciScopeFlag

			' Are both indexes valid?
			If CheckParentTrieIndex(trieIndex) AndAlso CheckParentTrieIndex(linkedToTrieIndex) Then

				' The original trieIndex is to encode.
				Dim firstChildTrieIndex As Integer = _entries(trieIndex).FirstChildEntryIndex

				' Has no relation
				If trieIndex = boundTrieIndex Then

					' The requirement to link a relation always has priority.
					' TrieIndex hasn't any child
					If firstChildTrieIndex = -1 Then

						If proximity <> 0 Then
							' full-scope link: the value belongs to the linked entry
							_entries(trieIndex).FirstChildEntryIndex = (Not linkedToTrieIndex) - 1
							_values(trieIndex) = Nothing
						Else
							_entries(trieIndex).FirstChildEntryIndex = ((Not linkedToTrieIndex) - 1) Xor ciScopeFlag
						End If

						_linkToCount += 1

						' Completes the re-/creation of a relation
						Return True
					End If

				ElseIf trieIndex = linkedToTrieIndex Then
					firstChildTrieIndex = _entries(boundTrieIndex).FirstChildEntryIndex

					' Has the trieIndex a relation and the trieIndex force the original parent proximity, shift the parents child status to ciScopeFlag.
					If proximity <> 0 AndAlso
						(firstChildTrieIndex And ciScopeFlag) = 0 Then
						_entries(boundTrieIndex).FirstChildEntryIndex = firstChildTrieIndex Or ciScopeFlag
						_values(boundTrieIndex) = Nothing
					End If

					' Completes the re-/creation of a relation
					Return True

				End If
			End If

			Return False
		End Function

		''' <summary>
		''' Moves a entry to a new entry index.
		''' </summary>
		''' <param name="trieIndex">Entry which has to be moved to a new index.</param>
		''' <param name="newPreviousSiblingTrieIndex">
		''' The index of the new predecessor at the same level, the entry should have position at.
		''' </param>
		''' <returns>True, if telling index was moved. False, if the index is not renewable.</returns>
		Public Overridable Function MoveAfter(trieIndex As Integer, newPreviousSiblingTrieIndex As Integer) As Boolean

			' telling trieIndex and new Index Parents Available?
			If CheckTrieIndex(trieIndex) AndAlso _
				CheckTrieIndex(newPreviousSiblingTrieIndex) Then

				Dim newParentTrieIndex As Integer = _entries(newPreviousSiblingTrieIndex).ParentEntryIndex

				' New parent index is old => nothing to change
				' newParentTrieIndex isn't a child of trieIndex
				' key doesn't collide
				If newParentTrieIndex = _entries(trieIndex).ParentEntryIndex OrElse _
					(newParentTrieIndex <> trieIndex AndAlso _
					 Not IsAncestor(trieIndex, newParentTrieIndex) AndAlso _
					 TryIndexOfCore(newParentTrieIndex, _keys(trieIndex)) = -1) Then

					' Move Entry
					Entry.Move(Me, trieIndex, newParentTrieIndex, newPreviousSiblingTrieIndex)

					' Entry moved!
					Return True

				End If
			End If

			' Entries have missing parents or newIndex is childOf entry and can't move 
			Return False

		End Function

		''' <summary>
		''' Moves a entry to a new child index.
		''' </summary>
		''' <param name="trieIndex">Entry which has to be moved to a new index.</param>
		''' <param name="newNextSiblingTrieIndex">The index of the new successor at the same level, the entry should have position at.</param>
		''' <returns>True, if telling index was moved. False, if the index is not renewable.</returns>
		Public Overridable Function MoveBefore(trieIndex As Integer, newNextSiblingTrieIndex As Integer) As Boolean

			' telling trieIndex and new Index Parents Available?
			If CheckTrieIndex(trieIndex) AndAlso _
				CheckTrieIndex(newNextSiblingTrieIndex) Then

				Dim newParentTrieIndex As Integer = Me._entries(newNextSiblingTrieIndex).ParentEntryIndex

				' New parent index is old => nothing to change
				' newParentTrieIndex isn't a child of trieIndex
				' key doesn't collide
				If newParentTrieIndex = Me._entries(trieIndex).ParentEntryIndex OrElse _
					(newParentTrieIndex <> trieIndex AndAlso _
					 Not IsAncestor(trieIndex, newParentTrieIndex) AndAlso _
					 TryIndexOfCore(newParentTrieIndex, Me._keys(trieIndex)) = -1) Then

					' Move Entry
					Entry.Move(Me, trieIndex, newParentTrieIndex,
						Me._entries(newNextSiblingTrieIndex).PreviousSiblingEntryIndex)

					' Entry moved!
					Return True

				End If
			End If

			' Entries have missing parents or newIndex is childOf entry and can't move 
			Return False

		End Function

		''' <summary>
		''' Gets the TrieIndex of the the <paramref name="trieIndex" />'s parent or -1, if the TrieIndex is a level0 TrieIndex entry (root parent).
		''' </summary>
		''' <param name="trieIndex">The index of the child node.</param>
		''' <returns>
		''' Returns -1 if index is at level0 or isn't valid, otherwise the parent TrieIndex.
		''' </returns>
		Public ReadOnly Property ParentTrieIndex(trieIndex As Integer) As Integer
			Get

				' If trieIndex isn't a valid entry or has a negative index return no parent
				Return If(CheckTrieIndex(trieIndex) = False, -1, _entries(trieIndex).ParentEntryIndex)
			End Get
		End Property

		''' <summary>
		''' Removes the value with the specified <paramref name="key" /> from the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.
		''' </summary>
		''' <param name="key">The key why the nodes should be removed.</param>
		''' <returns>Returns true if the item is successfully removed; otheriwse, false.</returns>
		Public Function Remove(key As TKey) As Boolean
			Return RemoveAt(TryIndexOfCore(-1, key))
		End Function

		''' <summary>
		''' Removes the value with the specified <paramref name="key" /> of the child nodes of <paramref name="parentTrieIndex" /> from the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.
		''' </summary>
		''' <param name="parentTrieIndex">The index of parent for the specified <paramref name="key" />.  If parentTrieIndex is -1, the root level of the entry is relevant; otherwise, a regular parent TrieIndex (<see cref="TryIndexOfCore(Int32, TKey)" /> only).</param>
		''' <param name="key">The key (of the childnodes of the <paramref name="parentTrieIndex" />) why the nodes should be removed.</param>
		''' <returns>Returns true if the item is successfully removed; otheriwse, false.</returns>
		Public Function Remove(parentTrieIndex As Integer, key As TKey) As Boolean
			Return RemoveAt(TryIndexOfCore(parentTrieIndex, key))
		End Function

		''' <summary>
		''' Removes the path of values with the specified <paramref name="keys" /> from the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.
		''' </summary>
		''' <param name="keys">The path of keys why the nodes should be removed.</param>
		''' <returns>Returns true if the item is successfully removed; otheriwse, false.</returns>
		Public Function Remove(ParamArray keys() As TKey) As Boolean
			Return RemoveAt(TryIndexOf(-1, keys))
		End Function

		''' <summary>
		''' Removes the path of values with the specified <paramref name="keys" /> by a child path of the <paramref name="parentTrieIndex" />
		''' from the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.
		''' </summary>
		''' <param name="parentTrieIndex">The index of parent for the specified <paramref name="keys" />.  If parentTrieIndex is -1, the root level of the entry is relevant; otherwise, a regular parent TrieIndex (<see cref="TryIndexOfCore(Int32, TKey)" /> only).</param>
		''' <param name="keys">The path of keys (by a child path of the <paramref name="parentTrieIndex" />) why the nodes should be removed.</param>
		''' <returns>Returns true if the item is successfully removed; otheriwse, false.</returns>
		Public Function Remove(parentTrieIndex As Integer, ParamArray keys() As TKey) As Boolean
			Return RemoveAt(TryIndexOf(parentTrieIndex, keys))
		End Function

		''' <summary>
		''' Removes a value from the trie which is contained by a certain entry and TrieIndex.
		''' </summary>
		''' <param name="trieIndex">The TrieIndex of the entry to remove.</param>
		''' <returns>Returns True, if the value was removed or False if value was not found.</returns>
		Public Overridable Function RemoveAt(trieIndex As Integer) As Boolean

			Dim includeRelationships As Boolean = True

			' Gets the length of the _entries
			Dim _length As Integer = If(Me._entries Is Nothing, 0, Me._entries.Length)

			' Init a type safe stack for the trieindex.
			Dim trieIndexStack As New Stack(Of Integer)

			' push the trieindex
			trieIndexStack.Push(trieIndex)

			' Iterate through the trieindex stack
			Do While trieIndexStack.Count <> 0

				' pop the actual trieindex
				trieIndex = trieIndexStack.Pop
				If Me.CheckTrieIndex(trieIndex) Then

					' get entry from index
					Dim entry As Entry = _entries(trieIndex)

					' Get the bucket index
					Dim bucketIndex As Integer = GetBucketIndex(entry.HashCode, entry.ParentEntryIndex, _length)

					' Has the entry been detect a Link-Relation, but no Original-Relation
					If entry.FirstChildEntryIndex < -1 Then

						' free allocated link trieIndex
						_linkToCount -= 1
					Else

						' Has the entry a child
						If entry.FirstChildEntryIndex > -1 Then

							' Add the child trieindex to the trieIndexStack
							trieIndexStack.Push(entry.FirstChildEntryIndex)
						End If
					End If

					' free entry, relationships and key
					Free(trieIndex, bucketIndex, includeRelationships)

					' reset the entry key and value, so the garbage collector can work
					_entries(trieIndex) = New Entry(_nextFreeEntryIndex)

					_keys(trieIndex) = Nothing
					_values(trieIndex) = Nothing

					_nextFreeEntryIndex = trieIndex

					' increase free entrycounter
					_freeEntries += 1

					' decrement entrycounter
					_count -= 1

					' Can optimisation be finished ?
					If includeRelationships Then
						includeRelationships = False
					Else

						' Has the entry a next sibling
						If entry.NextSiblingEntryIndex <> -1 Then

							' Add the next sibling to the trieindex
							trieIndexStack.Push(entry.NextSiblingEntryIndex)
						End If
					End If
				End If
			Loop

			Return Not includeRelationships

		End Function

		''' <summary>
		''' Resize the buffer of the entry count
		''' </summary>
		''' <returns>Returns the maximum index.</returns>
		<MethodImpl(MethodImplOptions.AggressiveInlining)> _
		Protected Function Resize() As Integer

			' init _buffer
			If _entries Is Nothing Then

				_buckets = New Integer() {-1, -1, -1}
				_entries = New Entry(2) {}
				_keys = New TKey(2) {}
				_values = New TValue(2) {}

				' return index length 2 (is used before incrementation).
				Return 3
			End If

			' Is greater than zero and odd.
			Dim _length As Integer

			Select Case _count
				Case 3
					_length = 7
				Case 7
					_length = 17
				Case 17
					_length = 37
				Case 37
					_length = 79
				Case 79
					_length = 163
				Case 163
					_length = 331
				Case 331
					_length = 673
				Case 673
					_length = 1361
				Case 1361
					_length = 2729
				Case 2729
					_length = 5471
				Case 5471
					_length = 10949
				Case 10949
					_length = 21911
				Case 21911
					_length = 43853
				Case 43853
					_length = 87719
				Case 87719
					_length = 175447
				Case 175447
					_length = 350899
				Case 350899
					_length = 701819
				Case 701819
					_length = 1403641
				Case 1403641
					_length = 2807303
				Case 2807303
					_length = 5614657
				Case 5614657
					_length = 11229331
				Case 11229331
					_length = 22458671
				Case 22458671
					_length = 44917381
				Case 44917381
					_length = 89478481
				Case 89478481
					_length = Integer.MaxValue
				Case Else
					Return _entries.Length
			End Select

			' resize buffer
			ReDim _buckets(_length - 1)

			' initialize buffer
			CommonFunctions.MemSet(_buckets, CByte(255))

			Dim entries(_length - 1) As Entry
			CommonFunctions.memcpy(entries, _entries, _entries.Length * _sizeOfEntry)
			_entries = entries


			Dim keys(_length - 1) As TKey
			Array.Copy(_keys, keys, _keys.Length)
			_keys = keys

			Dim values(_length - 1) As TValue
			Array.Copy(_values, values, _values.Length)
			_values = values

			' Reserve the parent indexes
			For i As Integer = 0 To _count - 2 Step 2

				' load parent entry
				UpdateEntry(i, _length)

				' load entry itself entry
				UpdateEntry(i + 1, _length)
			Next

			' Index of last entry is odd? (Apply rest)
			UpdateEntry(_count - 1, _length)

			' Return index length
			Return _length
		End Function

		''' <summary>
		''' Sets the parent entry of <paramref name="trieIndex" />.
		''' </summary>
		''' <param name="trieIndex">The index of the child node.</param>
		''' <param name="newParentTrieIndex">The index of the parent node.</param>
		''' <returns>Returns true if a parent is found for <paramref name="trieIndex" />; otherwise, false.</returns>
		Public Overridable Function SetParentTrieIndex(trieIndex As Integer, newParentTrieIndex As Integer) As Boolean

			' telling trieIndex Parent Available?
			' Gets original index
			If CheckTrieIndex(trieIndex) Then

				' telling newParentEntryIndex Available?
				' Gets linked or original index, if the index is a linked trie index,
				' otherwise the trie index (invalid = -1).
				If newParentTrieIndex = -1 OrElse CheckParentTrieIndex(newParentTrieIndex) Then

					' New parent index is old => nothing to change
					' newParentTrieIndex isn't a child of trieIndex
					' key doesn't collide
					If newParentTrieIndex <> _entries(trieIndex).ParentEntryIndex AndAlso
						trieIndex <> newParentTrieIndex AndAlso
						Not IsAncestor(trieIndex, newParentTrieIndex) AndAlso
						TryIndexOfCore(newParentTrieIndex, _keys(trieIndex)) = -1 Then

						' Move Entry
						Entry.Move(Me, trieIndex, newParentTrieIndex, LastChildTrieIndex(newParentTrieIndex))

						' Entry moved!
						Return True

					End If
				End If
			End If

			' Entries have missing parents or parent index is childOf entry and can't set 
			Return False
		End Function

		Protected Shared Sub Swap(Of T)(ByRef x As T, ByRef y As T)

			Dim temp As T = x
			x = y
			y = temp

		End Sub

		''' <summary>
		''' Updates the key of an entry, which has a parent.
		''' </summary>
		''' <param name="oldKey">The current key.</param>
		''' <param name="newKey">The new key.</param>
		''' <returns>Returns True if the key was transcoded and False if the <paramref name="oldKey"/> or the <paramref name="newKey" /> was not existing.</returns>
		Public Function Transcode(oldKey As TKey, newKey As TKey) As Boolean

			' Is the newKey not existing?
			If TryIndexOfCore(-1, newKey) = -1 Then

				' Gets the old mapping entry index.
				Dim entryIndex As Integer = TryIndexOfCore(-1, oldKey)

				' Is the oldKey not existing?
				If entryIndex = -1 Then

					' Maps the newKey before iterate at a NotFound GroupIndex
					IndexOfCore(-1, newKey)

				Else
					' Transcode of the oldKey
					TranscodeCore(-1, newKey, entryIndex)
				End If

				' The newKey will be transcoded
				Return True
			End If

			' The newKey was not transcoded, because a existing conflict
			Return False
		End Function

		''' <summary>
		''' Updates the key of an entry, which has a parent.
		''' </summary>
		''' <param name="parentTrieIndex">The parent trie index. If parentTrieIndex is -1, the root level of the entry will be referenced (<see cref="IndexOfCore(Int32, TKey)" /> only)</param>
		''' <param name="oldKey">The current key.</param>
		''' <param name="newKey">The new key.</param>
		''' <returns>Returns True if the key was transcoded and False if the <paramref name="oldKey" /> or the <paramref name="newKey" /> was not existing.</returns>
		Public Function Transcode(parentTrieIndex As Integer, oldKey As TKey, newKey As TKey) As Boolean

			' Is the newKey not existing?
			If TryIndexOfCore(parentTrieIndex, newKey) = -1 Then

				' Gets the old mapping entry index.
				Dim entryIndex As Integer = TryIndexOfCore(parentTrieIndex, oldKey)

				' Is the oldKey not existing?
				If entryIndex = -1 Then

					' Maps the newKey before iterate at a NotFound GroupIndex
					IndexOfCore(parentTrieIndex, newKey)

				Else
					' Transcode of the oldKey
					TranscodeCore(parentTrieIndex, newKey, entryIndex)
				End If

				' The newKey will be transcoded
				Return True
			End If

			' The newKey was not transcoded, because a existing conflict
			Return False
		End Function

		''' <summary>
		''' Updates the key of an entry, which has a parent.
		''' </summary>
		''' <param name="trieIndex">The child <see cref="TrieIndex" />.</param>
		''' <param name="newKey">The new key.</param>
		''' <returns>Returns True if the key was transcoded and False if the <paramref name="trieIndex" /> or the <paramref name="newKey" /> was not existing.</returns>
		Public Function Transcode(trieIndex As Integer, newKey As TKey) As Boolean

			If CheckTrieIndex(trieIndex) Then
				Dim parentTrieIndex As Integer = _entries(trieIndex).ParentEntryIndex

				' Is the newKey not existing?
				If TryIndexOfCore(parentTrieIndex, newKey) = -1 Then
					TranscodeCore(parentTrieIndex, newKey, trieIndex)

					' The newKey will be transcoded
					Return True
				End If
			End If

			' The newKey was not transcoded, because a existing conflict
			Return False
		End Function

		Private Sub TranscodeCore(parentTrieIndex As Integer, newKey As TKey, entryIndex As Integer)

			' Gets the parent of the entry itself
			parentTrieIndex = _entries(entryIndex).ParentEntryIndex

			' Gets the old hashcode and bucketindex
			Dim hashCode As Integer = _entries(entryIndex).HashCode

			Dim bucketIndex As Integer = GetBucketIndex(hashCode, parentTrieIndex, _entries.Length)

			' frees the entryIndex, but not the relations.
			Free(entryIndex, bucketIndex, False)

			' Calculate the new hash code and bucketindex
			hashCode = GetHashCode(newKey, _comparer)
			bucketIndex = GetBucketIndex(hashCode, parentTrieIndex, _entries.Length)

			' Insert the new mapping data to the mapping index
			_entries(entryIndex).HashCode = hashCode

			_keys(entryIndex) = newKey

			_entries(entryIndex).NextEntryIndex = _buckets(bucketIndex)
			_buckets(bucketIndex) = entryIndex
		End Sub


		''' <summary>
		''' Gets the <paramref name="value" /> associated with the specified <paramref name="key" />.
		''' </summary>
		''' <param name="key">
		''' The key of the value to get.
		''' </param>
		''' <param name="value">
		''' When this method returns, contains the <paramref name="value" /> associated with the
		''' specified key, if the key is found; otherwise, null. This
		''' parameter is passed uninitialized.
		''' </param>
		''' <returns>
		''' Returns the index of the <paramref name="key" /> or -1 if key doesn't exist.
		''' </returns>
		Public Function TryGetValue(key As TKey, ByRef value As TValue) As Integer
			Dim index As Integer = TryIndexOfCore(-1, key)
			If index <> -1 Then value = _values(GetTrieIndexFullScope(index))

			Return index
		End Function

		''' <summary>
		''' Gets the <paramref name="value" /> associated with the specified parentTrieIndex's child <paramref name="key" />.
		''' </summary>
		''' <param name="parentTrieIndex">
		''' The parent trie index.
		''' </param>
		''' <param name="key">
		''' The key of the value to get.
		''' </param>
		''' <param name="value">
		''' When this method returns, contains the <paramref name="value" /> associated with the
		''' specified key, if the key is found; otherwise, null. This
		''' parameter is passed uninitialized.
		''' </param>
		''' <returns>
		''' Returns the index of the child <paramref name="key" /> or -1 if key doesn't exist.
		''' </returns>
		Public Function TryGetValue(parentTrieIndex As Integer, key As TKey, ByRef value As TValue) As Integer
			Dim index As Integer = TryIndexOfCore(parentTrieIndex, key)
			If index <> -1 Then value = _values(GetTrieIndexFullScope(index))

			Return index
		End Function

		''' <summary>
		''' Gets the <paramref name="value" /> associated with the specified path of <paramref name="keys" />.
		''' </summary>
		''' <param name="keys">
		''' The keys of the value to get.
		''' </param>
		''' <param name="value">
		''' When this method returns, contains the <paramref name="value" /> associated with the
		''' specified path of keys, if the path of keys is found; otherwise, null. This
		''' parameter is passed uninitialized.
		''' </param>
		''' <returns>
		''' Returns the LastTrieIndex of the <paramref name="keys" /> or -1 if a key doesn't exist.
		''' </returns>
		Public Function TryGetValue(keys() As TKey, ByRef value As TValue) As Integer
			Dim index As Integer = TryIndexOf(-1, keys)
			If index <> -1 Then value = _values(GetTrieIndexFullScope(index))

			Return index
		End Function

		''' <summary>
		''' Gets the <paramref name="value" /> associated with the specified parencTrieIndex's child path of
		''' <paramref name="keys" />.
		''' </summary>
		''' <param name="parentTrieIndex">The parent TrieIndex.</param>
		''' <param name="keys">The keys of the value to get.</param>
		''' <param name="value">
		''' When this method returns, contains the <paramref name="value" /> associated with the
		''' specified path of keys, if the path of keys is found; otherwise, null. This
		''' parameter is passed uninitialized.
		''' </param>
		''' <returns>
		''' Returns the LastTrieIndex of the <paramref name="keys" /> or -1 if a key doesn't exist.
		''' </returns>
		Public Function TryGetValue(parentTrieIndex As Integer, keys() As TKey, ByRef value As TValue) As Integer
			Dim index As Integer = TryIndexOf(parentTrieIndex, keys)
			If index <> -1 Then value = _values(GetTrieIndexFullScope(index))

			Return index
		End Function

		''' <summary>
		''' Gets the index of the specified key, without creating anyone, if key doesn't exists.
		''' </summary>
		''' <param name="key">The key at root level of the path of keys.</param>
		''' <returns>The index of the <paramref name="key" /> or -1, if key doesn't exists.</returns>
		Public Function TryIndexOf(key As TKey) As Integer
			Return TryIndexOfCore(-1, key)
		End Function

		''' <summary>
		''' Gets the index of parencTrieIndex's child key, without creating anyone, if child <paramref name="key" /> doesn't exists.
		''' </summary>
		''' <param name="parentTrieIndex">The parent trie index.</param>
		''' <param name="key">The child key of parencTrieIndex.</param>
		''' <returns>The index of the child <paramref name="key" /> or -1, if child key doesn't exists.</returns>
		Public Function TryIndexOf(parentTrieIndex As Integer, key As TKey) As Integer
			Return TryIndexOfCore(parentTrieIndex, key)
		End Function

		''' <summary>
		''' Gets the index of the child <paramref name="key"/>, without creating the child key, if the key path doesn't exists.
		''' </summary>
		''' <param name="parentTrieIndex">The parent trie index.</param>
		''' <param name="key">The key of a child of parencTrieIndex.</param>
		''' <param name="hashCode">The hash code of the key.</param>
		''' <returns>The index of the child <paramref name="key" /> or -1, if the child key doesn't exists.</returns>
		Public Function TryIndexOf(parentTrieIndex As Integer, key As TKey, hashCode As Integer) As Integer
			If _entries Is Nothing Then Return -1

			' Avoid a repeated calculation.
			Dim _length As Integer = _entries.Length
			' Retrieve the bucketIndex.
			Dim bucketIndex As Integer = GetBucketIndex(hashCode, parentTrieIndex, _length)

			' Gets the index of the last key of the path.
			Return GetEntryIndex(key, hashCode, bucketIndex, parentTrieIndex)
		End Function

		''' <summary>
		''' Gets the index of a specified path of keys within the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />,
		''' without creating the path, if the path doesn't exists.
		''' </summary>
		''' <param name="keys">The path of keys to access the value.</param>
		''' <returns>The index of the last key within the <see cref="Trie(Of TKey, TComparerFactory, TValue)" /> or -1, if the path doesn't exists</returns>
		Public Function TryIndexOf(ParamArray keys() As TKey) As Integer

			Return Me.TryIndexOf(-1, keys)
		End Function

		''' <summary>
		''' Gets the index of the child path of the parencTrieIndex's child path of <paramref name="keys" />,
		''' without creating path, if the path doesn't exists.
		''' </summary>
		''' <param name="parentTrieIndex">The parent trie index.</param>
		''' <param name="keys">The path of keys to access the value.</param>
		''' <returns>The index of the child <paramref name="keys" /> based path or -1 if a child key doesn't exists.</returns>
		Public Function TryIndexOf(parentTrieIndex As Integer, ParamArray keys() As TKey) As Integer
			Dim length As Integer = If(keys Is Nothing, 0, keys.Length)

			' the array has some elements?
			If length <> 0 Then

				For i As Integer = 0 To length - 1

					' Retrieve the index of the key at level i.
					parentTrieIndex = TryIndexOfCore(parentTrieIndex, keys(i))

					' Is the key invalid?
					If parentTrieIndex = -1 Then Return -1
				Next

			End If

			' return the index of the key
			' If the keys array is empty, the original parent trie index will be returned.
			Return parentTrieIndex
		End Function

		''' <summary>
		''' Tries to get the index of parencTrieIndex's child key without creating anyone, if child
		''' <paramref name="key" /> doesn't exists.
		''' </summary>
		''' <param name="parentTrieIndex">The parent trie index.</param>
		''' <param name="key">The child key of the <paramref name="parentTrieIndex" />.</param>
		''' <returns>The index of the key or -1, if the child key doesn't exists.</returns>
		<MethodImpl(MethodImplOptions.AggressiveInlining)>
		Protected Function TryIndexOfCore(parentTrieIndex As Integer, key As TKey) As Integer
			If _entries Is Nothing Then Return -1

			' Follow a linked parent entry
			If _linkToCount <> 0 AndAlso parentTrieIndex >= 0 AndAlso parentTrieIndex < _entries.Length AndAlso
				_entries(parentTrieIndex).FirstChildEntryIndex < -1 Then _
					parentTrieIndex = GetLinkedToParentTrieIndex(parentTrieIndex)

			' avoid repeated calculation.
			Dim _length As Integer = _entries.Length
			' Avoid repeated calculation for GetEntryIndex (hashCode avoid calculation of key!).
			Dim hashCode As Integer = GetHashCode(key, _comparer)
			' retrieve the bucketIndex.
			Dim bucketIndex As Integer = GetBucketIndex(hashCode, parentTrieIndex, _length)

			' Gets the index of the child key.
			Return GetEntryIndex(key, hashCode, bucketIndex, parentTrieIndex)
		End Function

		''' <summary>
		''' Tries to get the index of parencTrieIndex's child key without creating anyone, if child
		''' <paramref name="key" /> doesn't exists.
		''' </summary>
		''' <param name="parentTrieIndex">The parent trie index.</param>
		''' <param name="key">The child key of the <paramref name="parentTrieIndex" />.</param>
		''' <param name="hashCode">The actual hashCode of the <paramref name="key" />.</param>
		''' <returns>The index of the key or -1, if the child key doesn't exists.</returns>
		<MethodImpl(MethodImplOptions.AggressiveInlining)>
		Protected Function TryIndexOfCore(parentTrieIndex As Integer, key As TKey, hashCode As Integer) As Integer
			If _entries Is Nothing Then Return -1

			' avoid repeated calculation.
			Dim _length As Integer = _entries.Length
			' retrieve the bucketIndex.
			Dim bucketIndex As Integer = GetBucketIndex(hashCode, parentTrieIndex, _length)

			' Gets the index of the child key.
			Return GetEntryIndex(key, hashCode, bucketIndex, parentTrieIndex)
		End Function

		''' <summary>
		''' Set <see cref="Entry.FirstChildEntryIndex"/>.
		''' Abort the link (indicated with <see cref="ciScopeFlag"/>).
		''' </summary>
		''' <param name="trieIndex">The <see cref="TrieIndex"/> of the child to unlink.</param>
		Public Sub Unlink(trieIndex As Integer)

			If Not CheckTrieIndex(trieIndex) OrElse _entries(trieIndex).FirstChildEntryIndex >= -1 Then Exit Sub
			_entries(trieIndex).FirstChildEntryIndex = -1
			_linkToCount -= 1
		End Sub

		''' <summary>
		''' Gets the index of the <paramref name="parentTrieIndex" />'s unsafe first child entry.
		''' </summary>
		''' <param name="parentTrieIndex">The index of the parent node. Use <paramref name="parentTrieIndex" /> -1 for the root level.</param>
		''' <returns>
		''' Returns the <see cref="Integer">index</see> of the first child entry, if
		''' <paramref name="parentTrieIndex" /> exists; otherwise, -1.
		''' </returns>
		''' <remarks>
		''' <para>
		''' This property has the same meaning as <see cref="FirstChildTrieIndex" />, except that
		''' there is no argument check for best performance.
		''' </para>
		''' </remarks>
		Public ReadOnly Property UnsafeFirstChildTrieIndex(parentTrieIndex As Integer) As Integer
			Get

				' gets the first child entry of the root level 
				If (parentTrieIndex < 0) Then Return _root.FirstChildEntryIndex

				Dim firstChildEntryIndex As Integer = _entries(parentTrieIndex).FirstChildEntryIndex

				' Is childentry a link index
				If (-1 > firstChildEntryIndex) Then Return _entries(GetLinkedToParentTrieIndex(parentTrieIndex)).FirstChildEntryIndex

				Return firstChildEntryIndex
			End Get
		End Property

		''' <summary>
		''' Gets the unsafe key of the specified trie.
		''' </summary>
		''' <param name="trieIndex">The TrieIndex of the key.</param>
		''' <remarks>
		''' <para>
		''' This property has the same meaning as <see cref="Key" />, except that
		''' there is no argument check for best performance.
		''' </para>
		''' </remarks>
		Public ReadOnly Property UnsafeKey(trieIndex As Integer) As TKey
			Get

				Return If(trieIndex = -1, Nothing, _keys(trieIndex))
			End Get
		End Property

		''' <summary>
		''' Gets the unsafe Parent trieindex of the <paramref name="trieIndex" />'s parent or -1, if the TrieIndex is a level0 index (root parent).
		''' </summary>
		''' <param name="trieIndex">The <see cref="TrieIndex" /> of the entry.</param>
		''' <returns>Returns -1 if index is at level0, otherwise the parent TrieIndex.</returns>
		''' <remarks>
		''' <para>
		''' This property has the same meaning as <see cref="ParentTrieIndex" />, except that
		''' there is no argument check for best performance.
		''' </para>
		''' </remarks>
		Public ReadOnly Property UnsafeParentTrieIndex(trieIndex As Integer) As Integer
			Get
				Return If(trieIndex = -1, -1, _entries(trieIndex).ParentEntryIndex)
			End Get
		End Property

		''' <summary>
		''' Gets the unsafe value of the specified trie
		''' </summary>
		''' <param name="trieIndex">Value of TrieIndex or -1, if the value belongs to rootKey.</param>
		''' <remarks>
		''' <para>
		''' This property has the same meaning as <see cref="Value(Integer)" />, except that
		''' there is no argument check for best performance.
		''' </para>
		''' </remarks>
		Public ReadOnly Property UnsafeValue(trieIndex As Integer) As TValue
			Get
				Return If(trieIndex = -1, _rootValue, _values(trieIndex))
			End Get
		End Property

		''' <summary>
		''' Updates the hash code of an entry and insert to buckets.
		''' </summary>
		''' <param name="entryIndex">The entryIndex to update.</param>
		''' <param name="length">The length of the buffer.</param>
		<MethodImpl(MethodImplOptions.AggressiveInlining)> _
		Private Sub UpdateEntry(entryIndex As Integer, length As Integer)

			' get the bucket index
			Dim bucketIndex As Integer =
				GetBucketIndex(_entries(entryIndex).HashCode, _entries(entryIndex).ParentEntryIndex, length)

			' Insert next entry into entries
			_entries(entryIndex).NextEntryIndex = _buckets(bucketIndex)

			' Insert actual entry into buckets
			_buckets(bucketIndex) = entryIndex
		End Sub

		''' <summary>
		''' Updates values of the trie.
		''' </summary>
		''' <typeparam name="TTrie">
		''' The type of the <see cref="Trie(Of TKey, TComparerFactory, TValue)" /> instance on which to copy the data.
		''' </typeparam>
		''' <param name="trie">The <see cref="Trie(Of TKey, TComparerFactory, TValue)" /> instance to update.</param>
		''' <param name="fnCopyValue">The
		''' <see cref="Func(Of TResult)" /> returns a copy of the value type of the trie.</param>
		''' <returns>The updated <see cref="Trie(Of TKey, TComparerFactory, TValue)" /> instance.</returns>
		Protected Shared Function UpdateValues(Of TTrie As Trie(Of TKey, TComparerFactory, TValue))(
			trie As TTrie, fnCopyValue As Func(Of TValue, TValue)) As TTrie
			If Not (fnCopyValue Is Nothing) Then

				' copy all values
				Dim values() As TValue = trie._values

				' update root value
				trie._rootValue = fnCopyValue(trie._rootValue)

				For Each trieIndex As Integer In trie.GetDescendants(-1, enumOrderMode.preOrder)
					values(trieIndex) = fnCopyValue(values(trieIndex))
				Next
			End If

			Return trie
		End Function

		''' <summary>
		''' Updates values of the trie.
		''' </summary>
		''' <typeparam name="TTrie">
		''' The type of the <see cref="Trie(Of TKey, TComparerFactory, TValue)" /> instance on which to copy the data.
		''' </typeparam>
		''' <param name="trie">The <see cref="Trie(Of TKey, TComparerFactory, TValue)" /> instance to update.</param>
		''' <param name="fnCopyValue">The
		''' <see cref="Func(Of TResult)" /> returns a copy of the value type of the trie.</param>
		''' <returns>The updated <see cref="Trie(Of TKey, TComparerFactory, TValue)" /> instance.</returns>
		Protected Shared Function UpdateValues(Of TTrie As Trie(Of TKey, TComparerFactory, TValue))(
			trie As TTrie, fnCopyValue As Func(Of Integer, TValue, TValue)) As TTrie
			If Not (fnCopyValue Is Nothing) Then

				' copy all values
				Dim values() As TValue = trie._values

				' update root value
				trie._rootValue = fnCopyValue(-1, trie._rootValue)

				For Each trieIndex As Integer In trie.GetDescendants(-1, enumOrderMode.preOrder)
					values(trieIndex) = fnCopyValue(trieIndex, values(trieIndex))
				Next
			End If

			Return trie
		End Function

		''' <summary>
		''' Gets or sets the value associated with the specified <paramref name="key" />.
		''' </summary>
		''' <param name="key">
		''' The key of the value to get.
		''' </param>
		''' <returns>
		''' Returns value if found; otherwise the default value.
		''' </returns>
		''' <remarks>
		''' The getter does not create node with value in <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.
		''' </remarks>
		Public Property Value(key As TKey) As TValue
			Get
				Dim index As Integer = TryIndexOfCore(-1, key)

				If index <> -1 Then Return _values(GetTrieIndexFullScope(index))
				Return Nothing
			End Get
			Set(value As TValue)
				Dim trieIndex As Integer = GetTrieIndexFullScope(IndexOfCore(-1, key))
				_values(trieIndex) = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the value associated with the specified parencTrieIndex's child <paramref name="key" />.
		''' </summary>
		''' <param name="parentTrieIndex">
		''' The parentTrieIndex of the <paramref name = "key" />.
		''' </param>
		''' <param name="key">
		''' The key of the value to get.
		''' </param>
		''' <returns>
		''' Returns value if found; otherwise the default value.
		''' </returns>
		''' <remarks>
		''' The getter does not create node with value in <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.
		''' </remarks>
		Public Property Value(parentTrieIndex As Integer, key As TKey) As TValue
			Get
				Dim index As Integer = TryIndexOfCore(parentTrieIndex, key)

				If index <> -1 Then Return _values(GetTrieIndexFullScope(index))
				Return Nothing
			End Get
			Set(value As TValue)
				' Gets the original index.
				Dim trieIndex As Integer = GetTrieIndexFullScope(IndexOfCore(parentTrieIndex, key))
				_values(trieIndex) = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the value associated with the specified path of <paramref name="keys" />.
		''' </summary>
		''' <param name="keys">
		''' The keys of the value to get.
		''' </param>
		''' <returns>
		''' Returns Value if found; otherwise the default value.
		''' </returns>
		''' <remarks>
		''' The getter does not create nodes with value in <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.
		''' </remarks>
		Public Property Value(keys() As TKey) As TValue
			Get
				Dim index As Integer = TryIndexOf(-1, keys)

				If index <> -1 Then Return _values(GetTrieIndexFullScope(index))
				Return Nothing
			End Get
			Set(value As TValue)
				Dim index As Integer
				Dim parentTrieIndex As Integer = -1

				index = IndexOf(parentTrieIndex, keys)

				If index <> -1 Then
					_values(GetTrieIndexFullScope(index)) = value
				Else
					_rootValue = value
				End If
			End Set
		End Property

		''' <summary>
		''' Gets or sets the value associated with the specified path of <paramref name="keys" />.
		''' </summary>
		''' <param name="parentTrieIndex">
		''' The parentTrieIndex of the path of <paramref name = "keys" />.
		''' </param>
		''' <param name="keys">
		''' The keys of the value to get.
		''' </param>
		''' <returns>
		''' Returns Value if found; otherwise the default value.
		''' </returns>
		''' <remarks>
		''' The getter does not create nodes with value in <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.
		''' </remarks>
		Public Property Value(parentTrieIndex As Integer, keys() As TKey) As TValue
			Get
				Dim index As Integer = TryIndexOf(parentTrieIndex, keys)

				If index <> -1 Then Return _values(GetTrieIndexFullScope(index))
				Return Nothing
			End Get
			Set(value As TValue)
				Dim index As Integer = IndexOf(parentTrieIndex, keys)

				If index <> -1 Then
					_values(GetTrieIndexFullScope(index)) = value
				Else
					_rootValue = value
				End If
			End Set
		End Property

		''' <summary>
		''' Gets or sets the value associated with the specified <paramref name="trieIndex" />.
		''' </summary>
		''' <param name="trieIndex">
		''' The trieIndex of the value or -1 for the root value.
		''' </param>
		''' <returns>
		''' Returns Value if found; otherwise the default value.
		''' </returns>
		''' <remarks>
		''' Does not create any new nodes in the <see cref="Trie(Of TKey, TComparerFactory, TValue)" />.
		''' </remarks>
		Public Property Value(trieIndex As Integer) As TValue
			Get
				If trieIndex = -1 Then Return _rootValue
				If CheckTrieIndexFullScope(trieIndex) Then Return _values(trieIndex)
				' Retrieve default value
				Return Nothing
			End Get
			Set(value As TValue)
				If trieIndex = -1 Then
					_rootValue = value
					Exit Property

				End If
				If CheckTrieIndexFullScope(trieIndex) Then _values(trieIndex) = value
			End Set
		End Property

#End Region

	End Class

	''' <summary>
	''' Restricts the types a trie reads from its stream to those its StreamOut writes: the key and
	''' value types, the strings and primitive values of derived storages, and arrays of them.
	''' </summary>
	Friend NotInheritable Class TrieTypeBinder(Of TKey, TValue)
		Inherits SerializationBinder

		Public Overrides Function BindToType(assemblyName As String, typeName As String) As Type
			Dim resolved As Type = Type.GetType(typeName & ", " & assemblyName, False)
			Dim element As Type = resolved
			While element IsNot Nothing AndAlso element.IsArray
				element = element.GetElementType()
			End While
			If element IsNot Nothing AndAlso
				(element Is GetType(TKey) OrElse element Is GetType(TValue) OrElse
				 element.IsPrimitive OrElse element Is GetType(String)) Then
				Return resolved
			End If
			Throw New SerializationException("Unexpected type in trie data: " & typeName)
		End Function
	End Class

End Namespace
