Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices
Imports PatConstants
Imports ObroFen.Collections.Generic
Imports ObroFen.Collections.Generic.Specialized
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Common.Enums

Namespace Data.Validation

    ''' <summary>
    ''' Trie nodes whose Value is still -1 have not been set up by this code yet. Contexts, tables
    ''' and BVs are marked with Value 0 once they are initialized. Column nodes store a struct slot
    ''' in their Value. The class has three kinds of instances: the live shared collection, the
    ''' dynamic collection, and the templates owned by transactions.
    ''' </summary>
    Public Class ColumnInfoCollection
        Inherits Trie(Of Integer)

#Region " Private Constants "

        ''' <summary>
        ''' A table's column base is the child with key 1, and the code expects it at table + 1.
        ''' Column nodes hang below it.
        ''' </summary>
        Private Const ciColumnInfosBaseTrieIndexOffset As Integer = 1
        ''' <summary>
        ''' A table's BV base is the child with key 2, and the code expects it at table + 2. BV
        ''' nodes hang below it.
        ''' </summary>
        Private Const ciBVsBaseTrieIndexOffset As Integer = 2
        ''' <summary>
        ''' The ID node is the first child created under a BV, so it sits at bv + 1. Its key is the
        ''' ID collection name's string index, or -1 when there is none.
        ''' </summary>
        Private Const ciBVIdCollectionTrieIndexOffset As Integer = 1
        ''' <summary>
        ''' The primary base is created with key -2 and is expected at bv + 2.
        ''' </summary>
        Private Const ciBVPrimaryCollectionsBaseTrieIndexOffset As Integer = 2
        ''' <summary>
        ''' The secondary base is created with key -3 and is expected at bv + 3.
        ''' </summary>
        Private Const ciBVSecondaryCollectionsBaseTrieIndexOffset As Integer = 3
        ''' <summary>
        ''' Only meaningful in the dynamic collection. Its constructor creates this node fifth, and
        ''' every dynamic definition key hangs below it.
        ''' </summary>
        Private Const ciDynamicColumnInfoParentTrieIndex As Integer = 4

        ''' <summary>
        ''' The constructor interns this string first, so it always has string index 0. A
        ''' ValueIndFIColumnName equal to it sends indirect lookups through the IDDB column of the
        ''' row.
        ''' </summary>
        Private Const IndirectFIViaIDDB As String = "[ID]"
        ''' <summary>
        ''' The index depends on the constructor inserting "[ID]" before any other string.
        ''' </summary>
        Private Const IndirectFIViaIDDBStringIndex As Integer = 0

#End Region ' Private Constants

