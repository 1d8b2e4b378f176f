Imports System.Text.RegularExpressions
Imports Lib04.Common.Enums.Enums

REM http://www.codeproject.com/KB/string/diff.aspx
REM https://sourceforge.net/projects/diffdotnet/
REM http://sourceforge.net/projects/diffdotnetx/ ' ZIP mit Demoprogramm

Namespace Common
    ''' <summary>
    ''' Computes a Myers difference between two texts and reports each changed region as character
    ''' offsets and lengths, split by line, sentence, word or character.
    ''' </summary>
    Public Class Diff

        ''' <summary>
        ''' One changed region: the deleted span in the old text and the inserted span in the new
        ''' text, counted both in characters and in units. A pure insertion has DeletedChars 0, and
        ''' FirstIndex is where the insertion falls in the old text.
        ''' </summary>
        Public Structure DiffDescriptor
            Public FirstIndex As Integer
            Public SecondIndex As Integer
            Public DeletedChars As Integer
            Public InsertedChars As Integer
            Public DeletedUnits As Integer
            Public InsertedUnits As Integer
            ''' <summary>
            ''' The parameter order differs from the field order: deletion values come before the
            ''' second index.
            ''' </summary>
            Sub New(ByVal firstIndex As Integer, ByVal deletedChars As Integer, ByVal deletedUnits As Integer, ByVal secondIndex As Integer, ByVal insertedChars As Integer, ByVal insertedUnits As Integer)
                Me.FirstIndex = firstIndex
                Me.DeletedChars = deletedChars
                Me.DeletedUnits = deletedUnits
                Me.SecondIndex = secondIndex
                Me.InsertedChars = insertedChars
                Me.InsertedUnits = insertedUnits
            End Sub
        End Structure

        ''' <summary>
        ''' The unit sequence of one text, where each unit is reduced to an integer code so that
        ''' equal units compare by a single integer test.
        ''' </summary>
        Private Class DiffCodes
            Public Capacity As Integer
            Public Codes() As Integer
            Public Modified() As Boolean
            Private _currentIndex As Integer = 1
            Private _offsets() As Integer
            Private _lengths() As Integer

            Public Sub New(ByVal capacity As Integer)
                ' Two extra slots hold code 0 at index 0 and index Capacity - 1, so real units
                ' live at 1 to Capacity - 2. CreateDiffs skips both end slots.
                Me.Capacity = capacity + 2
                InitArray(Codes)
                InitArray(_offsets)
                InitArray(_lengths)
                Modified = Array.CreateInstance(GetType(Boolean), Me.Capacity)
            End Sub

            Private Sub InitArray(ByRef arr() As Integer)
                arr = Array.CreateInstance(GetType(Integer), Capacity)
                arr(0) = 0
                arr(Capacity - 1) = 0
            End Sub

            ''' <summary>
            ''' Units must be added in text order, because each call also records where the
            ''' following unit starts.
            ''' </summary>
            Public Sub Add(ByVal code As Integer, ByVal offset As Integer, ByVal length As Integer)
                Codes(_currentIndex) = code
                _offsets(_currentIndex) = offset
                _lengths(_currentIndex) = length
                _currentIndex += 1
                ' After the last Add, Offset(Capacity - 1) holds the text length. CreateDiffs
                ' reads this slot when a change sits at the very end.
                _offsets(_currentIndex) = offset + length
            End Sub

            Public ReadOnly Property Offset(ByVal index As Integer) As Integer
                Get
                    Return _offsets(index)
                End Get
            End Property

            ''' <summary>
            ''' Being the default property, it lets callers write dataA(i) for the character length
            ''' of unit i.
            ''' </summary>
            Default Public ReadOnly Property Length(ByVal index As Integer) As Integer
                Get
                    Return _lengths(index)
                End Get
            End Property
        End Class

        ''' <summary>
        ''' Split point returned by SMS: x indexes the first sequence and y the second.
        ''' </summary>
        Private Structure SMSRD
            Friend x, y As Integer
        End Structure

        '/// <summary>
        '/// Find the difference in 2 texts, character by character.
        '/// </summary>
        '/// <param name="oldVersion">The original text.</param>
        '/// <param name="newVersion">The changed text.</param>
        '/// <returns>The list of differences.</returns>
        Public Shared Function DiffText(ByVal oldVersion As String, ByVal newVersion As String) As List(Of DiffDescriptor)
            ' Compares character by character, with no whitespace or case options.
            Return DiffText(oldVersion, newVersion, False, False, False, enumDiffUnit.char)
        End Function

        '/// <summary>
        '/// Find the difference in 2 text documents.
        '/// </summary>
        '/// <param name="oldVersion">A string of the files content to be compared.</param>
        '/// <param name="newVersion">A string of the files content to be compared against.</param>
        '/// <param name="trimSpace">if true, comparison will trim leading and trailing whitespace.</param>
        '/// <param name="ignoreSpace">if true, comparison will be against the output of Regex.Replace(line, @"\\s+", " ");</param>
        '/// <param name="ignoreCase">If true, don't consider case in comparisons, otherwise case must match.</param>
        '/// <returns>The list of differences.</returns>
        Public Shared Function DiffText(ByVal oldVersion As String, ByVal newVersion As String, ByVal trimSpace As Boolean, ByVal ignoreSpace As Boolean, ByVal ignoreCase As Boolean, ByVal unit As enumDiffUnit) As List(Of DiffDescriptor)
            ' Null input is treated as empty text, so the result lists the whole other text as
            ' inserted or deleted.
            If oldVersion Is Nothing Then oldVersion = ""
            If newVersion Is Nothing Then newVersion = ""
            ' Masking with all drops flag bits that are not units. Top-level calls start with
            ' offsets 0, so reported indexes are positions in the given strings.
            Return DiffText(oldVersion, newVersion, trimSpace, ignoreSpace, ignoreCase, (unit And enumDiffUnit.all), 0, 0)
        End Function

        Private Shared Function DiffText(ByVal oldVersion As String, ByVal newVersion As String, ByVal trimSpace As Boolean, ByVal ignoreSpace As Boolean, ByVal ignoreCase As Boolean, ByVal unit As enumDiffUnit, ByVal offsetA As Integer, ByVal offsetB As Integer) As List(Of DiffDescriptor)
            ' Both texts share one map, so equal keys receive equal codes in A and B. Every nested
            ' pass builds a fresh map.
            Dim map As Dictionary(Of String, Integer) = New Dictionary(Of String, Integer)

            Dim firstDiffUnit As enumDiffUnit = enumDiffUnit.line
            If unit <> enumDiffUnit.none Then
                ' Units are flags, with line as the coarsest bit. Shifting right selects the
                ' coarsest requested unit, for example line before word.
                While (unit And firstDiffUnit) = 0
                    firstDiffUnit = firstDiffUnit >> 1
                End While
                ' The remaining bits are the finer units, which are applied only inside regions
                ' the coarser pass found changed.
                unit = unit Xor firstDiffUnit ' XOR löscht das Bit in unit, wenn es dort definiert ist, sonst wird es gesetzt
                Dim diffCodesA As DiffCodes = GetDiffCodes(oldVersion, map, trimSpace, ignoreSpace, ignoreCase, firstDiffUnit)
                Dim diffCodesB As DiffCodes = GetDiffCodes(newVersion, map, trimSpace, ignoreSpace, ignoreCase, firstDiffUnit)
                map = Nothing

                ' Both search vectors are sized for the full sequences, so the recursive LCS calls
                ' can reuse them for any sub-range.
                Dim maxLength As Integer = diffCodesA.Capacity + diffCodesB.Capacity + 1
                Dim downArray() As Integer = New Integer(2 * maxLength + 1) {}
                Dim upArray() As Integer = New Integer(2 * maxLength + 1) {}

                ' The range covers the sentinel slots. Both sequences hold code 0 there, so the
                ' prefix and suffix stripping in LCS removes them first.
                LCS(diffCodesA, 0, diffCodesA.Capacity, diffCodesB, 0, diffCodesB.Capacity, downArray, upArray)

                ' Runs on both sides because A marks deletions and B marks insertions
                ' independently.
                Optimize(diffCodesA)
                Optimize(diffCodesB)

                Dim result As List(Of DiffDescriptor) = CreateDiffs(diffCodesA, diffCodesB, offsetA, offsetB)

                If unit = enumDiffUnit.none Then
                    Return result
                Else
                    Dim unitDiffs As List(Of DiffDescriptor) = New List(Of DiffDescriptor)
                    For Each diff As DiffDescriptor In result
                        ' Indexes in diff are absolute, so subtracting the current offset gives
                        ' the position inside this substring. Passing diff.FirstIndex down keeps
                        ' nested results absolute. For example, a line change at 40 with a word
                        ' change 5 characters into it is reported at 45. A region with no finer
                        ' difference contributes nothing.
                        unitDiffs.AddRange(DiffText(oldVersion.Substring(diff.FirstIndex - offsetA, diff.DeletedChars), newVersion.Substring(diff.SecondIndex - offsetB, diff.InsertedChars), trimSpace, ignoreSpace, ignoreCase, unit, diff.FirstIndex, diff.SecondIndex))
                    Next
                    Return unitDiffs
                End If
            Else
                ' An empty unit set yields no differences, even when the texts differ.
                Return New List(Of DiffDescriptor)()
            End If
        End Function

        ''' <summary>
        ''' Slides each run of modified units toward the end while the unit leaving the run equals
        ''' the unit after it. The changed content stays the same, but equal runs are reported at a
        ''' consistent position.
        ''' </summary>
        Private Shared Sub Optimize(ByVal diffCodes As DiffCodes)
            Dim startPos As Integer = 0
            While startPos < diffCodes.Capacity
                While startPos < diffCodes.Capacity AndAlso Not diffCodes.Modified(startPos)
                    startPos += 1
                End While
                Dim endPos As Integer = startPos
                While endPos < diffCodes.Capacity AndAlso diffCodes.Modified(endPos)
                    endPos += 1
                End While
                ' startPos is not advanced here, so the next pass re-scans from the same point and
                ' the run can keep sliding by one unit per iteration.
                If endPos < diffCodes.Capacity AndAlso diffCodes.Codes(startPos) = diffCodes.Codes(endPos) Then
                    diffCodes.Modified(startPos) = False
                    diffCodes.Modified(endPos) = True
                Else
                    startPos = endPos
                End If
            End While
        End Sub

        ''' <summary>
        ''' Splits text into units ending at each regex match. Every unit's length includes its
        ''' delimiter, but its key does not.
        ''' </summary>
        Private Shared Function GetDiffCodes(ByVal text As String, ByVal map As Dictionary(Of String, Integer), ByVal trimSpace As Boolean, ByVal ignoreSpace As Boolean, ByVal ignoreCase As Boolean, ByVal unit As enumDiffUnit) As DiffCodes
            If unit = enumDiffUnit.char Then
                Return GetDiffCodes(text, map, trimSpace, ignoreSpace, ignoreCase)
            Else
                Dim regEx As Regex = GetRegEx(unit)
                Dim matchCollection As MatchCollection = regEx.Matches(text)
                ' Starting at map.Count lets B's new keys continue numbering after A's.
                Dim hashCurrent As Integer = map.Count
                Dim offset As Integer = 0
                Dim result As DiffCodes = New DiffCodes(matchCollection.Count + 1)
                For Each match As Match In matchCollection
                    ' For "ab\ncd" split by line, the first unit is offset 0 and length 3, with
                    ' key "ab". As a result, "ab\n" and "ab\r\n" get the same code.
                    Dim key As String = GetKey(text.Substring(offset, match.Index - offset), trimSpace, ignoreSpace, ignoreCase)
                    If map.ContainsKey(key) Then
                        result.Add(map(key), offset, match.Index + match.Length - offset)
                    Else
                        result.Add(hashCurrent, offset, match.Index + match.Length - offset)
                        map.Add(key, hashCurrent)
                        hashCurrent += 1
                    End If
                    offset = match.Index + match.Length
                Next
                ' The text after the last delimiter always becomes a final unit, even when it is
                ' empty.
                Dim lastKey As String = GetKey(text.Substring(offset), trimSpace, ignoreSpace, ignoreCase)
                If map.ContainsKey(lastKey) Then
                    result.Add(map(lastKey), offset, text.Length - offset)
                Else
                    result.Add(hashCurrent, offset, text.Length - offset)
                    map.Add(lastKey, hashCurrent)
                End If
                Return result
            End If
        End Function

        ''' <summary>
        ''' One unit per character, with offset i and length 1.
        ''' </summary>
        Private Shared Function GetDiffCodes(ByVal text As String, ByVal map As Dictionary(Of String, Integer), ByVal trimSpace As Boolean, ByVal ignoreSpace As Boolean, ByVal ignoreCase As Boolean) As DiffCodes
            Dim result As DiffCodes = New DiffCodes(text.Length)
            Dim hashCurrent As Integer = map.Count
            For i As Integer = 0 To text.Length - 1
                ' Whitespace options are forced off here, so only case folding can merge two
                ' characters.
                Dim key As String = GetKey(CStr(text.Chars(i)), False, False, ignoreCase)
                If map.ContainsKey(key) Then
                    result.Add(map(key), i, 1)
                Else
                    result.Add(hashCurrent, i, 1)
                    map.Add(key, hashCurrent)
                    hashCurrent += 1
                End If
            Next
            Return result
        End Function

        ''' <summary>
        ''' Trimming runs before collapsing, so a line made only of whitespace becomes an empty key.
        ''' </summary>
        Private Shared Function GetKey(ByVal raw As String, ByVal trimSpace As Boolean, ByVal ignoreSpace As Boolean, ByVal ignoreCase As Boolean) As String
            If trimSpace Then raw = raw.Trim()
            If ignoreSpace Then raw = Regex.Replace(raw, "\s+", " ")
            Return If(ignoreCase, raw.ToLowerInvariant(), raw)
        End Function

        Private Shared Function GetRegEx(ByVal unit As enumDiffUnit) As Regex
            Select Case unit
                Case enumDiffUnit.line
                    ' Static locals build each regex once and keep it for the life of the process.
                    Static reEOL As Regex = New Regex("\r?\n", RegexOptions.Multiline)
                    Return reEOL
                Case enumDiffUnit.sentence
                    Static reSentence As Regex = New Regex("[\.\!\?]\s*", RegexOptions.Multiline)
                    Return reSentence
                Case enumDiffUnit.word
                    Static reWord As Regex = New Regex("\s+", RegexOptions.Multiline)
                    Return reWord
            End Select
            ' Used for any unit not listed above. The char unit never reaches here, because
            ' GetDiffCodes handles it separately.
            Static reNothing As Regex = New Regex(".", RegexOptions.Multiline)
            Return reNothing
        End Function

        '/// <summary>
        '/// This function is based on the linear space refinement (Hirschberg's
        '/// algorithm) found in:
        '/// "An O(ND) Difference Algorithm and its Variations"
        '/// by Eugene Myers in Algorithmica Vol. 1 No. 2, 1986, pp. 251-266;
        '/// It is similar to the function in Sedgewick's book "Algorithms in C", 
        '/// Addison-Wesley, 1990, p. 302.
        '/// </summary>
        '/// <param name="dataA">The 1st file data, A</param>
        '/// <param name="lowerA">Lower bound of the sequences to use in dataA.</param>
        '/// <param name="upperA">Upper bound of the sequences to use in dataA.</param>
        '/// <param name="dataB">The 2nd file data, B</param>
        '/// <param name="lowerB">Lower bound of the sequences to use in dataB.</param>
        '/// <param name="upperB">Upper bound of the sequences to use in dataB.</param>
        '/// <param name="downVector">A vector for the (0,0) to (x,y) search
        '/// throughout the function. Passed into the function for performance.</param>
        '/// <param name="upVector">A vector for the (u,v) to (N,M) search
        '/// throughout the function. Passed into the function for performance.</param>
        '/// <returns>The SMSRD result.</returns>
        Private Shared Function SMS(ByVal dataA As DiffCodes, ByVal lowerA As Integer, ByVal upperA As Integer, ByVal dataB As DiffCodes, ByVal lowerB As Integer, ByVal upperB As Integer, ByVal downVector() As Integer, ByVal upVector() As Integer) As SMSRD
            Dim ret As SMSRD
            ' This is the offset base for both vectors. It matches maxLength in DiffText, so index
            ' MAX ± (D + 1) stays within the 2 * MAX + 2 slots.
            Dim MAX As Integer = dataA.Capacity + dataB.Capacity + 1

            ' Vorbedingung 
            Dim downK As Integer = lowerA - lowerB ' the k-line to start the forward search
            Dim upK As Integer = upperA - upperB ' the k-line to start the reverse search

            ' The parity of delta decides which pass can first detect an overlap: the forward pass
            ' when it is odd, the reverse pass when it is even.
            Dim delta As Integer = (upperA - lowerA) - (upperB - lowerB)
            Dim oddDelta As Boolean = ((delta And 1) <> 0)

            ' The vectors in the publication accepts negative indexes. the vectors implemented here are 0-based,
            ' and are access using a specific offset: up_offset upVector and down_offset for downVector
            Dim downOffset As Integer = MAX - downK
            Dim upOffset As Integer = MAX - upK

            ' "/" yields a Double and the assignment rounds half to even, so 5 / 2 gives 2 and 7 /
            ' 2 gives 4. With + 1, the bound still reaches the ceiling of half the combined
            ' length.
            Dim MaxD As Integer = ((upperA - lowerA + upperB - lowerB) / 2) + 1
            ' Vorbelegung
            downVector(downOffset + downK + 1) = lowerA
            ' Seeding the neighbouring diagonals makes D = 0 start the forward path at (lowerA,
            ' lowerB) and the reverse path at (upperA, upperB).
            upVector(upOffset + upK - 1) = upperA

            For D As Integer = 0 To MaxD
                ' Extend the forward path.
                For k As Integer = downK - D To downK + D Step 2
                    ' find the only or better starting point
                    Dim x As Integer
                    ' On the lowest diagonal only a down move is possible. Elsewhere, the
                    ' neighbour that reaches further in x is taken.
                    If k = downK - D Then
                        x = downVector(downOffset + k + 1) ' down
                    Else
                        x = downVector(downOffset + k - 1) + 1 ' a step to the right
                        If k < downK + D AndAlso downVector(downOffset + k + 1) >= x Then
                            x = downVector(downOffset + k + 1) ' down
                        End If
                    End If
                    Dim y As Integer = x - k

                    ' find the end of the furthest reaching forward D-path in diagonal k.
                    While x < upperA AndAlso y < upperB AndAlso dataA.Codes(x) = dataB.Codes(y)
                        x += 1
                        y += 1
                    End While
                    downVector(downOffset + k) = x

                    ' overlap ?
                    If oddDelta AndAlso upK - D < k AndAlso k < upK + D Then
                        ' The paths meet when the reverse x on this diagonal is at or before the
                        ' forward x. The forward end point becomes the split.
                        If upVector(upOffset + k) <= downVector(downOffset + k) Then
                            ret.x = downVector(downOffset + k)
                            ret.y = downVector(downOffset + k) - k
                            Return ret
                        End If ' upVector[upOffset + k] <= downVector[downOffset + k]
                    End If ' oddDelta && UpK-D < k && k < UpK+D
                Next k

                ' Extend the reverse path.
                For k As Integer = upK - D To upK + D Step 2
                    ' find the only or better starting point
                    Dim x As Integer
                    If k = upK + D Then
                        x = upVector(upOffset + k - 1) ' up
                    Else
                        x = upVector(upOffset + k + 1) - 1 ' left
                        If k > upK - D AndAlso upVector(upOffset + k - 1) < x Then
                            x = upVector(upOffset + k - 1) ' up
                        End If
                    End If ' k == UpK + D
                    Dim y As Integer = x - k

                    ' Same as the forward snake, but it compares the units before x and y while
                    ' walking back.
                    While x > lowerA AndAlso y > lowerB AndAlso dataA.Codes(x - 1) = dataB.Codes(y - 1)
                        ' diagonal 
                        x -= 1
                        y -= 1 ' 1 point
                    End While
                    upVector(upOffset + k) = x

                    ' overlap ?
                    If Not oddDelta AndAlso downK - D <= k AndAlso k <= downK + D Then
                        If upVector(upOffset + k) <= downVector(downOffset + k) Then
                            ret.x = downVector(downOffset + k)
                            ret.y = downVector(downOffset + k) - k
                            Return ret
                        End If ' upVector[upOffset + k] <= downVector[downOffset + k]
                    End If ' !oddDelta && DownK-D <= k && k <= DownK+D
                Next k
            Next D
            ' Der Algorithmus sollte niemals bis hierhin kommen
            Throw New ApplicationException("the algorithm should never come here.")
        End Function

        '/// <summary>
        '/// This function is from Eugene W. Myers' Longest Common Subsequence
        '/// algorithm, from his paper:
        '/// "An O(ND) Difference Algorithm and its Variations"
        '/// by Eugene Myers in Algorithmica Vol. 1 No. 2, 1986, pp. 251-266;
        '/// The original algorithm was enhanced to detect the middle snake and
        '/// produce a forward and reverse D-path in linear space.
        '/// </summary>
        '/// <param name="dataA">The 1st file data, A</param>
        '/// <param name="lowerA">The lower bound of the sequences to use in dataA.</param>
        '/// <param name="upperA">The upper bound of the sequences to use in dataA.</param>
        '/// <param name="dataB">The 2nd file data, B</param>
        '/// <param name="lowerB">The lower bound of the sequences to use in dataB.</param>
        '/// <param name="upperB">The upper bound of the sequences to use in dataB.</param>
        '/// <param name="downArray">A vector for the (0,0) to (x,y) search
        '/// throughout the function. Passed into the function for performance.</param>
        '/// <param name="upArray">A vector for the (u,v) to (N,M) search
        '/// throughout the function. Passed into the function for performance.</param>
        Private Shared Sub LCS(ByVal dataA As DiffCodes, ByVal lowerA As Integer, ByVal upperA As Integer, ByVal dataB As DiffCodes, ByVal lowerB As Integer, ByVal upperB As Integer, ByVal downArray() As Integer, ByVal upArray() As Integer)
            ' First get some lines of slack for speed
            While lowerA < upperA AndAlso lowerB < upperB AndAlso dataA.Codes(lowerA) = dataB.Codes(lowerB)
                lowerA += 1
                lowerB += 1
            End While

            While lowerA < upperA AndAlso lowerB < upperB AndAlso dataA.Codes(upperA - 1) = dataB.Codes(upperB - 1)
                upperA -= 1
                upperB -= 1
            End While

            ' Once the common ends are stripped, an empty side means the whole other side was
            ' inserted or deleted.
            If lowerA = upperA Then
                ' mark as inserted lines.
                While lowerB < upperB
                    dataB.Modified(lowerB) = True
                    lowerB += 1
                End While
            ElseIf lowerB = upperB Then
                ' mark as deleted lines.
                While lowerA < upperA
                    dataA.Modified(lowerA) = True
                    lowerA += 1
                End While
            Else
                ' Kerngleichung: Find the middle snake and length of an optimal path for A and B
                Dim smsrd As SMSRD = SMS(dataA, lowerA, upperA, dataB, lowerB, upperB, downArray, upArray)

                ' Now divide to closures and continue looking       
                LCS(dataA, lowerA, smsrd.x, dataB, lowerB, smsrd.y, downArray, upArray)
                ' SMS has already returned its point, so both halves can reuse the same vectors
                ' one after the other.
                LCS(dataA, smsrd.x, upperA, dataB, smsrd.y, upperB, downArray, upArray)
            End If ' == UpperB
        End Sub

        '/// <summary>
        '/// Scan the tables of which lines are inserted and deleted, producing an edit script.
        '/// </summary>
        '/// <param name="dataA">A vector with deleted lines in the 1st file.</param>
        '/// <param name="dataB">A vector with inserted lines in the 2nd file.</param>
        '/// <returns>The list of differences.</returns>
        Private Shared Function CreateDiffs(ByVal dataA As DiffCodes, ByVal dataB As DiffCodes, ByVal offsetA As Integer, ByVal offsetB As Integer) As List(Of DiffDescriptor)
            ' Turns the Modified flags into descriptors by walking both sequences in lockstep.
            Dim diffs As List(Of DiffDescriptor) = New List(Of DiffDescriptor)
            ' Index 0 and Capacity - 1 are the sentinels, so the walk covers only real units.
            Dim lineA As Integer = 1
            Dim lineB As Integer = 1
            Dim maxA As Integer = dataA.Capacity - 1
            Dim maxB As Integer = dataB.Capacity - 1

            While lineA < maxA OrElse lineB < maxB
                ' Two unmodified units in step are matched, and the walk advances both.
                If lineA < maxA AndAlso (Not dataA.Modified(lineA)) AndAlso lineB < maxB AndAlso (Not dataB.Modified(lineB)) Then
                    ' equal lines
                    lineA += 1
                    lineB += 1
                Else
                    ' maybe deleted and/or inserted lines
                    Dim nextA As Integer = dataA.Offset(lineA)
                    Dim nextB As Integer = dataB.Offset(lineB)
                    Dim x As Integer = 0
                    Dim y As Integer = 0
                    Dim xu As Integer = 0
                    Dim yu As Integer = 0

                    ' Once B is exhausted, every remaining A unit counts as deleted even if it is
                    ' unmarked. The same holds for B below.
                    While lineA < maxA AndAlso (lineB >= maxB OrElse dataA.Modified(lineA))
                        'while the lines exist in A and not in B and not equal lines
                        x += dataA(lineA)
                        xu += 1
                        lineA += 1
                    End While

                    While lineB < maxB AndAlso (lineA >= maxA OrElse dataB.Modified(lineB))
                        'while the lines exist in B and not in A and not equal lines
                        y += dataB(lineB)
                        yu += 1
                        lineB += 1
                    End While

                    ' Runs made only of zero-length units, such as an empty trailing unit, produce
                    ' no descriptor.
                    If x > 0 OrElse y > 0 Then
                        ' nextA and nextB are the start offsets of the runs, shifted by the
                        ' offsets of the enclosing unit.
                        diffs.Add(New DiffDescriptor(nextA + offsetA, x, xu, nextB + offsetB, y, yu))
                    End If
                End If
            End While
            Return diffs
        End Function

    End Class
End Namespace