#Region " Private Fields "

        ' Set of column info structs.
        Private _columnInfos As ArrayBufferStruct(Of ColumnInfo)
        ''' <summary>
        ''' Column settings in streamable form. Column nodes store a slot of this array in their
        ''' Value. Slot 0 is the root struct that the constructor adds.
        ''' </summary>
        Private _columnInfoStructs As New ArrayBufferStruct(Of ColumnInfoStruct)(1024)

        ' Hash table representing the strings.
        Private _stringCount As Integer = 0
        ''' <summary>
        ''' Each element is the entry index at the head of that bucket's chain, or -1 for an empty
        ''' bucket.
        ''' </summary>
        Private _stringBuckets As Integer()
        ''' <summary>
        ''' Parallel to _strings: entry i holds the hash code and chain link of string i. Its length
        ''' is also the bucket count.
        ''' </summary>
        Private _stringEntries As StringEntry()
        ''' <summary>
        ''' Strings by index. A string's index never changes once added, so trie keys and structs
        ''' can store it.
        ''' </summary>
        Private _strings As String()

        ' Set of table infos within a context info.
        Private _tableInfos As New ArrayBufferStruct(Of TableInfo)(256)

        ''' <summary>
        ''' The live collection. Commit and StreamIn replace it with a fully built instance, and
        ''' readers copy it into a local variable before use.
        ''' </summary>
        Private Shared _cis As New ColumnInfoCollection
        ''' <summary>
        ''' Holds column settings created at run time, and ColumnInfo objects moved here because
        ''' their column is missing or already taken in a new collection. It also serves as the lock
        ''' object for cache growth, dynamic lookups and Commit.
        ''' </summary>
        Private Shared ReadOnly _dynamicColumnInfos As New ColumnInfoCollection(True)

#End Region ' Private Fields

#Region " Private Methods "

        ''' <summary>
        ''' Non-dynamic collection: a template, a commit target, or the target of StreamIn.
        ''' </summary>
        Private Sub New()
            Me.New(False)

        End Sub

        ''' <summary>
        ''' Every collection starts with "[ID]" at string index 0 and the root struct at slot 0.
        ''' This keeps both indexes meaning the same in templates, live collections and streamed
        ''' copies.
        ''' </summary>
        Private Sub New(ByVal modeDynamic As Boolean)
            MyBase.New(1024, -1, False)

            ' Insert special strings ( strings, that should represent index 0 for their type ).
            Call IndexOfString(IndirectFIViaIDDB)

            ' Insert special root column info so that it represents index 0.
            Call _columnInfoStructs.Add(New ColumnInfoStruct(Me))

            ' Only the dynamic collection gets its ColumnInfo buffer here. Other collections have
            ' theirs sized in StreamInCore or Commit, or grown in GetOrCreateInstance.
            If modeDynamic Then
                ' In a fresh collection "NONE" becomes string index 1, directly after "[ID]".
                Dim noneStringIndex As Integer = IndexOfString("NONE")

                _columnInfos = New ArrayBufferStruct(Of ColumnInfo)(1024)
                ' ciDynamicColumnInfoParentTrieIndex = 4 relies on these nodes being created in
                ' this order with indexes 0 to 4. Node 0 is the NONE context, and node 1 is the
                ' NONE table under node 0. Nodes 2 and 3 are that table's column base and BV base,
                ' and node 4 is the child keyed 3 under the table.
                _entries(IndexOf(noneStringIndex)).Value = 0
                _entries(IndexOf(0, noneStringIndex)).Value = 0
                Call IndexOf(1, 1)
                Call IndexOf(1, 2)
                ' Node 4 gets Value 0. When a definition key trims down to nothing,
                ' GetDynamicColumnInfoIndex uses node 4 directly and reads struct slot 0 from it.
                _entries(IndexOf(1, 3)).Value = 0
            End If

        End Sub

        ''' <summary>
        ''' Gets the specified string's index by looking up the string within the strings hash table.
        ''' </summary>
        ''' <param name="item">The string to search for.</param>
        ''' <param name="hashCode">The corresponding hash code.</param>
        ''' <param name="bucketIndex">The calculated bucket index for the specified string.</param>
        ''' <returns>Returns the string's index, if found; otherwise returns -1.</returns>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Function GetStringIndex(item As String, hashCode As Integer, bucketIndex As Integer) As Integer
            ' Before the first insert there are no arrays, so every lookup misses.
            If _stringEntries IsNot Nothing Then
                Dim entryIndex As Integer = _stringBuckets(bucketIndex)

                ' Chains run from the newest entry in a bucket to older ones, and NextEntryIndex
                ' -1 ends them.
                Do While entryIndex <> -1
                    ' The integer hash is compared first to skip most string comparisons. The
                    ' comparison uses the same comparer that produced the hash, so strings that
                    ' compare equal land in the same bucket.
                    If _stringEntries(entryIndex).HashCode = hashCode AndAlso
                       StringComparer.OrdinalIgnoreCase.Equals(item, _strings(entryIndex)) Then
                        Return entryIndex
                    End If

                    entryIndex = _stringEntries(entryIndex).NextEntryIndex
                Loop
            End If

            ' -1 means not found. Every caller treats it as "no string".
            Return -1
        End Function

        ''' <summary>
        ''' Gets the specified string's index, in case it was not found, adds it.
        ''' </summary>
        ''' <param name="item">The string to search for.</param>
        ''' <returns>Returns the string's index.</returns>
        Private Function IndexOfString(item As String) As Integer
            ' Nothing maps to -1. Structs and trie keys store -1 for a missing text, and GetString
            ' turns it back into Nothing.
            If item Is Nothing Then _
                Return -1
            ' The first call creates the 3-slot arrays. Afterwards the entry array's length
            ' doubles as the bucket count.
            Dim length As Integer = If(_stringEntries Is Nothing, ResizeStrings(), _stringEntries.Length)
            Dim hashCode As Integer = StringComparer.OrdinalIgnoreCase.GetHashCode(item)
            ' Masking clears the sign bit so Mod never gives a negative bucket. For example, a
            ' hash of -7 becomes 2147483641, which is bucket 1 of 3.
            Dim bucketIndex As Integer = (hashCode And &H7FFFFFFF) Mod length
            ' With an empty table the lookup is skipped and the string is added directly.
            Dim result As Integer = If(_stringCount <> 0, GetStringIndex(item, hashCode, bucketIndex), -1)

            ' Matching ignores case. Adding "Name" after "NAME" returns the existing index, and
            ' _strings keeps the first spelling.
            If _stringCount = 0 OrElse result = -1 Then
                ' A new string takes the next index in sequence. Existing indexes therefore stay
                ' valid for the life of the collection.
                result = _stringCount

                ' Entry and bucket arrays have the same length, so the table grows only when every
                ' slot is used. With 3 slots this happens when the fourth string is added.
                If length = _stringCount Then
                    length = ResizeStrings()
                    ' The bucket depends on the length, so it has to be recomputed for the grown
                    ' table before the entry is linked.
                    bucketIndex = (hashCode And &H7FFFFFFF) Mod length
                End If

                ' The new entry is placed at its own index and prepended to the bucket's chain.
                ' Its NextEntryIndex points at the old head, and the bucket then points at it.
                _stringEntries(_stringCount).HashCode = hashCode
                _strings(_stringCount) = item
                _stringEntries(_stringCount).NextEntryIndex = _stringBuckets(bucketIndex)
                _stringBuckets(bucketIndex) = _stringCount
                _stringCount += 1
            End If

            Return result
        End Function

        ''' <summary>
        ''' Resizes the strings.
        ''' </summary>
        ''' <returns>The new size.</returns>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Function ResizeStrings() As Integer
            ' Returns the new length. IndexOfString uses it as the modulus for bucket indexes.
            Dim result As Integer

            ' First call: three empty buckets, three entry slots and three string slots.
            If _stringEntries Is Nothing Then
                _stringEntries = New StringEntry(2) {}
                _stringBuckets = New Integer() {-1, -1, -1}
                _strings = New String(2) {}

                result = 3
            Else
                Dim length As Integer = _stringEntries.Length
                Dim newSize As Integer

                ' Each step picks the listed size a little over twice the current one. Every size
                ' is odd, which the pair loop below relies on. A length not in the list leaves
                ' newSize at 0.
                Select Case length
                    Case 3
                        newSize = 7
                    Case 7
                        newSize = 17
                    Case 17
                        newSize = 37
                    Case 37
                        newSize = 79
                    Case 79
                        newSize = 163
                    Case 163
                        newSize = 331
                    Case 331
                        newSize = 673
                    Case 673
                        newSize = 1361
                    Case 1361
                        newSize = 2729
                    Case 2729
                        newSize = 5471
                    Case 5471
                        newSize = 10949
                    Case 10949
                        newSize = 21911
                    Case 21911
                        newSize = 43853
                    Case 43853
                        newSize = 87719
                    Case 87719
                        newSize = 175447
                    Case 175447
                        newSize = 350899
                    Case 350899
                        newSize = 701819
                    Case 701819
                        newSize = 1403641
                    Case 1403641
                        newSize = 2807303
                    Case 2807303
                        newSize = 5614657
                    Case 5614657
                        newSize = 11229331
                    Case 11229331
                        newSize = 22458671
                    Case 22458671
                        newSize = 44917381
                    Case 44917381
                        newSize = 89834777
                    Case 89834777
                        newSize = 179669557
                    Case 179669557
                        newSize = 359339171
                    Case 359339171
                        newSize = 718678369
                    Case 718678369
                        newSize = 1437356741
                    Case 1437356741
                        newSize = Integer.MaxValue
                End Select

                ' Bucket heads are rebuilt from scratch, because each bucket index depends on the
                ' new length.
                _stringBuckets = CType(Array.CreateInstance(GetType(Integer), newSize), Integer())
                ' Filling every byte with &HFF makes each Integer -1, the empty-bucket marker.
                MemSet(_stringBuckets, &HFF)

                ' Entries and strings keep their positions, so string indexes stored elsewhere
                ' stay valid. Only the chains change.
                Dim newEntries As StringEntry() = New StringEntry(newSize - 1) {}
                Dim newStrings(newSize - 1) As String

                Call Array.Copy(_stringEntries, newEntries, _stringEntries.Length)
                _stringEntries = newEntries

                Call Array.Copy(_strings, newStrings, _strings.Length)
                _strings = newStrings

                ' Relinks two entries per pass, using their stored hash codes.
                For i As Integer = 0 To _stringCount - 2 Step 2
                    Call UpdateStringEntry(i, newSize)
                    Call UpdateStringEntry(i + 1, newSize)
                Next

                ' Growth happens only when _stringCount equals the old length, and every length is
                ' odd. That leaves exactly one entry, the last, after the pairs, and this call
                ' relies on that odd count. For example, 7 strings are handled as pairs 0–1, 2–3
                ' and 4–5, then entry 6.
                Call UpdateStringEntry(_stringCount - 1, newSize)

                ' The caller recomputes its bucket with this value.
                result = newSize
            End If

            Return result
        End Function

        ''' <summary>
        ''' Same lookup as IndexOfString but never adds, so looking up unknown names does not grow
        ''' the table. Returns -1 for Nothing, an empty table or a miss.
        ''' </summary>
        Private Function TryIndexOfString(item As String) As Integer
            If item Is Nothing OrElse _stringEntries Is Nothing OrElse _stringCount = 0 Then
                Return -1
            End If

            Dim length As Integer = _stringEntries.Length
            Dim hashCode As Integer = StringComparer.OrdinalIgnoreCase.GetHashCode(item)
            Dim bucketIndex As Integer = (hashCode And &H7FFFFFFF) Mod length

            Return GetStringIndex(item, hashCode, bucketIndex)
        End Function

        ''' <summary>
        ''' Updates specific string entry.
        ''' </summary>
        ''' <param name="entryIndex"></param>
        ''' <param name="length"></param>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Sub UpdateStringEntry(entryIndex As Integer, length As Integer)
            ' Uses the stored hash code and prepends the entry to its bucket's chain. Callers must
            ' reset all buckets to -1 first and call this exactly once per entry.
            Dim bucketIndex As Integer = (_stringEntries(entryIndex).HashCode And &H7FFFFFFF) Mod length

            _stringEntries(entryIndex).NextEntryIndex = _stringBuckets(bucketIndex)
            _stringBuckets(bucketIndex) = entryIndex
        End Sub

        ''' <summary>
        ''' Updates specific string entry, recalculating its hash code.
        ''' </summary>
        ''' <param name="entryIndex"></param>
        ''' <param name="length"></param>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Sub UpdateStringEntry_AnyCPU(ByVal entryIndex As Integer, ByVal length As Integer)
            ' Recomputes the hash from the string before relinking. StreamInCore uses this path
            ' when the stream's recorded bitness differs from the current process, so hash codes
            ' written by the other bitness are not reused. A slot holding Nothing keeps its stored
            ' hash.
            If _strings(entryIndex) IsNot Nothing Then
                _stringEntries(entryIndex).HashCode = StringComparer.OrdinalIgnoreCase.GetHashCode(_strings(entryIndex))
            End If
            Dim bucketIndex As Integer = (_stringEntries(entryIndex).HashCode And &H7FFFFFFF) Mod length

            _stringEntries(entryIndex).NextEntryIndex = _stringBuckets(bucketIndex)
            _stringBuckets(bucketIndex) = entryIndex
        End Sub

        ''' <summary>
        ''' Looks up a column by the string index of its name, under a table's column base. If it is
        ''' absent and includeAncestorTables is set, the lookup is retried under tables of the same
        ''' context whose names drop trailing "STnn" groups. For example, "ORDERST01ST02" is tried,
        ''' then "ORDERST01", then "ORDER". The search stops at the first missing table or the first
        ''' match.
        ''' </summary>
        Private Function GetColumnInfo(tableTrieIndex As Integer, key As Integer, includeAncestorTables As Boolean) As ColumnInfo
            Dim index As Integer = TryIndexOf(tableTrieIndex + ciColumnInfosBaseTrieIndexOffset, key)

            ' Found: returns the cached instance for the column's struct slot, creating it on
            ' first use.
            If index > -1 Then Return ColumnInfo.GetOrCreateInstance(Me, index, tableTrieIndex)

            If includeAncestorTables Then

                ' A table node's key is the string index of its name.
                Dim name As String = _strings(_entries(tableTrieIndex).Key)
                Dim nameLength As Integer = name.Length
                ' Ancestor tables are siblings in the same context, so the lookups below start
                ' from the table's parent. A name of four characters or fewer is never shortened,
                ' so "ST01" alone cannot become empty.
                Dim contextTrieIndex As Integer = _entries(tableTrieIndex).ParentEntryIndex

                ' Loop through regulary accessible BV tables.
                Do While nameLength > 4 _
                             AndAlso String.Equals(name.Substring(nameLength - 4, 2), "ST", StringComparison.InvariantCultureIgnoreCase) _
                             AndAlso IsNumeric(name.Substring(nameLength - 2))

                    ' Drops the four characters just checked. For example, "ORDERST01" of length 9
                    ' becomes "ORDER" of length 5.
                    nameLength -= 4
                    name = name.Substring(0, nameLength)

                    ' The shortened name is looked up without adding it to the string table.
                    tableTrieIndex = TryIndexOf(contextTrieIndex, name)

                    ' If a shortened name has no table, the search ends, even when a
                    ' further-shortened name would have one.
                    If tableTrieIndex < 0 Then _
                        Exit Do
                    ' Each ancestor is searched with the same column key, only in its own column
                    ' base.
                    index = TryIndexOf(tableTrieIndex + ciColumnInfosBaseTrieIndexOffset, key)

                    If index > -1 Then Return ColumnInfo.GetOrCreateInstance(Me, index, tableTrieIndex)
                Loop
            End If

            ' Nothing when neither this table nor any ancestor holds the column.
            Return Nothing
        End Function

        ''' <summary>
        ''' Returns Nothing for keys outside the string table, such as -1. Only nodes keyed by a
        ''' string index give a name here; the small numeric keys of table base nodes also fall inside
        ''' the table.
        ''' </summary>
        Private Function GetKey(trieIndex As Integer) As String
            ' CopyMissingRefIdHandlers uses this to turn template nodes back into context, table
            ' and column names.
            Dim key As Integer = _entries(trieIndex).Key
            ' Slots between _stringCount and the capacity hold Nothing, so keys pointing there
            ' also give Nothing.
            If key <= -1 OrElse key >= _strings.Length _
                Then Return Nothing
            Return _strings(key)
        End Function

        ''' <summary>
        ''' Stream in column information.
        ''' </summary>
        ''' <param name="strings"></param>
        ''' <param name="data"></param>
        Private Sub StreamInCore(ByVal strings As String(), ByVal data As Long())
            ' Rebuilds this collection from the two arrays written by StreamOutCore. An 18-Integer
            ' header at the front of data gives each section's byte offset and length plus counts
            ' and capacities. The raw entry and struct arrays are copied back, and both hash
            ' tables are rebuilt, because bucket arrays are not part of the stream.
            Dim iSize As Integer = Marshal.SizeOf(Of Integer)()
            Dim metaData(18 - 1) As Integer
            Dim root(0) As Trie(Of Integer).Entry

            ' With 4-byte Integers the header takes the first 18 × 4 = 72 bytes of data.
            memcpy(metaData, data, 18 * iSize)

            ' Base trie bookkeeping, restored exactly as it was written.
            Me._linkToCount = metaData(2)
            Me._nextFreeEntryIndex = metaData(3)
            ' Restored before relinking, because the loops below run up to _stringCount.
            Me._stringCount = metaData(6)
            ' Arrays get the written capacity (header slot 7), not just the count. The next
            ' IndexOfString then grows from a length that is in ResizeStrings' list.
            Me._stringBuckets = New Integer(metaData(7) - 1) {}
            MemSet(Me._stringBuckets, &HFF)

            Me._stringEntries = New StringEntry(metaData(7) - 1) {}
            ' Only _stringCount entries were written. The rest of the array stays zeroed until
            ' strings are added.
            memcpy(Me._stringEntries, 0, data, metaData(4), metaData(5))

            Me._strings = New String(metaData(7) - 1) {}
            ' The caller's array holds only the used strings, which StreamOutCore trimmed. They
            ' are copied into the front of the larger array.
            Array.Copy(strings, Me._strings, strings.Length)

            ' Header slot 0 records 64 or 32 for the process that wrote the stream.
            If metaData(0) <> If(Environment.Is64BitProcess, 64, 32) Then
                For i As Integer = 0 To Me._stringCount - 2 Step 2
                    Call UpdateStringEntry_AnyCPU(i, metaData(7))
                    Call UpdateStringEntry_AnyCPU(i + 1, metaData(7))
                Next

                ' Here the last entry is relinked only when the count is odd. A streamed count
                ' need not be at a growth point, unlike in ResizeStrings.
                If (Me._stringCount And 1) = 1 Then
                    Call UpdateStringEntry_AnyCPU(Me._stringCount - 1, metaData(7))
                End If
            Else
                ' Same bitness: the stored hash codes are reused as written.
                For i As Integer = 0 To Me._stringCount - 2 Step 2
                    Call UpdateStringEntry(i, metaData(7))
                    Call UpdateStringEntry(i + 1, metaData(7))
                Next

                If (Me._stringCount And 1) = 1 Then
                    Call UpdateStringEntry(Me._stringCount - 1, metaData(7))
                End If
            End If

            ' _count is the number of trie nodes. Zero skips the trie sections entirely.
            Me._count = metaData(10)

            If Me._count <> 0 Then
                ' The bucket count equals the written entry capacity (slot 11). All heads start at
                ' -1 before each node is relinked.
                Me._buckets = New Integer(metaData(11) - 1) {}
                MemSet(Me._buckets, &HFF)

                Me._entries = New Trie(Of Integer).Entry(metaData(11) - 1) {}
                ' Offsets and byte lengths come from header slots 8 and 9.
                memcpy(Me._entries, 0, data, metaData(8), metaData(9))

                ' Trie keys are integers, so unlike strings the nodes are relinked without a
                ' bitness check. The pair loop and the odd tail cover every node once.
                For i As Integer = 0 To Me._count - 2 Step 2
                    Call UpdateEntry(i, metaData(11))
                    Call UpdateEntry(i + 1, metaData(11))
                Next

                If (Me._count And 1) = 1 Then
                    Call UpdateEntry(Me._count - 1, metaData(11))
                End If
            End If

            ' Slot 14 is the struct count. StreamOutCore writes the same value into slot 15, so
            ' the restored array is exactly full.
            Me._columnInfoStructs.Count = metaData(14)

            If Me._columnInfoStructs.Count <> 0 Then
                Me._columnInfoStructs.Items = New ColumnInfoStruct(metaData(15) - 1) {}
                memcpy(Me._columnInfoStructs.Items, 0, data, metaData(12), metaData(13))

                ' The ColumnInfo buffer gets one empty slot per struct. GetOrCreateInstance fills
                ' the slots on demand.
                Call _columnInfos.RedimPreserve(metaData(15))
                _columnInfos.Count = metaData(15)
            End If

            ' The root entry is written on its own after the structs and is read back through a
            ' one-element array.
            memcpy(root, 0, data, metaData(16), metaData(17))

            Me._root = root(0)
        End Sub

        ''' <summary>
        ''' Stream out column information.
        ''' </summary>
        ''' <param name="strings"></param>
        ''' <param name="data"></param>
        Private Sub StreamOutCore(ByRef strings As String(), ByRef data As Long())
            ' Writes the header and four raw sections back to back into data, and the used strings
            ' into strings. StreamInCore reads exactly this layout.
            Dim ciSize As Integer = Marshal.SizeOf(Of ColumnInfoStruct)()
            ' Entry size is measured on _root, which has the trie entry type.
            Dim entrySize As Integer = Marshal.SizeOf(_root)
            Dim stringEntrySize As Integer = Marshal.SizeOf(Of StringEntry)()
            Dim intSize As Integer = Marshal.SizeOf(Of Integer)()
            Dim longSize As Integer = Marshal.SizeOf(Of Long)()
            ' A trie without an entry array writes capacity 0.
            Dim entriesLen As Integer = If(Me._entries Is Nothing, 0, Me._entries.Length)
            ' Header slots: 0 is bitness and 1 is header bytes. 2–3 hold trie bookkeeping. For
            ' strings (4–7), trie entries (8–11) and structs (12–15) each section has an offset
            ' (filled in below), a byte length, a count and a capacity. Slots 16–17 hold the
            ' offset and size of the root entry.
            Dim metaData As Integer() = {
                If(Environment.Is64BitProcess, 64, 32),
                18 * intSize,
                Me._linkToCount,
                Me._nextFreeEntryIndex,
                0, Me._stringCount * stringEntrySize, Me._stringCount, Me._strings.Length,
                0, Me._count * entrySize, Me._count, entriesLen,
                0, Me._columnInfoStructs.Count * ciSize, Me._columnInfoStructs.Count, Me._columnInfoStructs.Count,
                0, entrySize
                }

            ' Strings start right after the header, and each later section starts where the
            ' previous one ends. For example, 5 strings of 8 bytes put the trie entries at 72 + 40
            ' = 112.
            metaData(4) = metaData(1)
            metaData(8) = metaData(4) + metaData(5)
            metaData(12) = metaData(8) + metaData(9)
            metaData(16) = metaData(12) + metaData(13)

            ' Each section is written at its offset: header, strings, entries (if any), structs
            ' (if any) and root.
            Dim totalBytes As Integer = metaData(16) + metaData(17)
            ' data(n) has n + 1 Longs, so a total that is not a multiple of 8 still fits. For
            ' example, 100 bytes give 100 \ 8 = 12, that is 13 Longs or 104 bytes.
            ReDim data(totalBytes \ longSize)

            ' Copy frame.
            memcpy(data, metaData, metaData(1))

            ' Copy strings.
            memcpy(data, metaData(4), Me._stringEntries, 0, metaData(5))

            ' Copy entries.
            If metaData(9) <> 0 Then _
                memcpy(data, metaData(8), Me._entries, 0, metaData(9))

            ' Copy column info structs.
            If metaData(13) <> 0 Then _
                memcpy(data, metaData(12), Me._columnInfoStructs.Items, 0, metaData(13))

            ' Copy root.
            memcpy(data, metaData(16), New Trie(Of Integer).Entry() {_root}, 0, metaData(17))

            ' Only used strings are returned. StreamInCore copies them into an array of the
            ' recorded capacity.
            ReDim strings(Me._stringCount - 1)
            Array.Copy(Me._strings, strings, Me._stringCount)

        End Sub

#End Region ' Private Methods

#Region " Public Methods "

        ''' <summary>
        ''' Begins a modification transaction.
        ''' </summary>
        ''' <param name="modeCreateNew">
        ''' Indicates whether ColumnInfoCollection or its context instances are to be recreated during transaction commit.
        ''' </param>
        ''' <returns>The new Transaction instance created.</returns>
        Public Shared Function BeginTransaction(modeCreateNew As Boolean) As Transaction
            ' Changes collect in the transaction's own template and become visible only through
            ' Commit. With modeCreateNew the committed collection holds only the template's
            ' contexts.
            Return New Transaction(modeCreateNew)
        End Function

        ''' <summary>
        ''' Looks up a context in the live collection by name, without adding strings or nodes. A
        ''' node whose FirstChildEntryIndex is below -1 is a link, and the returned ContextInfo
        ''' belongs to the context it points to.
        ''' </summary>
        Public Shared ReadOnly Property Context(contextName As String) As ContextInfo
            Get
                ' Read once, so a concurrent Commit or StreamIn cannot switch collections between
                ' the lookup and the ContextInfo.
                Dim cis As ColumnInfoCollection = _cis
                Dim trieIndex As Integer = cis.TryIndexOf(contextName)

                If trieIndex > -1 Then
                    If cis._entries(trieIndex).FirstChildEntryIndex < -1 Then
                        ' Decodes the link target. For example, -7 gives Not -7 = 6, minus 1 = 5,
                        ' and the mask leaves 5 unchanged.
                        trieIndex = ((Not cis._entries(trieIndex).FirstChildEntryIndex) - 1) And ciLinkedToMask
                    End If

                    Return New ContextInfo(cis, trieIndex)
                End If

                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' Enumerates initialized, non-linked contexts of the live collection. Linked names are
        ''' reachable only through Context.
        ''' </summary>
        Public Shared ReadOnly Property Contexts As ContextInfo.ContextInfoEnumerator
            Get
                Return New ContextInfo.ContextInfoEnumerator(_cis)
            End Get
        End Property

        ''' <summary>
        ''' Adds the string and the root-level node when they are missing.
        ''' </summary>
        Public Overloads Function IndexOf(key As String) As Integer
            Return MyBase.IndexOf(IndexOfString(key))
        End Function

        ''' <summary>
        ''' Adds the string and a child of parentTrieIndex when they are missing.
        ''' </summary>
        Public Overloads Function IndexOf(parentTrieIndex As Integer, key As String) As Integer
            Return MyBase.IndexOf(parentTrieIndex, IndexOfString(key))
        End Function

        ''' <summary>
        ''' True when the live collection's trie holds no nodes.
        ''' </summary>
        Public Shared ReadOnly Property IsEmpty As Boolean
            Get
                Return _cis._count = 0
            End Get
        End Property

        ''' <summary>
        ''' Stream in column information.
        ''' </summary>
        ''' <param name="strings"></param>
        ''' <param name="data"></param>
        Public Shared Sub StreamIn(ByVal strings As String(), ByVal data As Long())
            ' The replacement is fully built before it is published, so readers of _cis see either
            ' the old or the new collection. ColumnInfo objects bound to the old collection are
            ' not renewed here.
            Dim cis As New ColumnInfoCollection()
            cis.StreamInCore(strings, data)

            _cis = cis
        End Sub

        ''' <summary>
        ''' Stream out column information.
        ''' </summary>
        ''' <param name="strings"></param>
        ''' <param name="data"></param>
        Public Shared Sub StreamOut(ByRef strings As String(), ByRef data As Long())
            ' With no live collection an empty one is streamed, so the caller still receives a
            ' header and the two fixed strings.
            If _cis Is Nothing Then
                Call New ColumnInfoCollection().StreamOutCore(strings, data)
            Else
                Call _cis.StreamOutCore(strings, data)
            End If
        End Sub

        ''' <summary>
        ''' Lookup only. A name missing from the string table cannot be in the trie, so -1 is
        ''' returned before the trie is touched.
        ''' </summary>
        Public Overloads Function TryIndexOf(key As String) As Integer
            Dim index As Integer = TryIndexOfString(key)
            If index <= -1 Then
                Return -1
            Else
                Return MyBase.TryIndexOf(index)
            End If
        End Function

        ''' <summary>
        ''' Same as above, but for a child of parentTrieIndex.
        ''' </summary>
        Public Overloads Function TryIndexOf(parentTrieIndex As Integer, key As String) As Integer
            Dim index As Integer = TryIndexOfString(key)
            If index <= -1 Then
                Return -1
            Else
                Return MyBase.TryIndexOf(parentTrieIndex, index)
            End If
        End Function

#End Region ' Public Methods

#Region " Private Types "

        ''' <summary>
        ''' Hash bookkeeping parallel to _strings. String i has its hash and chain link in
        ''' _stringEntries(i).
        ''' </summary>
        Private Structure StringEntry
            Public HashCode As Integer
            ''' <summary>
            ''' Next older entry in the same bucket, or -1 at the end of the chain.
            ''' </summary>
            Public NextEntryIndex As Integer

        End Structure

        ''' <summary>
        ''' One column's settings as integers and enums, with each text stored as an index into the
        ''' owning collection's string table (-1 for Nothing). The indexes belong to one collection,
        ''' so structs move between collections only through the copying constructor.
        ''' </summary>
        Private Structure ColumnInfoStruct

#Region " Public Fields "

            ''' <summary>
            ''' The value given to AddColumnInfo, or a dynamic struct's own slot, as exposed by
            ''' ColumnInfo.ColumnInfoIndex. It is not necessarily the slot this struct occupies.
            ''' </summary>
            Public ReadOnly ColumnInfoIndex As Integer
            Public ReadOnly ContentRestrictions As enumContentRestrictions
            Public ReadOnly DBDataLength As Integer
            Public ReadOnly DBDataType As enumDatabaseDataTypes
            Public ReadOnly ErrorModeIfEmpty As enumErrorMode
            Public ReadOnly ErrorModeIfNotEmpty As enumErrorMode
            Public ReadOnly IdLength As Integer
            Public ReadOnly IdxMUL As Integer
            ''' <summary>
            ''' The only writable field. CopyMissingRefIdHandlers and the
            ''' ColumnInfo.MissingRefIdHandler setter change it in place in the struct array.
            ''' </summary>
            Public MissingRefIdHandler As Integer
            ''' <summary>
            ''' Flag bits packed by ColumnInfo.Register.
            ''' </summary>
            Public ReadOnly Register As Integer
            Public ReadOnly ValueIndFIColumnFunctionsTrieIndex As Integer
            Public ReadOnly ValueLength As Integer

            ''' <summary>
            ''' String indexes into the owning collection from here on, -1 meaning Nothing.
            ''' </summary>
            Public ReadOnly ColumnNameStringIndex As Integer
            Public ReadOnly ContentIdBerStringIndex As Integer
            Public ReadOnly IdFICStringIndex As Integer
            Public ReadOnly IdInfoCondParamStringIndex As Integer
            Public ReadOnly IdQModeStringIndex As Integer
            Public ReadOnly ParentColumnNameStringIndex As Integer
            Public ReadOnly PKeyStringIndex As Integer
            Public ReadOnly ValueFICStringIndex As Integer
            Public ReadOnly ValueIndFIColumnNameStringIndex As Integer
            Public ReadOnly ValueIndFIGalbetoColFuncStringIndex As Integer
            Public ReadOnly ValueIndFIICParamColFuncStringIndex As Integer
            Public ReadOnly ValueIndFIQModeColFuncStringIndex As Integer
            Public ReadOnly ValueInfoCondParamStringIndex As Integer
            Public ReadOnly ValueQModeStringIndex As Integer

#End Region ' Public Fields

#Region " Public Methods "

            ''' <summary>
            ''' Instantiates a ColumnInfoStruct representing the ROOT columninfo with initialized default values.
            ''' </summary>
            Public Sub New(ByVal cis As ColumnInfoCollection)
                ' All texts are Nothing (index -1, so no strings are added). columnInfoIndex,
                ' dbDataLength, dbDataType, idxMUL and the functions trie index are -1, lengths
                ' and register are 0, and the handler is -1. The constructor stores this struct at
                ' slot 0, and slot 0 stands for the root column.
                Me.New(cis, -1, Nothing, Nothing, Nothing, -1, CType(-1, enumDatabaseDataTypes), Nothing, Nothing, Nothing, Nothing, 0, Nothing, -1, Nothing, Nothing, 0, Nothing, Nothing, Nothing, Nothing, Nothing, -1, Nothing, 0, Nothing)

            End Sub

            ''' <summary>
            ''' Copies struct srcColumnInfoIndex of src for storage in dest. Plain values are copied
            ''' as they are. Each string index is turned back into text through src's strings and
            ''' added to dest, since the same text usually has a different index there.
            ''' </summary>
            Public Sub New(ByVal dest As ColumnInfoCollection, ByVal src As ColumnInfoCollection, ByVal srcColumnInfoIndex As Integer)
                Dim columnInfoStructs As ColumnInfoStruct() = src._columnInfoStructs.Items
                Dim strings As String() = src._strings

                Me.ColumnInfoIndex = columnInfoStructs(srcColumnInfoIndex).ColumnInfoIndex
                Me.ContentRestrictions = columnInfoStructs(srcColumnInfoIndex).ContentRestrictions
                Me.DBDataLength = columnInfoStructs(srcColumnInfoIndex).DBDataLength
                Me.DBDataType = columnInfoStructs(srcColumnInfoIndex).DBDataType
                Me.ErrorModeIfEmpty = columnInfoStructs(srcColumnInfoIndex).ErrorModeIfEmpty
                Me.ErrorModeIfNotEmpty = columnInfoStructs(srcColumnInfoIndex).ErrorModeIfNotEmpty
                Me.IdLength = columnInfoStructs(srcColumnInfoIndex).IdLength
                Me.IdxMUL = columnInfoStructs(srcColumnInfoIndex).IdxMUL
                Me.Register = columnInfoStructs(srcColumnInfoIndex).Register
                Me.ValueIndFIColumnFunctionsTrieIndex = columnInfoStructs(srcColumnInfoIndex).ValueIndFIColumnFunctionsTrieIndex
                Me.ValueLength = columnInfoStructs(srcColumnInfoIndex).ValueLength

                ' Copied as it is, so a handler set at run time on src survives the copy.
                Me.MissingRefIdHandler = columnInfoStructs(srcColumnInfoIndex).MissingRefIdHandler

                ' The values are string indexes within the destination collection.
                Me.ColumnNameStringIndex = IndexOfString(dest, strings, columnInfoStructs(srcColumnInfoIndex).ColumnNameStringIndex)
                ' Every call below may add the text to dest's string table.
                Me.ContentIdBerStringIndex = IndexOfString(dest, strings, columnInfoStructs(srcColumnInfoIndex).ContentIdBerStringIndex)
                Me.IdFICStringIndex = IndexOfString(dest, strings, columnInfoStructs(srcColumnInfoIndex).IdFICStringIndex)
                Me.IdInfoCondParamStringIndex = IndexOfString(dest, strings, columnInfoStructs(srcColumnInfoIndex).IdInfoCondParamStringIndex)
                Me.IdQModeStringIndex = IndexOfString(dest, strings, columnInfoStructs(srcColumnInfoIndex).IdQModeStringIndex)
                Me.ParentColumnNameStringIndex = IndexOfString(dest, strings, columnInfoStructs(srcColumnInfoIndex).ParentColumnNameStringIndex)
                Me.PKeyStringIndex = IndexOfString(dest, strings, columnInfoStructs(srcColumnInfoIndex).PKeyStringIndex)
                Me.ValueFICStringIndex = IndexOfString(dest, strings, columnInfoStructs(srcColumnInfoIndex).ValueFICStringIndex)
                Me.ValueIndFIColumnNameStringIndex = IndexOfString(dest, strings, columnInfoStructs(srcColumnInfoIndex).ValueIndFIColumnNameStringIndex)
                Me.ValueIndFIGalbetoColFuncStringIndex = IndexOfString(dest, strings, columnInfoStructs(srcColumnInfoIndex).ValueIndFIGalbetoColFuncStringIndex)
                Me.ValueIndFIICParamColFuncStringIndex = IndexOfString(dest, strings, columnInfoStructs(srcColumnInfoIndex).ValueIndFIICParamColFuncStringIndex)
                Me.ValueIndFIQModeColFuncStringIndex = IndexOfString(dest, strings, columnInfoStructs(srcColumnInfoIndex).ValueIndFIQModeColFuncStringIndex)
                Me.ValueInfoCondParamStringIndex = IndexOfString(dest, strings, columnInfoStructs(srcColumnInfoIndex).ValueInfoCondParamStringIndex)
                Me.ValueQModeStringIndex = IndexOfString(dest, strings, columnInfoStructs(srcColumnInfoIndex).ValueQModeStringIndex)

            End Sub

            ''' <summary>
            ''' Instantiates a ColumnInfoStruct with initialized member values.
            ''' </summary>
            Public Sub New(
                    ByVal cis As ColumnInfoCollection,
                    ByVal columnInfoIndex As Integer,
                    ByVal columnName As String,
                    ByVal contentIdBer As String,
                    ByVal contentRestrictions As enumContentRestrictions,
                    ByVal dbDataLength As Integer,
                    ByVal dbDataType As enumDatabaseDataTypes,
                    ByVal errorModeIfEmpty As enumErrorMode,
                    ByVal errorModeIfNotEmpty As enumErrorMode,
                    ByVal idFIC As String,
                    ByVal idInfoCondParam As String,
                    ByVal idLength As Integer,
                    ByVal idQMode As String,
                    ByVal idxMUL As Integer,
                    ByVal parentColumnName As String,
                    ByVal pKey As String,
                    ByVal register As Integer,
                    ByVal valueFIC As String,
                    ByVal valueIndFIColumnName As String,
                    ByVal valueIndFIGalbetoColFunc As String,
                    ByVal valueIndFIICParamColFunc As String,
                    ByVal valueIndFIQModeColFunc As String,
                    ByVal valueIndFIColumnFunctionsTrieIndex As Integer,
                    ByVal valueInfoCondParam As String,
                    ByVal valueLength As Integer,
                    ByVal valueQMode As String,
                    Optional ByVal missingRefIdHandler As Integer? = Nothing
                    )

                ' Plain values are stored as given. The texts are then interned into cis, so
                ' constructing a struct can grow that collection's string table.
                Me.ColumnInfoIndex = columnInfoIndex
                Me.ContentRestrictions = contentRestrictions
                Me.DBDataLength = dbDataLength
                Me.DBDataType = dbDataType
                Me.ErrorModeIfEmpty = errorModeIfEmpty
                Me.ErrorModeIfNotEmpty = errorModeIfNotEmpty
                Me.IdLength = idLength
                Me.IdxMUL = idxMUL
                Me.Register = register
                Me.ValueIndFIColumnFunctionsTrieIndex = valueIndFIColumnFunctionsTrieIndex
                Me.ValueLength = valueLength

                ' An omitted handler is stored as -1. AddColumnInfo also queues such a column so
                ' that Commit can take over the live handler.
                Me.MissingRefIdHandler = If(missingRefIdHandler.HasValue, missingRefIdHandler.GetValueOrDefault, -1)
                ' A Nothing name, as in dynamic structs, stays -1 and adds nothing.
                Me.ColumnNameStringIndex = cis.IndexOfString(columnName)
                Me.ContentIdBerStringIndex = cis.IndexOfString(contentIdBer)
                Me.IdFICStringIndex = cis.IndexOfString(idFIC)
                Me.IdInfoCondParamStringIndex = cis.IndexOfString(idInfoCondParam)
                Me.IdQModeStringIndex = cis.IndexOfString(idQMode)
                Me.ParentColumnNameStringIndex = cis.IndexOfString(parentColumnName)
                Me.PKeyStringIndex = cis.IndexOfString(pKey)
                Me.ValueFICStringIndex = cis.IndexOfString(valueFIC)
                Me.ValueIndFIColumnNameStringIndex = cis.IndexOfString(valueIndFIColumnName)
                Me.ValueIndFIGalbetoColFuncStringIndex = cis.IndexOfString(valueIndFIGalbetoColFunc)
                Me.ValueIndFIICParamColFuncStringIndex = cis.IndexOfString(valueIndFIICParamColFunc)
                Me.ValueIndFIQModeColFuncStringIndex = cis.IndexOfString(valueIndFIQModeColFunc)
                Me.ValueInfoCondParamStringIndex = cis.IndexOfString(valueInfoCondParam)
                Me.ValueQModeStringIndex = cis.IndexOfString(valueQMode)

            End Sub

#End Region ' Public Methods

#Region " Private Methods "

            ''' <summary>
            ''' Gets the index inside of the collection for the specified string.
            ''' </summary>
            ''' <param name="dest">The destination collection.</param>
            ''' <param name="strings">The source strings.</param>
            ''' <param name="stringIndex">The index of the string within the source collection.</param>
            <MethodImpl(MethodImplOptions.AggressiveInlining)>
            Private Shared Function IndexOfString(ByVal dest As ColumnInfoCollection, ByVal strings() As String, ByVal stringIndex As Integer) As Integer
                ' -1 stays -1 without touching dest.
                Return If(stringIndex = -1, -1, dest.IndexOfString(strings(stringIndex)))
            End Function

#End Region ' Private Methods

        End Structure

#End Region ' Private Types

#Region " Public Types "

        ''' <summary>
        ''' Walks the BV nodes under a table's BV base (table + 2). For the current BV it exposes
        ''' the ID node (bv + 1) and the primary and secondary bases (bv + 2 and bv + 3). Before
        ''' MoveNext and after the end, the position is at or below the base, and accessors return
        ''' Nothing or an empty array.
        ''' </summary>
        Public Class BVEnumerator
            Implements System.Collections.Generic.IEnumerator(Of String)

#Region " Private Fields "

            ' The given BaseTrieIndex to start enumeration.
            Private ReadOnly _baseTrieIndex As Integer

            ' The current trie index.
            Private _currentTrieIndex As Integer

            ' Reference to the ColumnInfoCollection in order for this enumerator
            ' to be able to query the pending ColumnInfos.
            Private ReadOnly _cis As ColumnInfoCollection

            ' Reference to both Trie entries and strings, so that the strings 
            ' can be looked up while the current enumerator is active.
            Private ReadOnly _entries As Trie(Of Integer).Entry()
            ''' <summary>
            ''' Captured at construction, so the enumerator keeps reading the collection it was
            ''' created on, even after _cis is replaced.
            ''' </summary>
            Private ReadOnly _strings As String()

            ''' <summary>
            ''' Returned when there is no current BV or the base has no children, so no array is
            ''' allocated.
            ''' </summary>
            Private Shared ReadOnly _emptyStrings As String() = {}

#End Region ' Private Fields

#Region " Internal Methods "

            ''' <summary>
            ''' baseTrieIndex must be a BV base node. Subtracting ciBVsBaseTrieIndexOffset from it
            ''' gives the table.
            ''' </summary>
            Friend Sub New(ByVal cis As ColumnInfoCollection, ByVal baseTrieIndex As Integer)
                _cis = cis
                _entries = cis._entries
                _strings = cis._strings
                _baseTrieIndex = baseTrieIndex
                _currentTrieIndex = baseTrieIndex

            End Sub

#End Region ' Internal Methods

#Region " Private Methods "

            ''' <summary>
            ''' Get collection names.
            ''' </summary>
            ''' <param name="columnInfosBaseTrieIndex"></param>
            ''' <returns></returns>
            <MethodImpl(MethodImplOptions.AggressiveInlining)>
            Private Function GetCollectionNames(columnInfosBaseTrieIndex As Integer) As String()
                ' Before the first MoveNext there is no current BV, so no names are returned.
                Dim entryIndex As Integer = If(_currentTrieIndex > _baseTrieIndex,
                                               _entries(columnInfosBaseTrieIndex).FirstChildEntryIndex,
                                               -1)

                ' A base without children has a negative FirstChildEntryIndex.
                If entryIndex > -1 Then
                    ' Children are read as the range First..Last, which relies on AddBV and Copy
                    ' creating them in one run at consecutive indexes. For example, first 10 and
                    ' last 12 give three names.
                    Dim maxChildIndex As Integer = _entries(columnInfosBaseTrieIndex).LastChildEntryIndex - entryIndex
                    Dim collectionNames(maxChildIndex) As String

                    For i As Integer = 0 To maxChildIndex
                        ' Each child is keyed by a column name's string index.
                        collectionNames(i) = _strings(_entries(entryIndex + i).Key)
                    Next

                    Return collectionNames
                End If

                Return _emptyStrings
            End Function

            ''' <summary>
            ''' Get name.
            ''' </summary>
            ''' <param name="trieIndex"></param>
            ''' <returns>Current BV name or if empty nothing.</returns>
            <MethodImpl(MethodImplOptions.AggressiveInlining)>
            Private Function GetName(trieIndex As Integer) As String
                ' Only positions past the base carry names. An ID node with key -1 also gives
                ' Nothing.
                If _currentTrieIndex > _baseTrieIndex Then
                    Dim nameIndex As Integer = _entries(trieIndex).Key

                    If nameIndex > -1 Then _
                        Return _strings(nameIndex)
                End If

                Return Nothing
            End Function

#End Region ' Private Methods

#Region " Public Properties "

            ''' <summary>
            ''' Same as Name: the current BV's name, or Nothing outside the walk.
            ''' </summary>
            Public ReadOnly Property Current As String Implements System.Collections.Generic.IEnumerator(Of String).Current
                Get
                    Return GetName(_currentTrieIndex)
                End Get
            End Property

            Private ReadOnly Property _Current As Object Implements IEnumerator.Current
                Get
                    Return GetName(_currentTrieIndex)
                End Get
            End Property

            ''' <summary>
            ''' Get current BV's ID column info(s) collection name.
            ''' </summary>
            ''' <returns>Current BV's ID column info collection name or if empty nothing</returns>
            Public ReadOnly Property IdCollectionName As String
                Get
                    ' The ID node directly follows the BV node.
                    Return GetName(_currentTrieIndex + ciBVIdCollectionTrieIndexOffset)
                End Get
            End Property

            ''' <summary>
            ''' Get BV name.
            ''' </summary>
            ''' <returns>Current BV name or if empty nothing.</returns>
            Public ReadOnly Property Name As String
                Get
                    Return GetName(_currentTrieIndex)
                End Get
            End Property

            ''' <summary>
            ''' Get current BV's primary column info collection's names.
            ''' </summary>
            Public ReadOnly Property PrimaryCollectionNames As String()
                Get
                    ' Names only. GetPrimaryCollections returns the matching columns.
                    Return GetCollectionNames(_currentTrieIndex + ciBVPrimaryCollectionsBaseTrieIndexOffset)
                End Get
            End Property

            ''' <summary>
            ''' Get current BV's secondary column info(s) collection(s) names.
            ''' </summary>
            Public ReadOnly Property SecondaryCollectionNames As String()
                Get
                    ' Names only. GetSecondaryCollections returns the matching columns.
                    Return GetCollectionNames(_currentTrieIndex + ciBVSecondaryCollectionsBaseTrieIndexOffset)
                End Get
            End Property

#End Region ' Public Properties

#Region " Public Methods "

            ''' <summary>
            ''' Get the ID column info.
            ''' </summary>
            ''' <returns>The ColumnInfo instance or Nothing.</returns>
            Public Function GetIdCollection() As ColumnInfo
                ' No current BV, or no ID collection (key -1), gives Nothing.
                If _currentTrieIndex > _baseTrieIndex AndAlso
                   _entries(_currentTrieIndex + ciBVIdCollectionTrieIndexOffset).Key <> -1 Then
                    ' The table is the BV base minus 2. The ID node's key is a column name's
                    ' string index, looked up only in that table without ancestors.
                    Return _cis.GetColumnInfo(_baseTrieIndex - ciBVsBaseTrieIndexOffset, _entries(_currentTrieIndex + ciBVIdCollectionTrieIndexOffset).Key, False)
                End If

                Return Nothing
            End Function

            Public Function GetPrimaryCollections() As ColumnInfo.ColumnInfoEnumerator
                If _currentTrieIndex > _baseTrieIndex Then
                    ' Enumerates the primary base's children with the table index. Each child's
                    ' Value is the struct slot of the table column with the same name.
                    Return New ColumnInfo.ColumnInfoEnumerator(_cis, _currentTrieIndex + ciBVPrimaryCollectionsBaseTrieIndexOffset,
                                                               _baseTrieIndex - ciBVsBaseTrieIndexOffset, False)
                End If

                Return Nothing
            End Function

            Public Function GetSecondaryCollections() As ColumnInfo.ColumnInfoEnumerator
                If _currentTrieIndex > _baseTrieIndex Then
                    ' Same as GetPrimaryCollections, over the secondary base at bv + 3.
                    Return New ColumnInfo.ColumnInfoEnumerator(_cis, _currentTrieIndex + ciBVSecondaryCollectionsBaseTrieIndexOffset,
                                                               _baseTrieIndex - ciBVsBaseTrieIndexOffset, False)
                End If

                Return Nothing
            End Function

            ''' <summary>
            ''' The first call moves from the base to its first child, and later calls follow
            ''' siblings. An index of -1 ends the walk because it is below the base.
            ''' </summary>
            Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
                If _currentTrieIndex = _baseTrieIndex Then

                    _currentTrieIndex = _entries(_baseTrieIndex).FirstChildEntryIndex

                Else
                    _currentTrieIndex = _entries(_currentTrieIndex).NextSiblingEntryIndex

                End If

                ' Relies on BV nodes having higher trie indexes than their base.
                Return _currentTrieIndex > _baseTrieIndex
            End Function

            Public Sub Reset() Implements IEnumerator.Reset
                ' Back to before the first BV.
                _currentTrieIndex = _baseTrieIndex
            End Sub

#End Region ' Public Methods

#Region " IDisposable "

            ''' <summary>
            ''' Nothing to release. The enumerator only holds indexes and array references.
            ''' </summary>
            Public Sub Dispose() Implements IDisposable.Dispose

            End Sub

#End Region ' IDisposable

        End Class

        ''' <summary>
        ''' A column view bound to one collection. It keeps the collection, its trie, string and
        ''' struct arrays and the struct slot, and reads settings through retry loops. One cached
        ''' instance per struct slot lives in the collection's _columnInfos, so callers keep a
        ''' stable object. Commit rebinds these instances to the new collection, or to a dynamic
        ''' definition when the new collection has no free place for the column.
        ''' </summary>
        Public Class ColumnInfo

#Region " Internal Types "

            ''' <summary>
            ''' Base class for Transaction, giving it access to the protected renewal of all cached
            ''' instances. Hidden from editors.
            ''' </summary>
            <EditorBrowsable(EditorBrowsableState.Never)>
            Public MustInherit Class ColumnInfoService

                Protected Sub New()

                End Sub

                ''' <summary>
                ''' Walks the ColumnInfo objects cached on the live shared collection, not on cis,
                ''' and rebinds each to cis. Commit calls this before publishing cis.
                ''' </summary>
                Protected Sub Renew(cis As ColumnInfoCollection)
                    Dim ciItems As ColumnInfo() = ColumnInfoCollection._cis._columnInfos.Items
                    If ciItems IsNot Nothing Then
                        For i As Integer = 0 To ciItems.Length - 1
                            ' Slots that were never requested hold Nothing and are skipped.
                            If ciItems(i) IsNot Nothing Then _
                                Call ciItems(i).Renew(cis)

                        Next
                    End If
                End Sub

            End Class

#End Region ' Internal Types

#Region " Private Fields "

            ''' <summary>
            ''' Parent of the current node. A position at or below it means "no current column".
            ''' </summary>
            Private _baseTrieIndex As Integer
            ''' <summary>
            ''' Struct slot in _columnInfos. 0 is the root struct and stands for no column.
            ''' </summary>
            Friend _columnInfoIndex As Integer
            Private _currentTrieIndex As Integer
            ''' <summary>
            ''' Doubles as the version marker for the retry loops. Renew clears it while swapping
            ''' the other fields.
            ''' </summary>
            Private _cis As ColumnInfoCollection
            Private _columnInfos As ColumnInfoStruct()
            Private _entries As Trie(Of Integer).Entry()
            Private _strings As String()
            ''' <summary>
            ''' Table node, used for names, parent columns and ancestor lookups.
            ''' </summary>
            Private _tableTrieIndex As Integer

            Private Shared ReadOnly _emptyStrings As String() = {}

#End Region ' Private Fields

#Region " Private Methods "

            ''' <summary>
            ''' Binds to a given column node. The base is derived from the node's parent.
            ''' </summary>
            Private Sub New(ByVal cis As ColumnInfoCollection, ByVal currentTrieIndex As Integer, ByVal tableTrieIndex As Integer, ByVal columnInfoIndex As Integer)
                _cis = cis
                _entries = cis._entries
                _strings = cis._strings
                _baseTrieIndex = _entries(currentTrieIndex).ParentEntryIndex
                _tableTrieIndex = tableTrieIndex
                _currentTrieIndex = currentTrieIndex
                _columnInfos = cis._columnInfoStructs.Items
                _columnInfoIndex = columnInfoIndex
            End Sub

            ''' <summary>
            ''' Enumerator form: starts on the base with the root struct (slot 0).
            ''' </summary>
            Private Sub New(ByVal baseTrieIndex As Integer, ByVal tableTrieIndex As Integer, ByVal cis As ColumnInfoCollection)
                _cis = cis
                _columnInfos = cis._columnInfoStructs.Items
                _entries = cis._entries
                _strings = cis._strings
                _baseTrieIndex = baseTrieIndex
                _currentTrieIndex = baseTrieIndex
                _columnInfoIndex = 0
                _tableTrieIndex = tableTrieIndex
            End Sub

#End Region ' Private Methods

#Region " Public Shared Methods "

            ''' <summary>
            ''' Gets or creates a dynamic ColumnInfo instance, 
            ''' after adding it to the ColumnInfoStructs.  
            ''' </summary>
            ''' <param name="contextName"></param>
            ''' <param name="tableName"></param>
            ''' <param name="columnName"></param>
            ''' <param name="missingRefIdHandler"></param>
            ''' <param name="valueFIC">Foreign Information Column of the value that is reffered to (must NOT be Nothing!).</param>
            ''' <param name="valueQMode"></param>
            ''' <param name="valueInfoCondParam"></param>
            ''' <param name="errorModeIfEmpty"></param>
            ''' <param name="errorModeIfNotEmpty"></param>
            ''' <param name="dbDataLength"></param>
            ''' <param name="dbDataType"></param>
            ''' <param name="contentIdBer"></param>
            ''' <param name="contentRestrictions"></param>
            ''' <param name="hasIndex"></param>
            ''' <param name="hasIdListValues"></param>
            ''' <param name="hasValueListValues"></param>
            ''' <param name="idFIC"></param>
            ''' <param name="idInfoCondParam"></param>
            ''' <param name="idLength"></param>
            ''' <param name="idQMode"></param>
            ''' <param name="idxMUL"></param>
            ''' <param name="isBer"></param>
            ''' <param name="isCLOB"></param>
            ''' <param name="isDateTime"></param>
            ''' <param name="isSpecial"></param>
            ''' <param name="isUnique"></param>
            ''' <param name="isXMLType"></param>
            ''' <param name="parentColumnName"></param>
            ''' <param name="supportsIdFI"></param>
            ''' <param name="supportsValueFI"></param>
            ''' <param name="valueIndFIColumnName"></param>
            ''' <param name="valueIndFIGalbetoColFunc"></param>
            ''' <param name="valueIndFIICParamColFunc"></param>
            ''' <param name="valueIndFIQModeColFunc"></param>
            ''' <param name="valueIndFIColumnFunctionsTrieIndex"></param>
            ''' <param name="valueLength"></param>
            ''' <returns></returns>
            Public Shared Function GetOrCreateDynamicInstance(ByVal contextName As String, ByVal tableName As String, ByVal columnName As String,
                                                              ByVal missingRefIdHandler As Integer, ByVal valueFIC As String,
                                                              Optional ByVal valueQMode As String = Nothing,
                                                              Optional ByVal valueInfoCondParam As String = Nothing,
                                                              Optional ByVal errorModeIfEmpty As enumErrorMode = Nothing,
                                                              Optional ByVal errorModeIfNotEmpty As enumErrorMode = Nothing,
                                                              Optional ByVal dbDataLength As Integer = -1,
                                                              Optional ByVal dbDataType As enumDatabaseDataTypes = Nothing,
                                                              Optional ByVal contentIdBer As String = Nothing,
                                                              Optional ByVal contentRestrictions As enumContentRestrictions = Nothing,
                                                              Optional ByVal hasIndex As Boolean = False,
                                                              Optional ByVal hasIdListValues As Boolean = False,
                                                              Optional ByVal hasValueListValues As Boolean = False,
                                                              Optional ByVal idFIC As String = Nothing,
                                                              Optional ByVal idInfoCondParam As String = Nothing,
                                                              Optional ByVal idLength As Integer = 0,
                                                              Optional ByVal idQMode As String = Nothing,
                                                              Optional ByVal idxMUL As Integer = 0,
                                                              Optional ByVal isBer As Boolean = False,
                                                              Optional ByVal isCLOB As Boolean = False,
                                                              Optional ByVal isDateTime As Boolean = False,
                                                              Optional ByVal isSpecial As Boolean = False,
                                                              Optional ByVal isUnique As Boolean = False,
                                                              Optional ByVal isXMLType As Boolean = False,
                                                              Optional ByVal parentColumnName As String = Nothing,
                                                              Optional ByVal supportsIdFI As Boolean = False,
                                                              Optional ByVal supportsValueFI As Boolean = False,
                                                              Optional ByVal valueIndFIColumnName As String = Nothing,
                                                              Optional ByVal valueIndFIGalbetoColFunc As String = Nothing,
                                                              Optional ByVal valueIndFIICParamColFunc As String = Nothing,
                                                              Optional ByVal valueIndFIQModeColFunc As String = Nothing,
                                                              Optional ByVal valueIndFIColumnFunctionsTrieIndex As Integer = -1,
                                                              Optional ByVal valueLength As Integer = 0
                                                              ) As ColumnInfo

                ' Normalizes the foreign-information groups before they become part of the
                ' definition key. A qMode given without a FIC then does not create a separate
                ' definition.
                CheckParameters(valueFIC, valueQMode, valueInfoCondParam, supportsValueFI)
                CheckParameters(idFIC, idQMode, idInfoCondParam, supportsIdFI)

                ' Without an indirect column the three functions and the trie index are cleared,
                ' for the same reason.
                If String.IsNullOrEmpty(valueIndFIColumnName) Then
                    valueIndFIGalbetoColFunc = Nothing
                    valueIndFIICParamColFunc = Nothing
                    valueIndFIQModeColFunc = Nothing
                    valueIndFIColumnFunctionsTrieIndex = -1
                End If

                ' The same object serves as data and as the lock that GetOrCreateInstance and
                ' Commit also take.
                Dim cis As ColumnInfoCollection = _dynamicColumnInfos
                Dim index As Integer

                SyncLock _dynamicColumnInfos

                    Dim registry As Integer = Register(hasIndex, hasIdListValues, hasValueListValues, isBer, isCLOB, isDateTime, isSpecial, isUnique, isXMLType, supportsIdFI, supportsValueFI)
                    ' Deduplicated: equal settings give the same struct slot, whatever the column
                    ' name.
                    Dim dynamicColumnInfoIndex As Integer = GetDynamicColumnInfoIndex(contentIdBer, contentRestrictions, dbDataLength, dbDataType, errorModeIfEmpty, errorModeIfNotEmpty, idFIC, idInfoCondParam, idLength, idQMode, idxMUL, missingRefIdHandler, parentColumnName, registry, valueFIC, valueQMode, valueInfoCondParam, valueLength, valueIndFIColumnName, valueIndFIGalbetoColFunc, valueIndFIICParamColFunc, valueIndFIQModeColFunc, valueIndFIColumnFunctionsTrieIndex)

                    ' Note: We have to lock the complete scope, because some other thread might just be 
                    ' creating or replacing it -> leading to inconsistent data.

                    Dim tableIndex As Integer = _dynamicColumnInfos.IndexOf({_dynamicColumnInfos.IndexOfString(contextName), _dynamicColumnInfos.IndexOfString(tableName)})
                    ' Value -1 means the table node was just created. It is marked, and its column
                    ' and BV bases are added so they land at table + 1 and table + 2.
                    If cis._entries(tableIndex).Value = -1 Then
                        cis._entries(tableIndex).Value = 0
                        Call cis.IndexOf(tableIndex, ciColumnInfosBaseTrieIndexOffset)
                        Call cis.IndexOf(tableIndex, ciBVsBaseTrieIndexOffset)
                    End If

                    ' Name might overlap but will be unique within a context and can be used to find the dynamicColumn.
                    index = cis.IndexOf(tableIndex + ciColumnInfosBaseTrieIndexOffset, {cis.IndexOfString(columnName), dynamicColumnInfoIndex})
                    ' The path is column name, then struct slot, so the same name with other
                    ' settings is a different node. Its Value is an index into _columnInfos, not
                    ' into the struct array.
                    dynamicColumnInfoIndex = cis._entries(index).Value

                    ' First request for this name and settings: create and register the instance.
                    If dynamicColumnInfoIndex = -1 Then
                        ' Bound to the name node (the parent) with the struct slot taken from the
                        ' node's key, matching what Renew builds when it redirects a column.
                        Dim dynamicColumnInfo As New ColumnInfo(cis, cis._entries(index).ParentEntryIndex, tableIndex, cis._entries(index).Key)
                        ' Add returns the new slot. It is stored so the next call with the same
                        ' name and settings returns this object.
                        cis._entries(index).Value = cis._columnInfos.Add(dynamicColumnInfo)

                        Return dynamicColumnInfo
                    End If

                    Return cis._columnInfos.Items(dynamicColumnInfoIndex)
                End SyncLock
            End Function

            ''' <summary>
            ''' The column node's Value is the struct slot.
            ''' </summary>
            Friend Shared Function GetOrCreateInstance(ByVal cis As ColumnInfoCollection, ByVal currentTrieIndex As Integer, ByVal tableTrieIndex As Integer) As ColumnInfo
                Return GetOrCreateInstance(cis, currentTrieIndex, tableTrieIndex, cis._entries(currentTrieIndex).Value)
            End Function

            ''' <summary>
            ''' Get or create ColumnInfo instance.
            ''' </summary>
            ''' <param name="cis">ColumnInfoCollection</param>
            ''' <param name="currentTrieIndex">Allows to identify context, table and column name.</param>
            ''' <param name="tableTrieIndex">The table trie index.</param>
            ''' <param name="columnInfoIndex">The column information index.</param>
            ''' <returns></returns>
            <MethodImpl(MethodImplOptions.AggressiveInlining)>
            Private Shared Function GetOrCreateInstance(ByVal cis As ColumnInfoCollection, ByVal currentTrieIndex As Integer, ByVal tableTrieIndex As Integer, ByVal columnInfoIndex As Integer) As ColumnInfo
                ' Dynamic instances are indexed by trie Value instead of struct slot, so this path
                ' does not serve them.
                If cis Is _dynamicColumnInfos Then _
                    Throw New ArgumentException(
                        "Method " & NameOf(ColumnInfoCollection.ColumnInfo.GetOrCreateInstance) & " is not defined for " &
                        $"{NameOf(_dynamicColumnInfos)} instance.", NameOf(cis)
                    )

                ' Local copy, so the array used below is the one that was checked or grown.
                Dim columnInfoItems As ColumnInfo() = cis._columnInfos.Items

                ' The buffer is grown when the slot lies beyond it. The new length is one more
                ' than the larger of the last struct slot and the index. For example, 10 structs
                ' and index 3 give 10 slots.
                If cis._columnInfos.Count <= columnInfoIndex Then
                    SyncLock _dynamicColumnInfos
                        columnInfoItems = New ColumnInfo(Math.Max(cis._columnInfoStructs.Items.Length - 1, columnInfoIndex)) {}

                        ' Existing objects are carried over, so their holders keep their
                        ' instances.
                        If cis._columnInfos.Items IsNot Nothing Then _
                            Call Array.Copy(cis._columnInfos.Items, columnInfoItems, cis._columnInfos.Items.Length)

                        cis._columnInfos.Items = columnInfoItems
                        cis._columnInfos.Count = columnInfoItems.Length
                    End SyncLock
                End If

                Dim columnInfo As ColumnInfo = columnInfoItems(columnInfoIndex)

                ' Double-checked creation. The unlocked read avoids locking on the common path,
                ' and the second read under the lock keeps two threads from both creating an
                ' instance for the slot.
                If columnInfo Is Nothing Then
                    SyncLock _dynamicColumnInfos
                        columnInfo = columnInfoItems(columnInfoIndex)

                        If columnInfo Is Nothing Then
                            columnInfo = New ColumnInfo(cis, currentTrieIndex, tableTrieIndex, columnInfoIndex)
                            columnInfoItems(columnInfoIndex) = columnInfo
                        End If
                    End SyncLock
                End If

                Return columnInfo
            End Function

            ''' <summary>
            ''' Packs the eleven flags into bits: 1 hasIndex, 2 hasIdListValues, 4
            ''' hasValueListValues, 8 isBer, 16 isCLOB, 32 isDateTime, 64 isSpecial, 128 isUnique,
            ''' 256 isXMLType, 512 supportsIdFI, 1024 supportsValueFI. For example, hasIndex,
            ''' isUnique and supportsValueFI give 1 + 128 + 1024 = 1153.
            ''' </summary>
            Public Shared ReadOnly Property Register(ByVal hasIndex As Boolean, ByVal hasIdListValues As Boolean, ByVal hasValueListValues As Boolean, ByVal isBer As Boolean, ByVal isCLOB As Boolean, ByVal isDateTime As Boolean, ByVal isSpecial As Boolean, ByVal isUnique As Boolean, ByVal isXMLType As Boolean, ByVal supportsIdFI As Boolean, ByVal supportsValueFI As Boolean) As Integer
                Get
                    Return If(hasIndex, 1, 0) Or If(hasIdListValues, 2, 0) Or If(hasValueListValues, 4, 0) Or If(isBer, 8, 0) Or If(isCLOB, 16, 0) Or If(isDateTime, 32, 0) Or If(isSpecial, 64, 0) Or If(isUnique, 128, 0) Or If(isXMLType, 256, 0) Or If(supportsIdFI, 512, 0) Or If(supportsValueFI, 1024, 0)
                End Get
            End Property

#End Region ' Public Shared Methods

#Region " Public Properties "

            ''' <summary>
            ''' Gets the ColumnInfoIndex that corresponds to the given column name and also to its table name and context name.
            ''' </summary>
            Public ReadOnly Property ColumnInfoIndex As Integer
                Get
                    Dim result As Integer
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    ' Renew first sets _cis to Nothing, then swaps the arrays and indexes, then
                    ' stores the new collection. A read is kept only when _cis held the same
                    ' reference before and after it. An exception raised while _cis moved, such as
                    ' an index that does not fit the other arrays, is retried. An exception raised
                    ' while _cis stayed the same is rethrown. All properties below follow this
                    ' scheme.
                    Do
                        Try
                            Do
                                ' Waits 5 ms before each retry, but not before the first attempt.
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True
                                thiz = _cis

                                ' Returns the value stored in the struct, not _columnInfoIndex,
                                ' which is the struct's slot.
                                result = _columnInfos(_columnInfoIndex).ColumnInfoIndex

                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            ' No swap happened during the read, so the exception is real.
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get

            End Property

            Public ReadOnly Property ContentRestrictions As enumContentRestrictions
                Get
                    Dim result As enumContentRestrictions
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' Stored as given. Nothing passed for the enum stores its zero
                                ' value.
                                result = _columnInfos(_columnInfoIndex).ContentRestrictions
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            ''' <summary>
            ''' The database's - as the column reffers to it - common datalength of the corresponding column's content
            ''' </summary>
            ''' <remarks>
            ''' - As far as text or real numbers are concerned
            ''' - The longest registered datalength must match in order to allow the enduser 
            ''' to enter as many characters as the column allows!
            ''' - Physical data length might be shorter because there might be shrinked values in DB!
            ''' - Data length must be sufficient, no truncations such avoiding value error messages
            ''' - In case masks are used, dblen should be a multiple of value length
            ''' - In case multiple columns are combined, might be used as a maximum value length of the combined value!
            ''' </remarks>
            Public ReadOnly Property DBDataLength As Integer
                Get
                    Dim result As Integer
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' -1 in the root struct and by default for dynamic columns.
                                result = _columnInfos(_columnInfoIndex).DBDataLength
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property DBDataType As enumDatabaseDataTypes
                Get
                    Dim result As enumDatabaseDataTypes
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' The root struct stores -1 cast to the enum.
                                result = _columnInfos(_columnInfoIndex).DBDataType
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property ErrorModeIfEmpty As enumErrorMode
                Get
                    Dim result As enumErrorMode
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' Zero value when Nothing was passed, as in the dynamic defaults.
                                result = _columnInfos(_columnInfoIndex).ErrorModeIfEmpty
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property ErrorModeIfNotEmpty As enumErrorMode
                Get
                    Dim result As enumErrorMode
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' Same source as ErrorModeIfEmpty, kept separately for non-empty
                                ' values.
                                result = _columnInfos(_columnInfoIndex).ErrorModeIfNotEmpty
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property HasIndex As Boolean
                Get
                    Dim result As Boolean
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' Bit value 1 of the register, for example set in 1153.
                                result = (_columnInfos(_columnInfoIndex).Register And 1) = 1
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property HasIdListValues As Boolean
                Get
                    Dim result As Boolean
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' Bit value 2 of the register.
                                result = (_columnInfos(_columnInfoIndex).Register And 2) = 2
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property HasValueListValues As Boolean
                Get
                    Dim result As Boolean
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' Bit value 4 of the register.
                                result = (_columnInfos(_columnInfoIndex).Register And 4) = 4
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property IdLength As Integer
                Get
                    Dim result As Integer
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' 0 in the root struct and by default for dynamic columns.
                                result = _columnInfos(_columnInfoIndex).IdLength
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property IdxMUL As Integer
                Get
                    Dim result As Integer
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' -1 in the root struct, 0 by default for dynamic columns.
                                result = _columnInfos(_columnInfoIndex).IdxMUL
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property IsBer As Boolean
                Get
                    Dim result As Boolean
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' Bit value 8 of the register.
                                result = (_columnInfos(_columnInfoIndex).Register And 8) = 8
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property IsCLOB As Boolean
                Get
                    Dim result As Boolean
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' Bit value 16 of the register.
                                result = (_columnInfos(_columnInfoIndex).Register And 16) = 16
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property IsDateTime As Boolean
                Get
                    Dim result As Boolean
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' Bit value 32 of the register.
                                result = (_columnInfos(_columnInfoIndex).Register And 32) = 32
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property IsSpecial As Boolean
                Get
                    Dim result As Boolean
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' Bit value 64 of the register.
                                result = (_columnInfos(_columnInfoIndex).Register And 64) = 64
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property IsUnique As Boolean
                Get
                    Dim result As Boolean
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' Bit value 128 of the register, set for example in 1153.
                                result = (_columnInfos(_columnInfoIndex).Register And 128) = 128
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property IsXMLType As Boolean
                Get
                    Dim result As Boolean
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' Bit value 256 of the register.
                                result = (_columnInfos(_columnInfoIndex).Register And 256) = 256
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public Property MissingRefIdHandler As Integer
                Get
                    Dim result As Integer
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' -1 when no handler was given and none was copied over at Commit.
                                result = _columnInfos(_columnInfoIndex).MissingRefIdHandler
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
                Set(value As Integer)
                    ' Same retry scheme. Writing again after a swap stores the value into the new
                    ' collection's struct.
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' Writes through the struct array shared with the collection.
                                ' Every ColumnInfo on the same slot sees the change, which in the
                                ' dynamic collection means every column sharing those settings.
                                ' CopyMissingRefIdHandlers reads this value at the next Commit.
                                _columnInfos(_columnInfoIndex).MissingRefIdHandler = value

                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw

                        End Try
                    Loop

                End Set
            End Property

            Public ReadOnly Property SupportsIdFI As Boolean
                Get
                    Dim result As Boolean
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' Bit value 512 of the register. Together with 1024 it decides
                                ' which columns a foreign-key enumerator returns.
                                result = (_columnInfos(_columnInfoIndex).Register And 512) = 512
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property SupportsValueFI As Boolean
                Get
                    Dim result As Boolean
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' Bit value 1024 of the register, set for example in 1153.
                                result = (_columnInfos(_columnInfoIndex).Register And 1024) = 1024
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property ValueIndFIColumnFunctionsTrieIndex As Integer
                Get
                    Dim result As Integer
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' -1 for dynamic columns without a ValueIndFIColumnName, since
                                ' GetOrCreateDynamicInstance clears it.
                                result = _columnInfos(_columnInfoIndex).ValueIndFIColumnFunctionsTrieIndex
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property ValueLength As Integer
                Get
                    Dim result As Integer
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' 0 in the root struct and by default for dynamic columns.
                                result = _columnInfos(_columnInfoIndex).ValueLength
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Gets the name of the corresponding column.
            ''' </summary>
            Public ReadOnly Property ColumnName As String
                Get
                    Dim result As String
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' The current node's key is the name's string index. For dynamic
                                ' columns the current node is the name node, so this also works
                                ' there.
                                result = If(_currentTrieIndex > _baseTrieIndex, GetString(_entries(_currentTrieIndex).Key), Nothing)
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property ContentIdBer As String
                Get
                    Dim result As String
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' GetString turns -1 back into Nothing.
                                result = GetString(_columnInfos(_columnInfoIndex).ContentIdBerStringIndex)
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Nothing before an enumerator's first MoveNext.
            ''' </summary>
            Public ReadOnly Property ContextName As String
                Get
                    Dim result As String
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' TableTrieIndex is the base, ContextTrieIndex is parent of table.
                                result = If(_currentTrieIndex > _baseTrieIndex,
                                            GetString(_entries(_entries(_tableTrieIndex).ParentEntryIndex).Key),
                                            Nothing)
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property IdFIC As String
                Get
                    Dim result As String
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' Its presence decides whether a dynamic column keeps IdQMode and
                                ' IdInfoCondParam.
                                result = GetString(_columnInfos(_columnInfoIndex).IdFICStringIndex)
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property IdInfoCondParam As String
                Get
                    Dim result As String
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' Cleared for dynamic columns without IdFIC.
                                result = GetString(_columnInfos(_columnInfoIndex).IdInfoCondParamStringIndex)
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property IdQMode As String
                Get
                    Dim result As String
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' For dynamic columns, "DESC" when IdFIC is set but no qMode was
                                ' given, and Nothing without IdFIC.
                                result = GetString(_columnInfos(_columnInfoIndex).IdQModeStringIndex)
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property ParentColumn As ColumnInfo
                Get
                    Dim result As ColumnInfo
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    ' Stays Nothing when there is no parent name or the name is not a column of
                    ' this table.
                    result = Nothing

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                Dim nameIndex As Integer = _columnInfos(_columnInfoIndex).ParentColumnNameStringIndex

                                If nameIndex > -1 Then
                                    ' Searches only this table's columns, using the stored string
                                    ' index with the integer-key lookup. No ancestor tables are
                                    ' searched.
                                    Dim trieIndex As Integer = _cis.TryIndexOf(_tableTrieIndex + ciColumnInfosBaseTrieIndexOffset, nameIndex)

                                    If trieIndex > -1 _
                                        Then result = GetOrCreateInstance(_cis, trieIndex, _tableTrieIndex)
                                End If
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property ParentColumnName As String
                Get
                    Dim result As String
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' Only the stored text. ParentColumn resolves it to a column.
                                result = GetString(_columnInfos(_columnInfoIndex).ParentColumnNameStringIndex)
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property PKey As String
                Get
                    Dim result As String
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis
                                result = GetString(_columnInfos(_columnInfoIndex).PKeyStringIndex)
                                ' Without a stored key, the table name is padded to 30 characters
                                ' and the column name appended. For example, table ORDERS and
                                ' column ID give "ORDERS", 24 spaces, then "ID".
                                If String.IsNullOrEmpty(result) Then _
                                    result = If(GetString(_entries(_tableTrieIndex).Key), String.Empty).PadRight(30) & Me.ColumnName

                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Gets the name of the table the corresponding column belongs to.
            ''' </summary>
            Public ReadOnly Property TableName As String
                Get
                    Dim result As String
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' The table node's key, or Nothing outside an enumerator's walk.
                                result = If(_currentTrieIndex > _baseTrieIndex, GetString(_entries(_tableTrieIndex).Key), Nothing)
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property ValueFIC As String
                Get
                    Dim result As String
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' When set, AddForeignKeyRequest takes the direct path for value
                                ' requests.
                                result = GetString(_columnInfos(_columnInfoIndex).ValueFICStringIndex)
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property ValueIndFIColumn As ColumnInfo
                Get
                    Dim result As ColumnInfo
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                Dim nameIndex As Integer = _columnInfos(_columnInfoIndex).ValueIndFIColumnNameStringIndex

                                ' String index 0 is "[ID]" and means the column itself. Other
                                ' names are searched in this table and its STnn ancestor tables.
                                If nameIndex = IndirectFIViaIDDBStringIndex Then
                                    result = Me
                                ElseIf nameIndex > -1 Then
                                    result = _cis.GetColumnInfo(_tableTrieIndex, nameIndex, True)
                                Else
                                    result = Nothing
                                End If
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property ValueIndFIColumnName As String
                Get
                    Dim result As String
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' Raw name. Index 0 yields "[ID]".
                                result = GetString(_columnInfos(_columnInfoIndex).ValueIndFIColumnNameStringIndex)
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property ValueIndFIGalbetoColFunc As String
                Get
                    Dim result As String
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' Cleared for dynamic columns without a ValueIndFIColumnName.
                                result = GetString(_columnInfos(_columnInfoIndex).ValueIndFIGalbetoColFuncStringIndex)
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property ValueIndFIICParamColFunc As String
                Get
                    Dim result As String
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' Cleared for dynamic columns without a ValueIndFIColumnName.
                                result = GetString(_columnInfos(_columnInfoIndex).ValueIndFIICParamColFuncStringIndex)
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property ValueIndFIQModeColFunc As String
                Get
                    Dim result As String
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' Cleared for dynamic columns without a ValueIndFIColumnName.
                                result = GetString(_columnInfos(_columnInfoIndex).ValueIndFIQModeColFuncStringIndex)
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property ValueInfoCondParam As String
                Get
                    Dim result As String
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' Cleared for dynamic columns without ValueFIC.
                                result = GetString(_columnInfos(_columnInfoIndex).ValueInfoCondParamStringIndex)
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

            Public ReadOnly Property ValueQMode As String
                Get
                    Dim result As String
                    Dim thiz As ColumnInfoCollection = Nothing
                    Dim retry As Boolean = False

                    Do
                        Try
                            Do
                                If retry Then System.Threading.Thread.Sleep(5)
                                retry = True

                                thiz = _cis

                                ' For dynamic columns, "DESC" when ValueFIC is set but no qMode
                                ' was given.
                                result = GetString(_columnInfos(_columnInfoIndex).ValueQModeStringIndex)
                            Loop While thiz IsNot _cis
                            Exit Do

                        Catch ex As Exception
                            If thiz Is _cis Then Throw
                        End Try
                    Loop

                    Return result
                End Get
            End Property

#End Region ' Public Properties

#Region " Public Methods "

            ''' <summary>
            ''' Adds foreign key request to corresponding state.
            ''' </summary>
            ''' <param name="state">Validation state.</param>
            ''' <param name="rowBL">Corresponding row.</param>
            ''' <param name="refId">Foreign key value to search for if found somewhere in .FI.</param>
            ''' <param name="isIdFI">Determines whether the foreign key shall be searched in .FI.ID or .FI.VALUE.</param>
            Public Overridable Sub AddForeignKeyRequest(ByVal state As ObroFen.Data.Specialized.Interfaces.IValidationContext,
                                                        ByVal rowBL As ModelRow,
                                                        ByVal refId As String,
                                                        ByVal isIdFI As Boolean
                                                        )
                ' In case of column is ROOT column -> do nothing!
                If _columnInfoIndex <= 0 Then _
                    Exit Sub

                ' Direct path: an ID request, or a value request on a column with ValueFIC, needs
                ' no indirect lookup.
                If isIdFI OrElse
                   _columnInfos(_columnInfoIndex).ValueFICStringIndex > -1 Then
                    ' In case of Id or ValueFIC is populated in COLUMNINFO.
                    Call state.AddRequest(rowBL, Me, refId, isIdFI)
                    Exit Sub
                End If

                '
                ' ValueFIC is NOT populated in COLUMNINFO.
                '

                Dim [indirect_fic] As String = Nothing
                ' Indirect path: the FIC value comes from the model. It is found either through a
                ' named indirect column or, when the name is "[ID]", through the IDDB column.
                Dim indirectFI_ColumnInfo As ColumnInfo
                Dim nameIndex As Integer = _columnInfos(_columnInfoIndex).ValueIndFIColumnNameStringIndex

                If nameIndex <> IndirectFIViaIDDBStringIndex Then

                    ' Searches this table and its STnn ancestor tables.
                    indirectFI_ColumnInfo = _cis.GetColumnInfo(_tableTrieIndex, nameIndex, True)

                    If indirectFI_ColumnInfo IsNot Nothing Then
                        ' Model table named after the table that holds the indirect column.
                        Dim contextTable As ModelTable = rowBL.Container.Tables(_strings(_entries(indirectFI_ColumnInfo._tableTrieIndex).Key))
                        ' Second model table, named after the indirect column name itself.
                        Dim modelTable As ModelTable = rowBL.Container.Tables(GetString(_columnInfos(_columnInfoIndex).ValueIndFIColumnNameStringIndex))

                        If contextTable IsNot Nothing AndAlso modelTable IsNot Nothing Then
                            ' The first descendant row in the second table, below this row's
                            ' ancestor in the first table, supplies VALUEDB. Any missing link
                            ' leaves the value Nothing.
                            Dim tableRow As ModelRow = rowBL.GetAncestorRow(contextTable)

                            [indirect_fic] = CStr(tableRow?.GetDescendentRows(modelTable).FirstOrDefault()?("VALUEDB"))
                        End If
                    End If

                Else
                    ' An IDDB column in the row's own table takes precedence over the parent
                    ' row's.
                    Dim tableColumn As ModelColumn = rowBL.Container.Columns("IDDB")

                    If tableColumn Is Nothing Then
                        ' In case indirect foreign key is mapped to .FI.IdDB of the parent row.

                        Dim parentModelRow As ModelRow = rowBL.ParentRow

                        If parentModelRow IsNot Nothing Then
                            tableColumn = parentModelRow.Container.Columns("IDDB")

                            If tableColumn IsNot Nothing Then
                                ' Used only when the row's own table has no IDDB column.
                                [indirect_fic] = CStr(parentModelRow(tableColumn))
                            End If
                        End If

                    Else
                        ' In case indirect foreign key is mapped to .FI.IdDB of the row.
                        [indirect_fic] = CStr(rowBL(tableColumn))

                    End If

                    ' With "[ID]" the column itself is reported as the indirect column.
                    indirectFI_ColumnInfo = Me
                End If

                ' Called even when no indirect column or no value was found, with Nothing in their
                ' place.
                Call state.AddRequestIndirect(rowBL, indirectFI_ColumnInfo, [indirect_fic], Me, refId)

            End Sub

#End Region ' Public Methods

#Region " Private Shared "

            ''' <summary>
            ''' Normalizes one FIC group. Without a FIC, qMode and infoCondParam are cleared and
            ''' support is turned off. A FIC without qMode gets "DESC". The FIC itself is passed
            ''' ByVal and stays unchanged.
            ''' </summary>
            <MethodImpl(MethodImplOptions.AggressiveInlining)>
            Private Shared Sub CheckParameters(ByVal fic As String, ByRef qMode As String, ByRef infoCondParam As String, ByRef supportsFI As Boolean)
                If String.IsNullOrEmpty(fic) Then
                    qMode = Nothing
                    infoCondParam = Nothing
                    supportsFI = False
                    Exit Sub
                End If

                If String.IsNullOrEmpty(qMode) Then _
                    qMode = "DESC"
            End Sub

            ''' <summary>
            ''' Gets or creates the corresponding dynamic column info.
            ''' </summary>
            <MethodImpl(MethodImplOptions.AggressiveInlining)>
            Private Shared Function GetDynamicColumnInfoIndex(ByVal contentIdBer As String, ByVal contentRestrictions As enumContentRestrictions, ByVal dbDataLength As Integer, ByVal dbDataType As enumDatabaseDataTypes, ByVal errorModeIfEmpty As enumErrorMode, ByVal errorModeIfNotEmpty As enumErrorMode, ByVal idFIC As String, ByVal idInfoCondParam As String, ByVal idLength As Integer, ByVal idQMode As String, ByVal idxMUL As Integer, ByVal missingRefIdHandler As Integer, ByVal parentColumnName As String, ByVal register As Integer, ByVal valueFIC As String, ByVal valueQMode As String, ByVal valueInfoCondParam As String, ByVal valueLength As Integer, ByVal valueIndFIColumnName As String, ByVal valueIndFIGalbetoColFunc As String, ByVal valueIndFIICParamColFunc As String, ByVal valueIndFIQModeColFunc As String, ByVal valueIndFIColumnFunctionsTrieIndex As Integer) As Integer
                ' Builds the 23-value key in fixed order. Each text becomes a dynamic string index
                ' (Nothing gives -1, other text is added), and each enum becomes its integer
                ' value.
                Dim strings As Integer() = {
                    missingRefIdHandler,
                    _dynamicColumnInfos.IndexOfString(valueFIC), _dynamicColumnInfos.IndexOfString(valueQMode), _dynamicColumnInfos.IndexOfString(valueInfoCondParam),
                    CInt(errorModeIfEmpty), CInt(errorModeIfNotEmpty), dbDataLength, CInt(dbDataType),
                    _dynamicColumnInfos.IndexOfString(contentIdBer), CInt(contentRestrictions), register, _dynamicColumnInfos.IndexOfString(idFIC),
                    _dynamicColumnInfos.IndexOfString(idInfoCondParam), idLength, _dynamicColumnInfos.IndexOfString(idQMode), idxMUL,
                    _dynamicColumnInfos.IndexOfString(parentColumnName), _dynamicColumnInfos.IndexOfString(valueIndFIColumnName),
                    _dynamicColumnInfos.IndexOfString(valueIndFIGalbetoColFunc), _dynamicColumnInfos.IndexOfString(valueIndFIICParamColFunc),
                    _dynamicColumnInfos.IndexOfString(valueIndFIQModeColFunc), valueIndFIColumnFunctionsTrieIndex, valueLength
                    }

                ' Find the last position holding a value other than -1.
                Dim level As Integer = 22

                ' Trailing values of -1 are left out of the key. For example, a handler of
                ' 3 and a valueFIC at string index 5, with everything else -1, stop at
                ' position 1 and use the key {3, 5}. Since every key has 23 values, each
                ' definition still gets its own node.
                Do
                    ' Scans backward from position 22 for the last value that is not -1.
                    If strings(level) <> -1 Then Exit Do
                    level -= 1
                Loop While level >= 0

                Dim stringTrieIndex As Integer

                Select Case level
                    ' With every value -1, node 4 itself carries the struct index.
                    Case -1
                        ' All values -1, use the parent trie index itself.
                        stringTrieIndex = ciDynamicColumnInfoParentTrieIndex

                    ' A single value uses the integer-key lookup.
                    Case 0
                        stringTrieIndex = _dynamicColumnInfos.IndexOf(ciDynamicColumnInfoParentTrieIndex, strings(0))

                    ' Nothing to trim, so the whole array is the key.
                    Case 22
                        ' All fields filled.
                        stringTrieIndex = _dynamicColumnInfos.IndexOf(ciDynamicColumnInfoParentTrieIndex, strings)

                    Case Else
                        ' Only the fields up to the last value other than -1 are used as key.
                        Dim fields As Integer() = New Integer(level) {}
                        Array.Copy(strings, fields, level + 1)

                        stringTrieIndex = _dynamicColumnInfos.IndexOf(ciDynamicColumnInfoParentTrieIndex, fields)
                End Select

                ' Value -1 means no struct has been assigned to this key yet.
                Dim columnInfoIndex As Integer = _dynamicColumnInfos._entries(stringTrieIndex).Value

                If columnInfoIndex = -1 Then
                    ' columnInfoIndex equals the slot the struct will take, so ColumnInfoIndex of
                    ' a dynamic column reports its own slot. Name and pKey stay Nothing because
                    ' all columns with these settings share the struct.
                    columnInfoIndex = _dynamicColumnInfos._columnInfoStructs.Add(New ColumnInfoStruct(_dynamicColumnInfos, _dynamicColumnInfos._columnInfoStructs.Count,
                                                                                                      Nothing, contentIdBer, contentRestrictions, dbDataLength, dbDataType, errorModeIfEmpty, errorModeIfNotEmpty,
                                                                                                      idFIC, idInfoCondParam, idLength, idQMode, idxMUL, parentColumnName, Nothing, register, valueFIC,
                                                                                                      valueIndFIColumnName, valueIndFIGalbetoColFunc, valueIndFIICParamColFunc, valueIndFIQModeColFunc,
                                                                                                      valueIndFIColumnFunctionsTrieIndex, valueInfoCondParam, valueLength, valueQMode, missingRefIdHandler))

                    ' Map column info index.
                    _dynamicColumnInfos._entries(stringTrieIndex).Value = columnInfoIndex
                End If

                ' Equal settings always return the same slot.
                Return columnInfoIndex
            End Function

#End Region ' Private Shared

#Region " Private Methods "

            ''' <summary>
            ''' Struct slot for the current position. It is 0 (the root struct) at or before the
            ''' base, past the end, or for a node whose Value is still -1, as with BV collection
            ''' nodes added by AddBV.
            ''' </summary>
            Private Function GetColumnInfoIndex() As Integer
                Dim result As Integer = If(_currentTrieIndex > _baseTrieIndex, _entries(_currentTrieIndex).Value, 0)

                If result < 0 Then _
                    result = 0

                Return result
            End Function

            ''' <summary>
            ''' Gets the string which corresponds to the specified string index.
            ''' </summary>
            ''' <param name="stringIndex">The index of the string to get.</param>
            <MethodImpl(MethodImplOptions.AggressiveInlining)>
            Private Function GetString(ByVal stringIndex As Integer) As String
                ' -1 from a missing text gives Nothing.
                Return If(stringIndex < 0, Nothing, _strings(stringIndex))
            End Function

            ''' <summary>
            ''' Renews the internal references.
            ''' </summary>
            ''' <param name="cis">The new ColumnInfoCollection.</param>
            Protected Overridable Sub Renew(ByVal cis As ColumnInfoCollection)
                ' Moves this instance to the column with the same context, table and column names
                ' in cis. If the column is not there, or its cached slot is already taken, the
                ' instance is moved to a dynamic definition built from its settings instead.
                If cis Is Nothing Then _
                    Throw New ArgumentNullException(NameOf(cis))
                ' Rebinding into or out of the dynamic collection is refused here. The private
                ' overload below is the only way into it.
                If cis Is _dynamicColumnInfos OrElse
                   _cis Is _dynamicColumnInfos Then _
                    Throw New ArgumentException("Renewal denied", NameOf(cis))

                ' Names are read from the current binding before anything changes. Each read runs
                ' its own retry loop.
                Dim contextName As String = Me.ContextName
                Dim tableName As String = Me.TableName
                Dim columnName As String = Me.ColumnName

                ' Lookups only. cis is not extended.
                Dim contextIndex As Integer = cis.TryIndexOf(contextName)
                If contextIndex > -1 Then
                    Dim tableIndex As Integer = cis.TryIndexOf(contextIndex, tableName)

                    If tableIndex > -1 Then
                        Dim columnTrieIndex As Integer = cis.TryIndexOf(tableIndex + ciColumnInfosBaseTrieIndexOffset, columnName)

                        ' Get column info index and renew pointers.
                        If columnTrieIndex > -1 AndAlso
                           Renew(cis, tableIndex, columnTrieIndex, cis._entries(columnTrieIndex).Value) Then _
                            Exit Sub
                    End If
                End If

                ' Redirect to dynamic column info.
                Dim registerValue As Integer = Register(Me.HasIndex, Me.HasIdListValues, Me.HasValueListValues, Me.IsBer, Me.IsCLOB, Me.IsDateTime, Me.IsSpecial, Me.IsUnique, Me.IsXMLType, Me.SupportsIdFI, Me.SupportsValueFI)
                ' If the column was found but its slot was taken, the fields already point into
                ' cis, so the definition uses the new settings. If it was not found, the old
                ' settings are used.
                Dim dynamicColumnInfoIndex As Integer = GetDynamicColumnInfoIndex(Me.ContentIdBer, Me.ContentRestrictions, Me.DBDataLength, Me.DBDataType, Me.ErrorModeIfEmpty, Me.ErrorModeIfNotEmpty, Me.IdFIC, Me.IdInfoCondParam, Me.IdLength, Me.IdQMode, Me.IdxMUL, Me.MissingRefIdHandler, Me.ParentColumnName, registerValue, Me.ValueFIC, Me.ValueQMode, Me.ValueInfoCondParam, Me.ValueLength, Me.ValueIndFIColumnName, Me.ValueIndFIGalbetoColFunc, Me.ValueIndFIICParamColFunc, Me.ValueIndFIQModeColFunc, Me.ValueIndFIColumnFunctionsTrieIndex)

                ' Get or create the table trie index.
                Dim dynamicTableIndex As Integer = _dynamicColumnInfos.IndexOf({_dynamicColumnInfos.IndexOfString(contextName), _dynamicColumnInfos.IndexOfString(tableName)})
                ' Same table setup as in GetOrCreateDynamicInstance: mark the table and add its
                ' bases at + 1 and + 2.
                If _dynamicColumnInfos._entries(dynamicTableIndex).Value = -1 Then
                    _dynamicColumnInfos._entries(dynamicTableIndex).Value = 0
                    Call _dynamicColumnInfos.IndexOf(dynamicTableIndex, ciColumnInfosBaseTrieIndexOffset)
                    Call _dynamicColumnInfos.IndexOf(dynamicTableIndex, ciBVsBaseTrieIndexOffset)
                End If

                ' Get dynamic column info base trie index.
                ' Note that the name might overlap but is unique within a context and thus can be used to find the dynamicColumn.
                Dim columnIndex As Integer = _dynamicColumnInfos.IndexOf(dynamicTableIndex + ciColumnInfosBaseTrieIndexOffset _
                                                              , _dynamicColumnInfos.IndexOfString(columnName))

                ' Renew references to new dynamic column info.
                Call Renew(_dynamicColumnInfos, dynamicTableIndex, columnIndex, dynamicColumnInfoIndex)

            End Sub

            ''' <summary>
            ''' Points this instance at column node currentTrieIndex of cis with struct slot
            ''' columnInfoIndex, then records it as the cached instance for that column. Returns
            ''' False when another instance already holds that place; the fields are moved in either
            ''' case.
            ''' </summary>
            Private Function Renew(
                      ByVal cis As ColumnInfoCollection,
                      ByVal tableTrieIndex As Integer,
                      ByVal currentTrieIndex As Integer,
                      ByVal columnInfoIndex As Integer) As Boolean

                ' Cleared first so that every property read overlapping the swap sees _cis change
                ' and retries. It is set again at the end.
                _cis = Nothing
                _entries = cis._entries
                _strings = cis._strings
                ' The base is the column node's parent: the column base for table columns, or the
                ' name node's parent for dynamic ones.
                _baseTrieIndex = _entries(currentTrieIndex).ParentEntryIndex
                _tableTrieIndex = tableTrieIndex
                _currentTrieIndex = currentTrieIndex
                _columnInfos = cis._columnInfoStructs.Items
                _columnInfoIndex = columnInfoIndex
                Dim ret As Boolean

                If cis Is _dynamicColumnInfos Then
                    ' Dynamic path: the node under the name node keyed by struct slot, as
                    ' GetOrCreateDynamicInstance builds it.
                    Dim columnInfoTrieIndex As Integer = _dynamicColumnInfos.IndexOf(currentTrieIndex, columnInfoIndex)

                    ' Registers this instance only if no object owns that node yet.
                    ret = _dynamicColumnInfos._entries(columnInfoTrieIndex).Value = -1
                    If ret Then _
                        _dynamicColumnInfos._entries(columnInfoTrieIndex).Value = _dynamicColumnInfos._columnInfos.Add(Me)

                Else
                    ' Same growth rule as GetOrCreateInstance, done without taking the lock.
                    ' Commit calls this while already holding it.
                    If cis._columnInfos.Count <= columnInfoIndex Then
                        Dim columnInfoItems As ColumnInfo() = New ColumnInfo(Math.Max(cis._columnInfoStructs.Items.Length - 1, columnInfoIndex)) {}
                        Array.Copy(cis._columnInfos.Items, columnInfoItems, cis._columnInfos.Items.Length)
                        cis._columnInfos.Items = columnInfoItems
                        cis._columnInfos.Count = columnInfoItems.Length

                        ' Set column info instance to passed ColumnInfoCollection.
                        cis._columnInfos.Items(columnInfoIndex) = Me
                        ret = True
                    Else
                        ' Set column info instance to passed ColumnInfoCollection.
                        ret = cis._columnInfos.Items(columnInfoIndex) Is Nothing
                        ' An occupied slot keeps its existing instance, and False is returned.
                        If ret Then _
                            cis._columnInfos.Items(columnInfoIndex) = Me

                    End If

                End If

                ' Publishing the collection last ends the retry window for concurrent readers.
                _cis = cis
                Return ret
            End Function

#End Region ' Private Methods

#Region " Public Types "

            ''' <summary>
            ''' Walks the children of a column base or a BV collection base and reuses ColumnInfo's
            ''' properties for the current position. With foreignKeyLimitation, only columns with
            ''' the supportsIdFI or supportsValueFI bit (512 + 1024 = 1536) are returned.
            ''' </summary>
            Public Class ColumnInfoEnumerator
                Inherits ColumnInfo
                Implements System.Collections.Generic.IEnumerator(Of String)

#Region " Private Fields "

                ' Indicates, whether MoveNext() shall return all or only FKs | RefIDs.
                Private ReadOnly _defaultMoveNext As Boolean

#End Region ' Private Fields

#Region " Internal Methods "

                Friend Sub New(ByVal cis As ColumnInfoCollection, ByVal baseTrieIndex As Integer, ByVal tableTrieIndex As Integer, ByVal foreignKeyLimitation As Boolean)
                    MyBase.New(baseTrieIndex, tableTrieIndex, cis)
                    ' The flag is stored inverted, so True means "return every column".
                    _defaultMoveNext = Not foreignKeyLimitation

                End Sub

#End Region ' Internal Methods

#Region " Public Properties "

                ''' <summary>
                ''' Name of the current column, or Nothing outside the walk.
                ''' </summary>
                Public ReadOnly Property Current As String Implements System.Collections.Generic.IEnumerator(Of String).Current
                    Get
                        Return ColumnName
                    End Get
                End Property

                Private ReadOnly Property _Current As Object Implements IEnumerator.Current
                    Get
                        Return ColumnName
                    End Get
                End Property

#End Region ' Public Properties

#Region " Public Methods "

                Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
                    Do
                        If _currentTrieIndex = _baseTrieIndex Then

                            _currentTrieIndex = _entries(_baseTrieIndex).FirstChildEntryIndex

                        Else
                            _currentTrieIndex = _entries(_currentTrieIndex).NextSiblingEntryIndex

                        End If
                        ' Recomputed at each step so the inherited properties read the current
                        ' column's struct. Slot 0, including the end of the walk, stops the
                        ' filtering loop.
                        _columnInfoIndex = GetColumnInfoIndex()
                    Loop While Not _defaultMoveNext AndAlso _columnInfoIndex <> 0 AndAlso
                               (_columnInfos(_columnInfoIndex).Register And 1536) = 0

                    ' At the end the sibling index is -1, below the base.
                    Return _currentTrieIndex > _baseTrieIndex
                End Function

                Public Sub Reset() Implements IEnumerator.Reset
                    ' Back to before the first child. _columnInfoIndex is refreshed by the next
                    ' MoveNext.
                    _currentTrieIndex = _baseTrieIndex
                End Sub

                Public Overrides Sub AddForeignKeyRequest(ByVal state As ObroFen.Data.Specialized.Interfaces.IValidationContext,
                                                          ByVal rowBL As ModelRow,
                                                          ByVal refId As String,
                                                          ByVal isIdFI As Boolean
                                                          )

                    ' Passes the request to the cached per-column instance, so the state gets that
                    ' object rather than this enumerator, whose position keeps changing.
                    GetOrCreateInstance(_cis, _currentTrieIndex, _tableTrieIndex, _columnInfoIndex).AddForeignKeyRequest(state, rowBL, refId, isIdFI)
                End Sub

#End Region ' Public Methods

#Region " IDisposable "

                Public Sub Dispose() Implements IDisposable.Dispose

                End Sub

#End Region ' IDisposable

#Region " ColumnInfoCollection Service "

                ''' <summary>
                ''' Enumerators are not part of the cached buffer. This override also keeps a direct
                ''' call from rebinding one.
                ''' </summary>
                Protected Overrides Sub Renew(cis As ColumnInfoCollection)
                    ' Disable renewal.

                End Sub

#End Region ' ColumnInfoCollection Service

            End Class

#End Region ' Public Types

        End Class

        ''' <summary>
        ''' View of one context node of a collection. Names are resolved through the array
        ''' references taken at construction.
        ''' </summary>
        Public Class ContextInfo

#Region " Private Fields "

            Private _currentTrieIndex As Integer
            Private ReadOnly _cis As ColumnInfoCollection
            Private ReadOnly _entries As Trie(Of Integer).Entry()
            Private ReadOnly _strings As String()

#End Region ' Private Fields

#Region " Internal Methods "

            ''' <summary>
            ''' currentTrieIndex must be a root-level node. Context passes the link target for
            ''' linked names.
            ''' </summary>
            Friend Sub New(ByVal cis As ColumnInfoCollection, ByVal currentTrieIndex As Integer)
                _cis = cis
                _entries = cis._entries
                _strings = cis._strings
                _currentTrieIndex = currentTrieIndex
            End Sub

            Private Sub New(ByVal cis As ColumnInfoCollection)
                _cis = cis
                _entries = cis._entries
                _strings = cis._strings
                ' -2 is the "not started" marker of ContextInfoEnumerator, because -1 already
                ' means the end.
                _currentTrieIndex = -2

            End Sub

#End Region ' Internal Methods

#Region " Public Properties "

            Public ReadOnly Property Name As String
                Get
                    ' Nothing when not positioned on a context.
                    Return If(_currentTrieIndex > -1, GetString(_entries(_currentTrieIndex).Key), Nothing)
                End Get
            End Property

            Public ReadOnly Property IsEmpty As Boolean
                Get
                    ' Empty when there is no current context or it has no tables. A link also
                    ' counts as empty here, since its FirstChildEntryIndex is negative.
                    Return _currentTrieIndex <= -1 OrElse _entries(_currentTrieIndex).FirstChildEntryIndex < 0
                End Get
            End Property

            Default Public ReadOnly Property Table(ByVal tableName As String) As TableInfo
                Get
                    ' Table lookup without adding strings. A link stored in this node is not
                    ' followed here.
                    Dim tableIndex As Integer = If(_currentTrieIndex > -1, _cis.TryIndexOf(_currentTrieIndex, tableName), -1)

                    If tableIndex > -1 _
                        Then Return New TableInfo(_cis, tableIndex)

                    Return Nothing
                End Get

            End Property

            ''' <summary>
            ''' Nothing when not positioned on a context.
            ''' </summary>
            Public ReadOnly Property Tables As TableInfo.TableInfoEnumerator
                Get
                    If _currentTrieIndex <= -1 _
                        Then Return Nothing

                    Return New TableInfo.TableInfoEnumerator(_cis, _currentTrieIndex)
                End Get
            End Property

            ''' <summary>
            ''' Gets the context's trie index.
            ''' </summary>
            Public ReadOnly Property TrieIndex As Integer
                Get
                    Return _currentTrieIndex
                End Get
            End Property

#End Region ' Public Properties

#Region " Private Methods "

            ''' <summary>
            ''' Gets the string which corresponds to the specified string index.
            ''' </summary>
            ''' <param name="stringIndex">The index of the string to get.</param>
            <MethodImpl(MethodImplOptions.AggressiveInlining)>
            Private Function GetString(ByVal stringIndex As Integer) As String
                Return If(stringIndex < 0, Nothing, _strings(stringIndex))
            End Function

#End Region ' Private Methods

#Region " Public Types "

            ''' <summary>
            ''' Enumerates the root's children, returning only initialized contexts that are not
            ''' links.
            ''' </summary>
            Public Class ContextInfoEnumerator
                Inherits ContextInfo
                Implements System.Collections.Generic.IEnumerator(Of String)

#Region " Internal Methods "

                Friend Sub New(ByVal cis As ColumnInfoCollection)
                    MyBase.New(cis)

                End Sub

#End Region ' Internal Methods

#Region " Public Properties "

                Public ReadOnly Property Current As String Implements System.Collections.Generic.IEnumerator(Of String).Current
                    Get
                        ' Key of the current context, or Nothing before the start and after the
                        ' end.
                        Return If(_currentTrieIndex <= -1,
                                  Nothing, GetString(_entries(_currentTrieIndex).Key))
                    End Get
                End Property

                Private ReadOnly Property _Current As Object Implements IEnumerator.Current
                    Get
                        Return If(_currentTrieIndex <= -1,
                                  Nothing, GetString(_entries(_currentTrieIndex).Key))
                    End Get
                End Property

#End Region ' Public Properties

#Region " Public Methods "

                Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
                    ' Skips nodes with Value -1 (never initialized) or -2 (already copied from a
                    ' template by Commit), and links (FirstChildEntryIndex below -1).
                    Do
                        ' Not started yet: begin with the root's first child.
                        If _currentTrieIndex = -2 Then

                            _currentTrieIndex = _cis._root.FirstChildEntryIndex

                        Else
                            _currentTrieIndex = _entries(_currentTrieIndex).NextSiblingEntryIndex

                        End If

                        ' No further sibling ends the walk.
                        If _currentTrieIndex < 0 Then Return False

                    Loop While _entries(_currentTrieIndex).Value <> 0 OrElse
                               _entries(_currentTrieIndex).FirstChildEntryIndex < -1

                    ' Positioned on an initialized, non-linked context.
                    Return True
                End Function

                Public Sub Reset() Implements IEnumerator.Reset
                    ' Back to the "not started" marker.
                    _currentTrieIndex = -2
                End Sub

#End Region ' Public Methods

#Region " IDisposable "

                Public Sub Dispose() Implements IDisposable.Dispose

                End Sub

#End Region ' IDisposable

            End Class

#End Region ' Public Types

        End Class

        ''' <summary>
        ''' View of one table node. A positioned table has an index above its context's index. The
        ''' enumerator form starts on the context node and walks its children.
        ''' </summary>
        Public Class TableInfo

#Region " Private Fields "

            Private ReadOnly _baseTrieIndex As Integer
            Private _currentTrieIndex As Integer
            Private ReadOnly _cis As ColumnInfoCollection
            Private ReadOnly _entries As Trie(Of Integer).Entry()
            Private ReadOnly _strings As String()

#End Region ' Private Fields

#Region " Internal Methods "

            Friend Sub New(ByVal cis As ColumnInfoCollection, ByVal currentTrieIndex As Integer)
                _cis = cis
                _entries = cis._entries
                _strings = cis._strings
                ' The base is the table's context.
                _baseTrieIndex = _entries(currentTrieIndex).ParentEntryIndex
                _currentTrieIndex = currentTrieIndex
            End Sub

            ''' <summary>
            ''' Enumerator form: both indexes start on the context node.
            ''' </summary>
            Private Sub New(ByVal baseTrieIndex As Integer, ByVal cis As ColumnInfoCollection)
                _cis = cis
                _entries = cis._entries
                _strings = cis._strings
                _baseTrieIndex = baseTrieIndex
                _currentTrieIndex = baseTrieIndex
            End Sub

#End Region ' Internal Methods

#Region " Public Properties "

            ''' <summary>
            ''' Gets BVs that might be accessed.
            ''' </summary>
            Public ReadOnly Property BVs As BVEnumerator
                Get
                    ' BVs live under table + 2.
                    If _currentTrieIndex <= _baseTrieIndex Then _
                        Return Nothing

                    Return New BVEnumerator(_cis, _currentTrieIndex + ciBVsBaseTrieIndexOffset)
                End Get
            End Property

            ''' <summary>
            ''' Gets the column which corresponds to a specified name inside of the current table.
            ''' </summary>
            ''' <param name="columnName">
            ''' The corresponding column's name.
            ''' </param>
            Default Public ReadOnly Property ColumnInfo(columnName As String) As ColumnInfoCollection.ColumnInfo
                Get
                    ' Columns live under table + 1. The lookup does not add the name.
                    Dim index As Integer = If(_currentTrieIndex > _baseTrieIndex,
                                              _cis.TryIndexOf(_currentTrieIndex + ciColumnInfosBaseTrieIndexOffset, columnName),
                                              -1
                                              )
                    ' Returns the cached instance for the column's struct slot, so repeated
                    ' lookups give the same object.
                    If index > -1 Then _
                        Return ColumnInfoCollection.ColumnInfo.GetOrCreateInstance(_cis, index, _currentTrieIndex)

                    Return Nothing
                End Get
            End Property

            ''' <summary>
            ''' Enumerates the columns inside of the table.
            ''' </summary>
            Public ReadOnly Property ColumnInfos As ColumnInfoCollection.ColumnInfo.ColumnInfoEnumerator
                Get
                    If _currentTrieIndex <= _baseTrieIndex Then Return Nothing
                    ' Every column, including those without foreign information.
                    Return New ColumnInfoCollection.ColumnInfo.ColumnInfoEnumerator(_cis, _currentTrieIndex + ciColumnInfosBaseTrieIndexOffset, _currentTrieIndex, False)

                End Get
            End Property

            Public ReadOnly Property ForeignKeyColumnInfos As ColumnInfoCollection.ColumnInfo.ColumnInfoEnumerator
                Get
                    If _currentTrieIndex <= _baseTrieIndex Then Return Nothing
                    ' Only columns whose register has bit 512 or 1024.
                    Return New ColumnInfoCollection.ColumnInfo.ColumnInfoEnumerator(_cis, _currentTrieIndex + ciColumnInfosBaseTrieIndexOffset, _currentTrieIndex, True)

                End Get
            End Property

            ''' <summary>
            ''' Determines whether the table does have columns.
            ''' </summary>
            Public ReadOnly Property IsEmpty As Boolean
                Get
                    ' Checks the column base, so a table that has BVs but no columns still counts
                    ' as empty.
                    Return _currentTrieIndex <= _baseTrieIndex OrElse _entries(_currentTrieIndex + ciColumnInfosBaseTrieIndexOffset).FirstChildEntryIndex < 0
                End Get
            End Property

            ''' <summary>
            ''' Gets the table's name.
            ''' </summary>
            Public ReadOnly Property Name As String
                Get
                    Return If(_currentTrieIndex <= _baseTrieIndex, Nothing,
                              GetString(_entries(_currentTrieIndex).Key)
                              )
                End Get
            End Property

            ''' <summary>
            ''' Gets the table's current trie index.
            ''' </summary>
            Public ReadOnly Property TrieIndex As Integer
                Get
                    Return _currentTrieIndex
                End Get
            End Property

#End Region ' Public Properties

#Region " Private Methods "

            ''' <summary>
            ''' Gets the string which corresponds to the specified string index.
            ''' </summary>
            ''' <param name="stringIndex">The index of the string to get.</param>
            <MethodImpl(MethodImplOptions.AggressiveInlining)>
            Private Function GetString(ByVal stringIndex As Integer) As String
                Return If(stringIndex < 0, Nothing, _strings(stringIndex))
            End Function

#End Region ' Private Methods

#Region " Public Types "

            Public Class TableInfoEnumerator
                Inherits TableInfo
                Implements System.Collections.Generic.IEnumerator(Of String)

#Region " Internal Methods "

                ''' <summary>
                ''' baseTrieIndex is a context node.
                ''' </summary>
                Friend Sub New(ByVal cis As ColumnInfoCollection, ByVal baseTrieIndex As Integer)
                    MyBase.New(baseTrieIndex, cis)

                End Sub

#End Region ' Internal Methods

#Region " Public Properties "

                Public ReadOnly Property Current As String Implements System.Collections.Generic.IEnumerator(Of String).Current
                    Get
                        ' Name of the current table, or Nothing outside the walk.
                        Return If(_currentTrieIndex <= _baseTrieIndex, Nothing, GetString(_entries(_currentTrieIndex).Key))

                    End Get
                End Property

                Private ReadOnly Property _Current As Object Implements IEnumerator.Current
                    Get
                        Return If(_currentTrieIndex <= _baseTrieIndex, Nothing, GetString(_entries(_currentTrieIndex).Key))

                    End Get
                End Property

#End Region ' Public Properties

#Region " Public Methods "

                ''' <summary>
                ''' First child, then siblings, until the index is no longer above the base.
                ''' </summary>
                Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
                    If _currentTrieIndex = _baseTrieIndex Then

                        _currentTrieIndex = _entries(_baseTrieIndex).FirstChildEntryIndex

                    Else
                        _currentTrieIndex = _entries(_currentTrieIndex).NextSiblingEntryIndex

                    End If

                    Return _currentTrieIndex > _baseTrieIndex
                End Function

                Public Sub Reset() Implements IEnumerator.Reset
                    ' Back to before the first table.
                    _currentTrieIndex = _baseTrieIndex
                End Sub

#End Region ' Public Methods

#Region " IDisposable "

                Public Sub Dispose() Implements IDisposable.Dispose

                End Sub

#End Region ' IDisposable

            End Class

#End Region ' Public Types

        End Class

        ''' <summary>
        ''' Collects contexts, tables, columns and BVs in a private template collection and builds a
        ''' new live collection from it on Commit. Inheriting ColumnInfoService gives it the renewal
        ''' of cached ColumnInfo objects. A transaction commits at most once, and Rollback only
        ''' closes it.
        ''' </summary>
        Public Class Transaction
            Inherits ColumnInfo.ColumnInfoService

#Region " Private Fields "

            ''' <summary>
            ''' Set by Commit and Rollback. A later Commit throws.
            ''' </summary>
            Private _committed As Boolean
            Private ReadOnly _modeCreateNew As Boolean
            ''' <summary>
            ''' Template column nodes added without a handler. Commit copies the live handler into
            ''' them.
            ''' </summary>
            Private ReadOnly _pendingMissingRefIdHandlers As List(Of Integer)
            ''' <summary>
            ''' Compared ignoring case, like the string table.
            ''' </summary>
            Private ReadOnly _removedContexts As HashSet(Of String)
            Private ReadOnly _template As ColumnInfoCollection

#End Region ' Private Fields

#Region " Internal Methods "

            ''' <summary>
            ''' The template is an ordinary collection, with "[ID]" at string 0 and the root struct
            ''' at slot 0.
            ''' </summary>
            Friend Sub New(ByVal modeCreateNew As Boolean)
                _pendingMissingRefIdHandlers = New List(Of Integer)()
                _removedContexts = New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
                _template = New ColumnInfoCollection()
                _modeCreateNew = modeCreateNew
            End Sub

#End Region ' Internal Methods

#Region " Private Methods "

            ''' <summary>
            ''' Copies one context of src into dest by name. Tables and columns are re-added through
            ''' their texts, because string indexes and trie indexes differ between the two
            ''' collections. Column structs are appended to dest, and BV collection entries take the
            ''' slot of the copied column with the same name.
            ''' </summary>
            Private Sub Copy(
                ByVal dest As ColumnInfoCollection,
                ByVal src As ColumnInfoCollection,
                ByVal ci As ContextInfo
                )

                ' The source context's name is added to dest's string table and root.
                Dim contextTrieIndex As Integer = dest.IndexOf(ci.Name)
                dest._entries(contextTrieIndex).Value = 0
                Dim tableTrieIndex As Integer
                Dim tableName As String
                Dim lineTrieIndex As Integer

                ' A link: only the link is recreated, not the tables behind it.
                If src._entries(ci.TrieIndex).FirstChildEntryIndex < -1 Then

                    ' Same decoding as in Context. For example, -7 gives node 5.
                    tableTrieIndex = ((Not src._entries(ci.TrieIndex).FirstChildEntryIndex) - 1) And &HBFFFFFFF
                    tableName = src._strings(src._entries(tableTrieIndex).Key)

                    ' The target is looked up by name at dest's root and added there if Copy has
                    ' not created it yet.
                    lineTrieIndex = dest.IndexOf(tableName)
                    dest._entries(lineTrieIndex).Value = 0

                    ' The link is made to dest's own node, since src's indexes do not apply in
                    ' dest.
                    dest.LinkTo(contextTrieIndex, lineTrieIndex, enumTrieLinkedToScope.full)
                    Exit Sub
                End If

                ' Tables of the context in src, in sibling order.
                Dim tableEnum As TableInfo.TableInfoEnumerator = New TableInfo.TableInfoEnumerator(src, ci.TrieIndex)
                While tableEnum.MoveNext()

                    Dim columnInfoEnum As ColumnInfo.ColumnInfoEnumerator
                    Dim bvEnumerator As BVEnumerator
                    ' Table names may have different string indexes in dest, so they go through
                    ' their text.
                    tableTrieIndex = dest.IndexOf(contextTrieIndex, tableEnum.Name)

                    ' The bases must come right after the table, at table + 1 and table + 2.
                    dest.IndexOf(tableTrieIndex, ciColumnInfosBaseTrieIndexOffset)
                    dest.IndexOf(tableTrieIndex, ciBVsBaseTrieIndexOffset)

                    ' Walks every column, without the foreign-key filter.
                    columnInfoEnum = New ColumnInfo.ColumnInfoEnumerator(src, tableEnum.TrieIndex + ciColumnInfosBaseTrieIndexOffset, tableEnum.TrieIndex, False)
                    While columnInfoEnum.MoveNext()
                        ' Re-added by name under dest's column base.
                        Dim columnInfoTrieIndex As Integer = dest.IndexOf(tableTrieIndex + ciColumnInfosBaseTrieIndexOffset, columnInfoEnum.ColumnName)
                        ' Each column's struct is appended to dest and the new slot stored as the
                        ' node Value. Slots therefore follow copy order, not src order.
                        dest._entries(columnInfoTrieIndex).Value = dest._columnInfoStructs.Add(New ColumnInfoStruct(dest, src, columnInfoEnum._columnInfoIndex))

                    End While

                    ' BVs of the same table in src.
                    bvEnumerator = New BVEnumerator(src, tableEnum.TrieIndex + ciBVsBaseTrieIndexOffset)
                    While bvEnumerator.MoveNext()
                        ' BV names are re-added through their text.
                        Dim bvTrieIndex As Integer = dest.IndexOf(tableTrieIndex + ciBVsBaseTrieIndexOffset, bvEnumerator.Name)
                        ' Created first, even without a name (key -1), so the two bases land at bv
                        ' + 2 and bv + 3. The bases take negative keys, which no string index has, so
                        ' an ID name with string index 2 or 3 cannot return the ID node instead.
                        dest.IndexOf(bvTrieIndex, bvEnumerator.IdCollectionName)
                        dest.IndexOf(bvTrieIndex, -ciBVPrimaryCollectionsBaseTrieIndexOffset)
                        dest.IndexOf(bvTrieIndex, -ciBVSecondaryCollectionsBaseTrieIndexOffset)

                        ' Source BV's primary collection columns.
                        columnInfoEnum = bvEnumerator.GetPrimaryCollections()
                        While columnInfoEnum.MoveNext()
                            Dim columnName As String = columnInfoEnum.ColumnName
                            ' Entries are kept only for columns that exist in the copied table.
                            ' This is a lookup only, so no node is added for a missing column.
                            Dim columnTrieIndex As Integer = dest.TryIndexOf(tableTrieIndex + ciColumnInfosBaseTrieIndexOffset, columnName)

                            If columnTrieIndex > -1 Then
                                Dim bvColumnTrieIndex As Integer = dest.IndexOf(bvTrieIndex + ciBVPrimaryCollectionsBaseTrieIndexOffset, columnName)
                                ' The entry shares the column's struct slot, so enumerating the BV
                                ' collection reads the same settings as the table column.
                                dest._entries(bvColumnTrieIndex).Value = dest._entries(columnTrieIndex).Value

                            End If
                        End While

                        ' Same treatment for the secondary collection at bv + 3.
                        columnInfoEnum = bvEnumerator.GetSecondaryCollections()
                        While columnInfoEnum.MoveNext()
                            Dim columnName As String = columnInfoEnum.ColumnName
                            Dim columnTrieIndex As Integer = dest.TryIndexOf(tableTrieIndex + ciColumnInfosBaseTrieIndexOffset, columnName)

                            If columnTrieIndex > -1 Then
                                Dim bvColumnTrieIndex As Integer = dest.IndexOf(bvTrieIndex + ciBVSecondaryCollectionsBaseTrieIndexOffset, columnName)
                                dest._entries(bvColumnTrieIndex).Value = dest._entries(columnTrieIndex).Value

                            End If
                        End While

                    End While ' /BV
                End While ' /TableInfos
            End Sub ' Copy

            ''' <summary>
            ''' For each template column queued without a handler, copies the handler of the live
            ''' column with the same context, table and column names. Handlers set on the live
            ''' collection therefore survive Commit. Only the first count queued entries are
            ''' visited.
            ''' </summary>
            Private Sub CopyMissingRefIdHandlers(ByVal count As Integer)
                ' Nothing to copy without a live collection or without queued columns.
                If _cis Is Nothing OrElse count = 0 Then _
                    Return

                ' On recreation all existing missing ref id handlers must be copied again into existing columns.
                For i As Integer = 0 To count - 1
                    Dim trieIndex As Integer = _pendingMissingRefIdHandlers.Item(i)
                    ' The column node's key gives the column name.
                    Dim columnName As String = _template.GetKey(trieIndex)
                    ' The node's parent is the column base at table + 1, so subtracting 1 gives
                    ' the table.
                    Dim tableTrieIndex As Integer = _template._entries(trieIndex).ParentEntryIndex - 1

                    ' The table's parent is the context. All three names go through lookups only.
                    Dim contextTrieIndex As Integer = _cis.TryIndexOf(_template.GetKey(_template._entries(tableTrieIndex).ParentEntryIndex))
                    If contextTrieIndex > -1 Then
                        Dim contextInfoTableTrieIndex As Integer = _cis.TryIndexOf(contextTrieIndex, _template.GetKey(tableTrieIndex))
                        If contextInfoTableTrieIndex > -1 Then
                            Dim contextInfoColumnTrieIndex As Integer = _cis.TryIndexOf(contextInfoTableTrieIndex + ciColumnInfosBaseTrieIndexOffset, columnName)
                            If contextInfoColumnTrieIndex > -1 Then
                                ' Both sides reach their struct through the column node's Value.
                                _template._columnInfoStructs.Items(_template._entries(trieIndex).Value).MissingRefIdHandler = _cis._columnInfoStructs.Items(_cis._entries(contextInfoColumnTrieIndex).Value).MissingRefIdHandler
                            End If

                        End If

                    End If
                Next

            End Sub 'CopyMissingRefIdHandlers

#End Region ' Private Methods

#Region " Public Methods "

            ''' <summary>
            ''' Adds a BV context.
            ''' </summary>
            ''' <param name="tableTrieIndex">The table's trie index.</param>
            ''' <param name="name">The BV's name.</param>
            ''' <param name="idCollectionName">The ID BVColumn name.</param>
            ''' <param name="primaryCollectionNames">The primary BVColumn name array.</param>
            ''' <param name="secondaryCollectionNames">The secondary BVColumn name array.</param>
            ''' <exception cref="ArgumentException">
            ''' The arguments are invalid. The name must be non-empty and the table trie index
            ''' must point to a table.
            ''' </exception>
            Public Sub AddBV(ByVal tableTrieIndex As Integer, ByVal name As String, ByVal idCollectionName As String, ByVal primaryCollectionNames As String(), ByVal secondaryCollectionNames As String())

                ' Adds a BV with its ID, primary and secondary collection names to a table of the
                ' template. A BV name that already exists is ignored.
                If String.IsNullOrEmpty(name) Then _
                    Throw New ArgumentException("Argument must not be null or empty", NameOf(name))
                ' A table's parent is a context, whose parent is the root with index -1. Passing a
                ' column node fails this test, because its grandparent is a table.
                If _template._entries(_template._entries(tableTrieIndex).ParentEntryIndex).ParentEntryIndex <> -1 _
                    Then Throw New ArgumentException("Argument must reference to table", NameOf(tableTrieIndex))

                ' BV node under the BV base, keyed by the BV name's string index.
                Dim bvTrieIndex As Integer = _template.IndexOf(tableTrieIndex + ciBVsBaseTrieIndexOffset, _template.IndexOfString(name))
                ' Only a new BV is filled in. A later call with the same name keeps the first
                ' definition.
                If _template._entries(bvTrieIndex).Value = -1 Then
                    _template._entries(bvTrieIndex).Value = 0

                    ' Always created, even with no ID name (key -1), to keep the bases at bv + 2
                    ' and bv + 3. The bases take negative keys, which no string index has, so an
                    ' ID name with string index 2 or 3 cannot return the ID node instead.
                    _template.IndexOf(bvTrieIndex, _template.IndexOfString(idCollectionName))
                    _template.IndexOf(bvTrieIndex, -ciBVPrimaryCollectionsBaseTrieIndexOffset)
                    _template.IndexOf(bvTrieIndex, -ciBVSecondaryCollectionsBaseTrieIndexOffset)

                    ' Nothing entries give -1 and are skipped. Repeated names reuse their node.
                    If primaryCollectionNames IsNot Nothing Then
                        Dim len As Integer = primaryCollectionNames.Length

                        For i As Integer = 0 To len - 1
                            Dim primaryCollectionNameIndex As Integer = _template.IndexOfString(primaryCollectionNames(i))

                            ' Same handling for the secondary names at bv + 3.
                            If primaryCollectionNameIndex > -1 _
                                Then _template.IndexOf(bvTrieIndex + ciBVPrimaryCollectionsBaseTrieIndexOffset, primaryCollectionNameIndex)
                        Next
                    End If

                    If secondaryCollectionNames IsNot Nothing Then
                        Dim len As Integer = secondaryCollectionNames.Length

                        For i As Integer = 0 To len - 1
                            Dim secondaryCollectionNameIndex As Integer = _template.IndexOfString(secondaryCollectionNames(i))

                            If secondaryCollectionNameIndex > -1 _
                                Then _template.IndexOf(bvTrieIndex + ciBVSecondaryCollectionsBaseTrieIndexOffset, secondaryCollectionNameIndex)
                        Next
                    End If
                End If

            End Sub

            ''' <summary>
            ''' Adds a Column context.
            ''' </summary>
            ''' <param name="tableTrieIndex">The table's trie index.</param>
            ''' <param name="columnInfoIndex">The column info index.</param>
            ''' <param name="columnName">The column's name.</param>
            ''' <param name="contentIdBer">The common IDENTITY definition file of content values, if Nothing then common content has no Identity.</param>
            ''' <param name="contentRestrictions">The restrictions related with the column's contents</param>
            ''' <param name="dbDataLength">The database's - as the column reffers to it - common datalength of the corresponding column's content</param>
            ''' <param name="dbDataType">The database's - as the column reffers to it - common datatype</param>
            ''' <param name="errorModeIfEmpty">The error mode if the value is empty.</param>
            ''' <param name="errorModeIfNotEmpty">The error mode if the value is not empty.</param>
            ''' <param name="hasIndex">Determines whether ID and or Value of the column are indexed.</param>
            ''' <param name="hasIdListValues">Determines whether column shows List values.</param>
            ''' <param name="hasValueListValues">Determines whether column shows List values.</param>
            ''' <param name="idFIC">The Foreign Information Column of the ID that is reffered to by a row of the corresponding column.</param>
            ''' <param name="idInfoCondParam">The Foreign Information ConditionParamterConstant of the ID that is reffered to by a row of the corresponding column.</param>
            ''' <param name="idLength">IDENTITY definition file datalength, if zero then common content has no Identity.</param>
            ''' <param name="idQMode">Used by the foreign values of ID and Value at method GetParentModelRange().</param>
            ''' <param name="idxMUL">Determines order of the record set either ASC idxMUL = +1 or DESC idxMUL = -1.</param>
            ''' <param name="isBer">Determines whether column is marked as ber.</param>
            ''' <param name="isCLOB">Determines whether column is marked as CLOB.</param>
            ''' <param name="isDateTime">Determines whether the content should allow date serials.</param>
            ''' <param name="isSpecial">Determines whether column is marked as special.</param>
            ''' <param name="isUnique">Determines whether column should be unique with regards to its foreign key.</param>
            ''' <param name="isXMLType">Determines whether identity values have to be xml coded.</param>
            ''' <param name="parentColumnName">The name of the parent column in case column is a foreign key, otherwise Nothing.</param>
            ''' <param name="pKey">The unique name which represents both the table column name in context of its table.</param>
            ''' <param name="supportsIdFI">Determines whether the column has any id identity file values.</param>
            ''' <param name="supportsValueFI">Determines whether the column has any value identity file values.</param>
            ''' <param name="valueFIC">The Foreign Information Column of the Value that is reffered to by a row of the corresponding column.</param>
            ''' <param name="valueIndFIColumnName">The ValueIndFI foreign column name masterKey.</param>
            ''' <param name="valueIndFIGalbetoColFunc">The ValueIndFI column function to process the ValueIndFIColumnName.</param>
            ''' <param name="valueIndFIICParamColFunc">The ValueIndFI column infoCondParamValue that is required by ValueIndFIColumnFunction.</param>
            ''' <param name="valueIndFIQModeColFunc">The ValueIndFI column qMode constant that is required by ValueIndFIColumnFunction.</param>
            ''' <param name="valueIndFIColumnFunctionsTrieIndex">The ValueIndFI column function trie index in order to hash the masterKey with the function.</param>
            ''' <param name="valueInfoCondParam">The Foreign Information ConditionParamterConstant of the Value that is reffered to by a row of the corresponding column.</param>
            ''' <param name="valueLength">The maximum length of a column's autonomous value.</param>
            ''' <param name="valueQMode">Used by detailed definition at method GetParentModelRange().</param>
            ''' <param name="missingRefIdHandler">The optional handler to be used in case referenced column is missing.</param>
            ''' <exception cref="ArgumentException">The arguments are invalid. The columnName must be non-empty and the tableTrieIndex must point to a table.</exception>
            Public Sub AddColumnInfo(ByVal tableTrieIndex As Integer, ByVal columnInfoIndex As Integer, ByVal columnName As String, ByVal contentIdBer As String, ByVal contentRestrictions As enumContentRestrictions, ByVal dbDataLength As Integer, ByVal dbDataType As enumDatabaseDataTypes, ByVal errorModeIfEmpty As enumErrorMode, ByVal errorModeIfNotEmpty As enumErrorMode, ByVal hasIndex As Boolean, ByVal hasIdListValues As Boolean, ByVal hasValueListValues As Boolean, ByVal idFIC As String, ByVal idInfoCondParam As String, ByVal idLength As Integer, ByVal idQMode As String, ByVal idxMUL As Integer, ByVal isBer As Boolean, ByVal isCLOB As Boolean, ByVal isDateTime As Boolean, ByVal isSpecial As Boolean, ByVal isUnique As Boolean, ByVal isXMLType As Boolean, ByVal parentColumnName As String, ByVal pKey As String, ByVal supportsIdFI As Boolean, ByVal supportsValueFI As Boolean, ByVal valueFIC As String, ByVal valueIndFIColumnName As String, ByVal valueIndFIGalbetoColFunc As String, ByVal valueIndFIICParamColFunc As String, ByVal valueIndFIQModeColFunc As String, ByVal valueIndFIColumnFunctionsTrieIndex As Integer, ByVal valueInfoCondParam As String, ByVal valueLength As Integer, ByVal valueQMode As String, Optional ByVal missingRefIdHandler As Integer? = Nothing)

                ' Adds a column and its settings struct to a table of the template.
                If String.IsNullOrEmpty(columnName) Then _
                    Throw New ArgumentException("Argument must not be null or empty", NameOf(columnName))
                ' Same table test as in AddBV.
                If _template._entries(_template._entries(tableTrieIndex).ParentEntryIndex).ParentEntryIndex <> -1 _
                    Then Throw New ArgumentException("Argument must reference to table", NameOf(tableTrieIndex))

                ' Column node under the column base at table + 1.
                Dim columnInfoTrieIndex As Integer = _template.IndexOf(tableTrieIndex + ciColumnInfosBaseTrieIndexOffset, _template.IndexOfString(columnName))

                ' A column already in the template keeps its first definition, and later calls are
                ' ignored.
                If _template._entries(columnInfoTrieIndex).Value = -1 Then
                    ' Add the strings and map the column info index to the string index.
                    _template._entries(columnInfoTrieIndex).Value = _template._columnInfoStructs.Add(New ColumnInfoStruct(_template, columnInfoIndex, columnName, contentIdBer, contentRestrictions, dbDataLength, dbDataType, errorModeIfEmpty, errorModeIfNotEmpty, idFIC, idInfoCondParam, idLength, idQMode, idxMUL, parentColumnName, pKey, ColumnInfo.Register(hasIndex, hasIdListValues, hasValueListValues, isBer, isCLOB, isDateTime, isSpecial, isUnique, isXMLType, supportsIdFI, supportsValueFI), valueFIC, valueIndFIColumnName, valueIndFIGalbetoColFunc, valueIndFIICParamColFunc, valueIndFIQModeColFunc, valueIndFIColumnFunctionsTrieIndex, valueInfoCondParam, valueLength, valueQMode, missingRefIdHandler))

                    ' Queued by trie index for CopyMissingRefIdHandlers.
                    If Not missingRefIdHandler.HasValue Then _
                        _pendingMissingRefIdHandlers.Add(columnInfoTrieIndex)

                End If

            End Sub

            ''' <summary>
            ''' Adds a context at the root and returns its trie index, or the target's index when
            ''' the name is already a link. Each referencing context that is new is created and
            ''' linked to this one, so Context on its name yields this context. Referencing contexts
            ''' that already exist are left unchanged.
            ''' </summary>
            Public Function AddContext(ByVal context As String, ParamArray referencedByContexts As String()) As Integer

                If String.IsNullOrEmpty(context) Then _
                    Throw New ArgumentException("Argument must not be null or empty", NameOf(context))

                ' Contexts are keyed by their name's string index directly under the root.
                Dim stringIndex As Integer = _template.IndexOfString(context)
                Dim contextTrieIndex As Integer = _template.IndexOf(stringIndex)

                ' Value -1 marks a node created just now.
                If _template._entries(contextTrieIndex).Value = -1 Then
                    _template._entries(contextTrieIndex).Value = 0

                    If referencedByContexts IsNot Nothing Then
                        Dim len As Integer = referencedByContexts.Length

                        For i As Integer = 0 To len - 1
                            stringIndex = _template.IndexOfString(referencedByContexts(i))

                            If stringIndex > -1 Then
                                Dim refContextTrieIndex As Integer = _template.IndexOf(stringIndex)

                                ' Only a newly created referencing context is turned into a link.
                                If _template._entries(refContextTrieIndex).Value = -1 Then
                                    _template._entries(refContextTrieIndex).Value = 0

                                    _template.LinkTo(refContextTrieIndex, contextTrieIndex, enumTrieLinkedToScope.full)
                                End If

                            End If
                        Next
                    End If
                ElseIf _template._entries(contextTrieIndex).FirstChildEntryIndex < -2 Then
                    ' Returns the link target instead, using the same decoding as Context.
                    contextTrieIndex = ((Not _template._entries(contextTrieIndex).FirstChildEntryIndex) - 1) And &HBFFFFFFF

                End If

                Return contextTrieIndex
            End Function

            ''' <summary>
            ''' Adds a table under a context of the template, following a link to its target first,
            ''' and creates the table's column and BV bases.
            ''' </summary>
            Public Function AddTable(ByVal contextTrieIndex As Integer, ByVal tableName As String) As Integer

                If String.IsNullOrEmpty(tableName) Then _
                    Throw New ArgumentException("Argument must not be null or empty", NameOf(tableName))
                ' Only root children have ParentEntryIndex -1.
                If _template._entries(contextTrieIndex).ParentEntryIndex <> -1 _
                    Then Throw New ArgumentException("Argument must reference to context", NameOf(contextTrieIndex))

                If _template._entries(contextTrieIndex).FirstChildEntryIndex < -2 _
                    Then contextTrieIndex = ((Not _template._entries(contextTrieIndex).FirstChildEntryIndex) - 1) And &HBFFFFFFF

                ' Tables are keyed by their name's string index under the context.
                Dim tableTrieIndex As Integer = _template.IndexOf(contextTrieIndex, tableName)

                If _template._entries(tableTrieIndex).Value = -1 Then

                    _template._entries(tableTrieIndex).Value = 0

                    ' These must be the table's first two children so they take table + 1 and
                    ' table + 2.
                    _template.IndexOf(tableTrieIndex, ciColumnInfosBaseTrieIndexOffset)
                    _template.IndexOf(tableTrieIndex, ciBVsBaseTrieIndexOffset)
                End If

                Return tableTrieIndex
            End Function

            ''' <summary>
            ''' Builds a new collection in three steps. First come the live contexts in their order,
            ''' using the template version when the template has one. Then come template-only
            ''' contexts, and removed names are skipped throughout. Finally cached ColumnInfo
            ''' objects are renewed and the result is published.
            ''' </summary>
            Public Sub Commit()

                ' Holds the same lock as dynamic lookups and cache growth, so rebinding does not
                ' interleave with them.
                SyncLock _dynamicColumnInfos
                    If _committed _
                        Then Throw New InvalidOperationException("Transaction already closed")

                    ' A fresh collection is filled, so the live one stays readable until the swap.
                    Dim cis As New ColumnInfoCollection()

                    ' Copy the missing ref id handlers of the existing columns into the pending column infos.
                    CopyMissingRefIdHandlers(_pendingMissingRefIdHandlers.Count)

                    Dim contextEnum As ContextInfo.ContextInfoEnumerator

                    ' In create-new mode, or without a live collection, the live contexts are
                    ' dropped.
                    If Not _modeCreateNew AndAlso _cis IsNot Nothing Then

                        ' Copy all contexts having been established so far, but not having been marked for removal.
                        contextEnum = New ContextInfo.ContextInfoEnumerator(_cis)

                        While contextEnum.MoveNext()
                            Dim name As String = contextEnum.Name

                            If Not _removedContexts.Contains(name) Then

                                ' A template context replaces the live one of the same name
                                ' entirely. Live tables missing from the template are not carried
                                ' over.
                                Dim contextTrieIndex As Integer = _template.TryIndexOf(name)

                                ' In case context has been changed then copy the changed one.
                                If contextTrieIndex > -1 Then
                                    Copy(cis, _template, New ContextInfo(_template, contextTrieIndex))

                                    ' -2 makes ContextInfoEnumerator skip this node in the
                                    ' template pass below, so it is not copied twice.
                                    _template._entries(contextTrieIndex).Value = -2
                                Else
                                    ' Unchanged contexts are copied from the live collection.
                                    Copy(cis, _cis, contextEnum)
                                End If
                            End If
                        End While
                    End If

                    ' Remaining template contexts: those the live collection lacks, or all of them
                    ' in create-new mode.
                    contextEnum = New ContextInfo.ContextInfoEnumerator(_template)
                    While contextEnum.MoveNext()
                        If Not _removedContexts.Contains(contextEnum.Name) Then
                            Copy(cis, _template, contextEnum)

                        End If
                    End While

                    ' Redimension arrays, so that the CIS does not contain unused space.
                    cis._columnInfoStructs.RedimPreserve()
                    ' Trims the struct array to its count and gives the ColumnInfo buffer one
                    ' empty slot per struct.
                    cis._columnInfos.RedimPreserve(cis._columnInfoStructs.Count)
                    ' Rebinds the instances cached on the old collection before cis is published.
                    Renew(cis)

                    ' Marked only after a successful build, so an exception above leaves the
                    ' transaction open.
                    _committed = True
                    ' From here on Context, Contexts, StreamOut and IsEmpty use the new
                    ' collection.
                    _cis = cis
                End SyncLock

            End Sub

            ''' <summary>
            ''' This method does not actually remove the context from memory.
            ''' Instead it marks the context for deletion. When Method <see cref="Commit"/>
            ''' is called, the context will not be taken over.
            ''' </summary>
            ''' <param name="context"></param>
            Public Sub RemoveContext(context As String)
                ' Applied at Commit to both the live and the template context of that name.
                _removedContexts.Add(context)
            End Sub

            ''' <summary>
            ''' Discards the template by closing the transaction. Nothing was applied to the live
            ''' collection.
            ''' </summary>
            Public Sub Rollback()
                _committed = True
            End Sub

#End Region ' Public Methods

        End Class

#End Region ' Public Types

    End Class

End Namespace
