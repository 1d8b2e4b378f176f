' Static validation helpers that record validation errors and warnings, test whether a column is
' protected against editing, convert loose values to Booleans, and build list and query
' descriptors. They also forward message, path, list, message box and firm-row requests to an
' IHost service. InitFields looks up that host lazily from ModelDocument.GeneralServiceProvider on
' the first forwarding call, so the provider must be in place before GetMsg, GetPath, GetList,
' MessageBox or Environment.K000 run. GetMsg passes each host message text through the nested
' FormatIIFProcessor. The processor fills placeholders with arguments, applies format and
' conditional sections, and collapses doubled braces in place inside a single character buffer.
Option Explicit On
Option Strict On

Imports System.Runtime.CompilerServices
Imports System.Windows.Threading
Imports ETWLogging
Imports Microsoft.VisualBasic.CompilerServices
Imports PatConstants
Imports PatConstants.ContextSpecific.List
Imports ObroFen
Imports ObroFen.Collections.Generic
Imports ObroFen.Collections.Specialized
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports PO7DataClassLibrary.BaseTypes.ContextSpecific.List
Imports PO7DataClassLibrary.BaseTypes.P6.K000

Namespace ValidationSupport
    Public Class VlHlp
        Inherits ValidationHelper

        ''' <summary>
        ''' Initializing this shared field calls ColumnInfoCollectionDefinition.LoadDefinitions
        ''' once, as part of the shared field initialization of the class.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()
        ''' <summary>
        ''' Written only by InitFields and read without locking by every forwarding method once it
        ''' is set.
        ''' </summary>
        Private Shared _host As IHost

        Public Shared ReadOnly BerDateConvert As New Lib04.Convert.BerDateConvert

        Private Sub New()
            '(Nur statische Methodenaufrufe)
        End Sub

        ''' <summary>
        ''' Double-checked locking: the outer Nothing test keeps the usual path free of locks, and
        ''' the inner test stops two threads that both saw Nothing from resolving the host twice.
        ''' The lock is taken on the ValidationHelper type object, so any other code locking that
        ''' type competes for it. When no IHost is registered, _host stays Nothing and the exception
        ''' is thrown, so the next call tries again.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Overloads Shared Sub InitFields()
            If _host Is Nothing Then
                SyncLock GetType(ValidationHelper)
                    If _host Is Nothing Then
                        _host = ModelDocument.GeneralServiceProvider?.GetService(Of IHost)()
                        If _host Is Nothing Then
                            Throw New Exception("VlHlp: No service IGeneralCallback!")
                        End If
                        KNNNRequestCollectorFactory = GetOrCreateKNNNRequestCollectorFactory(DirectCast(_host, ObroFen.Interfaces.IHost))

                    End If
                End SyncLock
            End If
        End Sub

        ' ======================================================================================================================================================
        ' Erzeugen von Validierungs-Meldungen
        ' ======================================================================================================================================================
        ''' <summary>
        ''' Hinzufügen einer Fehler- Meldung in der Liste aller Fehler- Meldungen
        ''' </summary>
        ''' <param name="results">Liste, der die Fehlermeldung hinzugefügt wird</param>
        ''' <param name="msg">Text/ID des Meldungstextes ohne Code zur Parametrisierung der Meldung</param>
        ''' <param name="rowIdentifier">Bezeichnung der Zeile</param>
        ''' <param name="column">Bezeichnung der Spalte</param>
        Public Overloads Shared Sub AddError(ByVal results As List(Of ValidationResultStruct), ByVal msg As String, Optional ByVal rowIdentifier As String = Nothing, Optional ByVal column As ModelColumn = Nothing)
            ' The message is logged to the event source first and then appended as an Error entry.
            ' If results is Nothing, the Add call fails after the log entry has already been
            ' written.
            RalsaliaEventSource.Instance.ValidError(msg)
            results.Add(New ValidationResultStruct(enumMessageType.Error, msg, rowIdentifier, column))
        End Sub

        ''' <summary>
        ''' Hinzufügen einer Meldung in der Liste aller Fehler- Meldungen
        ''' </summary>
        ''' <param name="results">Liste, der die Meldung hinzugefügt wird</param>
        ''' <param name="msg">Text/ID des Meldungstextes ohne Code zur Parametrisierung der Meldung</param>
        ''' <param name="rowIdentifier">Bezeichnung der Zeile</param>
        ''' <param name="column">Bezeichnung der Spalte</param>
        Public Shared Sub AddWarning(ByVal results As List(Of ValidationResultStruct), ByVal msg As String, Optional ByVal rowIdentifier As String = Nothing, Optional ByVal column As ModelColumn = Nothing)
            ' Same pattern as AddError, but the entry gets message type Warning.
            RalsaliaEventSource.Instance.ValidWarning(msg)
            results.Add(New ValidationResultStruct(enumMessageType.Warning, msg, rowIdentifier, column))
        End Sub

        ''' <summary>
        ''' Liefert die (immer selbe) Meldung zu einem fehlenden primarykey der übergebenen Tabelle
        ''' </summary>
        ''' <param name="pKeyMissingObject">Bezeichnung des Objekts in dere Tabelle gesucht wird ("Fahrzeug")</param>
        ''' <param name="cpmeIDFieldName">Beschreibende Bezeichnung des Feldes zu dem nach einem Wert gesucht wird</param>
        ''' <param name="cpmeIDContext">Bezeichnung des Kontextes, der den Wert det Suche einschränkt</param>
        Public Overloads Shared Function GetNoDataErrorMsg(ByVal pKeyMissingObject As String, ByVal cpmeIDFieldName As String, ByVal cpmeIDContext As String) As String
            ' The object name goes in unchanged as the first argument, while the field name and
            ' the context are themselves resolved through GetMsg as message ids. An empty field
            ' name passes Nothing instead, which a plain placeholder in the message turns into
            ' empty text.
            Return GetMsg("~~~~~~~~MFNAID", pKeyMissingObject, If(String.IsNullOrEmpty(cpmeIDFieldName), Nothing, GetMsg(cpmeIDFieldName)), GetMsg(cpmeIDContext))
        End Function

        ''' <summary>
        ''' Überprüfung ob die Spalte einer Datenzeile bearbeitet werden darf
        ''' </summary>
        ''' <param name="row">Zeile die zu Überprüfen ist</param>
        ''' <param name="columnName">Name der Spalte, deren Schreibrechte zu Prüfen sind</param>
        ''' <returns>Wahrheitswert ob User setzbarkeit der Zeile gegeben ist</returns>
        <Obsolete("Hinweis: bei Ausführung in einer Schleife sollte vor Schleifenbeginn die Spalte ermittelt und die Überladung mit einer ModelColumn genutzt werden.", False)>
        Public Overloads Shared Function EditAllowed(ByVal row As ModelRow, ByVal columnName As String) As Boolean
            CheckColumnExists(row, columnName)
            ' ColumnConstraints is a bit set, and the column counts as editable exactly when the
            ' Protected bit is clear. For example, constraints holding Protected together with any
            ' other flag give a non-zero And result and therefore False.
            Return ((row.ColumnConstraints(columnName) And enumColumnConstraints.Protected) = 0)
        End Function

        ''' <summary>
        ''' True, wenn die Spalte dieser Datenzeile bearbeitet werden darf
        ''' </summary>
        ''' <param name="row">Zeile die zu Überprüfen ist</param>
        ''' <param name="column">Name der Spalte, deren Schreibrechte zu Prüfen sind</param>
        ''' <returns>Wahrheitswert ob User setzbarkeit der Zeile gegeben ist</returns>
        Public Overloads Shared Function EditAllowed(ByVal row As ModelRow, ByVal column As ModelColumn) As Boolean
            CheckColumnExists(row, column.Name)
            ' Same Protected-bit test, but the column object is handed straight to
            ' ColumnConstraints, as the Obsolete note on the string overload recommends for loops.
            ' A Nothing column fails on column.Name.
            Return ((row.ColumnConstraints(column) And enumColumnConstraints.Protected) = 0)
        End Function

        ''' <param name="row">Zeile auf deren Gültigkeit überprüft werden soll</param>
        ''' <param name="columnName">Name der Spalte, die zu prüfen ist</param>
        Public Overloads Shared Sub CheckColumnExists(ByVal row As ModelRow, ByVal columnName As String)
        End Sub

        ''' <summary>
        ''' Konvertiert einen String zu einem Wahrheitswert. Heißt es empty, wird false zurückgegeben
        ''' </summary>
        ''' <param name="value">Wert, der umgewandelt werden soll</param>
        ''' <returns>Bereits umgeandelter Wert</returns>
        Public Shared Function StringToBoolean(ByVal value As String) As Boolean
            ' Nothing and the empty string both give False without attempting a conversion.
            If String.IsNullOrEmpty(value) Then
                Return False
            Else
                Try
                    ' CBool on a string accepts "True" or "False" in any letter case, as well as
                    ' numeric text, where any non-zero number is True. For example, "1" and "-2"
                    ' give True and "0" gives False. Text that cannot be converted, such as "yes",
                    ' throws, lands in the Catch and gives False.
                    Return CBool(value)
                Catch
                    Return False
                End Try
            End If
        End Function

        ''' <summary>
        ''' Maps a three-state integer code: 0 to False, 1 to True and 2 to an empty Nullable. Any
        ''' other code, such as 3 or -1, throws.
        ''' </summary>
        Public Overloads Shared Function ConvertToBoolean(ByVal iValue As Integer) As Nullable(Of Boolean)
            Select Case iValue
                Case 0
                    Return False
                Case 1
                    Return True
                Case 2
                    ' Returning Nothing from a function typed Nullable(Of Boolean) yields a
                    ' Nullable without a value, not False.
                    Return Nothing
                Case Else
                    Throw New Exception("ConvertToBoolean: Unhandled value " & iValue)
            End Select
        End Function

        ' ======================================================================================================================================================
        ' Ermitteln von Label und Werten eines Kombinationsfeldes/ComboBox
        ' ======================================================================================================================================================
        Public Overloads Shared Function CreateListItemDescriptor(ByVal context As String, ByVal fieldName As String, Optional ByVal dbType As enumDatabaseDataTypes = enumDatabaseDataTypes.Undefined) As Lib04.Query.ListItemDescriptor
            ' The list-field parameters come from a one-entry dictionary that maps TS0 to the
            ' context wrapped as "{A:context}", so context "X1" gives "{A:X1}". The list key
            ' string is passed unchanged, and the column type defaults to Undefined.
            Dim dic = New Dictionary(Of String, String)
            dic.Add("TS0", "{A:" & context & "}")
            Return New Lib04.Query.ListItemDescriptor("37a72c2f1bbe45eca9668ebc86bac52a", GenericListFields.CreateLfldParams(dic), fieldName, dbType)

        End Function

        ''' <summary>
        ''' Field names and column types are paired by index. Fields past the end of dbTypes get
        ''' descriptors without a type, and types past the end of fieldNames are ignored. For
        ''' example, three field names with one type give a typed descriptor for field 0 and untyped
        ''' ones for fields 1 and 2. A Nothing array counts as length zero.
        ''' </summary>
        Public Overloads Shared Function CreateQueryDescriptor(ByVal firm As String, ByVal context As String, ByVal preCondition As String, ByVal fieldNames As String(), ByVal ParamArray dbTypes() As enumDatabaseDataTypes) As Lib04.Query.QueryDescriptor
            Dim dbTypeAnz As Integer = If(dbTypes Is Nothing, 0, dbTypes.Length)
            Dim fieldAnz As Integer = If(fieldNames Is Nothing, 0, fieldNames.Length)
            Dim fields As New List(Of Lib04.Query.ListItemDescriptor)(fieldAnz)
            ' One dictionary serves every field: TS0 stays fixed, while FieldName is overwritten
            ' just before each CreateLfldParams call.
            Dim fldDic = New Dictionary(Of String, String)
            fldDic.Add("TS0", "{A:" & context & "}")
            If dbTypeAnz <> 0 Then
                For i As Integer = 0 To Math.Min(dbTypeAnz, fieldAnz) - 1
                    Dim fld = fieldNames(i)
                    fldDic("FieldName") = fld
                    fields.Add(New Lib04.Query.ListItemDescriptor("37a72c2f1bbe45eca9668ebc86bac52a", GenericListFields.CreateLfldParams(fldDic), fld, dbTypes(i)))
                Next i
            End If
            If fieldAnz > dbTypeAnz Then
                For i As Integer = dbTypeAnz To fieldAnz - 1
                    Dim fld = fieldNames(i)
                    fldDic("FieldName") = fld
                    fields.Add(New Lib04.Query.ListItemDescriptor("37a72c2f1bbe45eca9668ebc86bac52a", GenericListFields.CreateLfldParams(fldDic), fld))
                Next i
            End If
            ' The table expression wraps the context as "{T:context}", in the same style as the
            ' "{A:context}" field parameter, while preCondition is passed on unchanged.
            Return New Lib04.Query.QueryDescriptor(firm, context, Nothing, Nothing, True, fields, "{T:" & context & "}", preCondition, Nothing, False)
        End Function


        Public Overloads Shared Function GetList(ByVal sessionId As String, ByVal firm As String, ByVal context As String, ByVal fieldNames As String(), ByVal preCondition As String) As DataTable
            Dim result As DataTable = Nothing
            ' A query runs only when both firm and preCondition are non-empty. Otherwise the
            ' method returns Nothing without calling the host, so callers must handle a Nothing
            ' table. No dbTypes are passed, so every requested field is untyped.
            If Not String.IsNullOrEmpty(firm) AndAlso Not String.IsNullOrEmpty(preCondition) Then
                result = GetList(sessionId, VlHlp.CreateQueryDescriptor(firm, context, preCondition, fieldNames))
            End If

            Return result
        End Function

        ' ======================================================================================================================================================
        ' Delegieren von allgemeinen Funktionen (Ermitteln von Meldungstext, GetPath, GetList, MessageBox)
        ' ======================================================================================================================================================
        Public Overloads Shared Function GetMsg(ByVal msgId As String, ByVal ParamArray args() As String) As String
            ' The arguments are joined with spaces only for the log entry; the formatter still
            ' receives them as separate values.
            RalsaliaEventSource.Instance.ValidGetMsg(msgId, String.Join(" ", args))
            InitFields()
            Dim msg = _host.GetCPME_("D", msgId)
            ' Only non-empty texts are formatted. An empty or Nothing text from the host is
            ' returned as it is.
            If Not String.IsNullOrEmpty(msg) Then
                ' The string array is passed as the Object ParamArray itself, so placeholder {0}
                ' takes args(0), {1} takes args(1), and so on.
                msg = FormatIIFProcessor.Format(msg, args)
            End If
            Return msg
        End Function

        Public Shared Function GetPath(ByVal sessionId As String, ByVal firm As String, ByVal verzId As String, ByVal container As String, ByVal filename As String) As String
            RalsaliaEventSource.Instance.ValidGetPath(verzId, container, filename)
            InitFields()
            ' All five values reach the host unchanged after the log entry.
            Return _host.GetPath(sessionId, firm, verzId, container, filename)
        End Function

        ''' <summary>
        ''' Liefert die tabellarischen Informationen einer LRT+Query ermittelt anhand der angegebenen Parameter.
        ''' </summary>
        Public Overloads Shared Function GetList(ByVal sessionId As String, ByVal qd As Lib04.Query.QueryDescriptor) As DataTable
            ' The start event may return Nothing, which the Finally checks for. When it is not
            ' Nothing, the Finally logs the elapsed duration whether the host call returns or
            ' throws. qd must not be Nothing, because its properties are read before the Try.
            Dim getEtwLogMethodInfo = RalsaliaEventSource.Instance.ValidGetList(qd.Firm, qd.Context, qd.ListPKey)
            Try
                InitFields()
                Return _host.GetList(sessionId, qd)
            Finally
                If getEtwLogMethodInfo IsNot Nothing Then
                    RalsaliaEventSource.Instance.ValidGetListEnd(CLng(getEtwLogMethodInfo.Duration()))
                End If
            End Try
        End Function

        Public Overloads Shared Function MessageBox(ByVal sessionId As String, ByVal title As String,
                                                         ByVal msg As String, Optional ByVal buttons As MsgBoxStyle = MsgBoxStyle.YesNo,
                                                         Optional ByVal defaultResult As MsgBoxResult = MsgBoxResult.Cancel) As MsgBoxResult
            InitFields()
            ' Both defaults, a Yes/No question and Cancel as the default result, are passed on to
            ' the host, which produces the result.
            Return _host.MessageBox(sessionId, title, msg, buttons, defaultResult)
        End Function


        ''' <summary>
        ''' Caches one K000 row per firm, filled from the host on the first request for that firm.
        ''' </summary>
        Public Class Environment
            ''' <summary>
            ''' Keyed by the firm string exactly as given, so different spellings become separate
            ''' entries. Entries are only ever added, and all access is serialized by locking this
            ''' dictionary.
            ''' </summary>
            Private Shared ReadOnly _k000Collection As New Dictionary(Of String, K000View.K000Table.K000Row)

            Public Shared Function K000(ByVal firm As String) As K000View.K000Table.K000Row
                Dim getEtwLogMethodInfo = RalsaliaEventSource.Instance.ValidGetDocumentRow("P6.K000", "pt")
                Dim row As K000View.K000Table.K000Row = Nothing
                Try
                    SyncLock _k000Collection
                        ' The host call runs inside the lock, so while one firm's row is fetched,
                        ' other callers wait, even those asking for other firms. A Nothing row
                        ' returned by the host is cached too and is not fetched again. A Nothing
                        ' firm makes the lookup throw.
                        If Not _k000Collection.TryGetValue(firm, row) Then
                            InitFields()
                            row = _host.GetK000(firm)
                            _k000Collection(firm) = row
                        End If
                        Return row
                    End SyncLock
                Finally
                    ' The Return leaves the SyncLock before this Finally runs, so the timing is
                    ' logged after the lock has been released.
                    If getEtwLogMethodInfo IsNot Nothing Then
                        RalsaliaEventSource.Instance.ValidGetDocumentRowEnd(CLng(getEtwLogMethodInfo.Duration()))
                    End If
                End Try
            End Function
        End Class

        ''' <summary>
        ''' Verarbeitet IIF-Formatierungsmarkierungen in Meldungstexten
        ''' </summary>
        Public Structure FormatIIFProcessor

            ''' <summary>
            ''' Br and BrVL are the trie states used for format text inside a placeholder. BrVL
            ''' applies while an IIF mode is active and no "|" has been recorded yet; Br applies
            ''' otherwise. BrVL's value of 30 also caps how many restarts Format allows without
            ''' progress.
            ''' </summary>
            Private Const BrVL As Integer = 30
            Private Const Br As Integer = 31

            ''' <summary>
            ''' Argument number, built from the placeholder's digits by Dispatch.
            ''' </summary>
            Private _argIndex As Integer
            ''' <summary>
            ''' Buffer that is edited in place; only the window from _nextCharIndex to _maxCharIndex
            ''' is live output.
            ''' </summary>
            Private _buffer As Char()
            Private _currentCharIndex As Integer
            Private _currentTrieIndex As Integer
            ''' <summary>
            ''' First character of the format or IIF section of the current placeholder, or -1 while
            ''' no such section has been seen.
            ''' </summary>
            Private _formatStartCharIndex As Integer
            ''' <summary>
            ''' -1 means plain formatting; 0 and 1 are the two IIF kinds, set by Dispatch codes 9
            ''' and 8.
            ''' </summary>
            Private _iifMode As Integer
            ''' <summary>
            ''' Furthest position at which a match has been evaluated. It shifts along when the
            ''' buffer is reallocated and decides when _loopCounter is cleared.
            ''' </summary>
            Private _infinityMarker As Integer
            ''' <summary>
            ''' Restarts made since the last evaluation that got past _infinityMarker.
            ''' </summary>
            Private _loopCounter As Integer
            ''' <summary>
            ''' Position of the opening brace of the current candidate; after a replacement it
            ''' points to the text that FindNext scans from.
            ''' </summary>
            Private _matchStartCharIndex As Integer
            Private _maxCharIndex As Integer
            ''' <summary>
            ''' Start of the live output. Characters before it are leftovers from shifting text to
            ''' the right.
            ''' </summary>
            Private _nextCharIndex As Integer
            ''' <summary>
            ''' Nesting counts of single and doubled braces inside the format text, so that their
            ''' closing braces do not end the placeholder.
            ''' </summary>
            Private _openBracesSingle As Integer
            Private _openBracesDouble As Integer
            ''' <summary>
            ''' Positions of the second character of doubled braces whose removal is deferred until
            ''' the current candidate is finished or abandoned.
            ''' </summary>
            Private _pendingEscapeSecondCharIndexes As ArrayBufferStruct(Of Integer)
            ''' <summary>
            ''' Position of the top-level "|" that splits an IIF section into its two parts, or -1.
            ''' </summary>
            Private _verticalLineCharIndex As Integer
            Private ReadOnly _args As Object()


            ''' <summary>
            ''' All edits happen on the char array copy, and scanning starts at the first opening
            ''' brace.
            ''' </summary>
            Private Sub New(ByVal input As String, ByVal indexOfOpenBrace As Integer, ByVal args As Object())
                _args = args
                _buffer = input.ToCharArray()
                _maxCharIndex = _buffer.Length - 1
                Reset(indexOfOpenBrace)
            End Sub

            Public Shared Function Format(ByVal input As String, ByVal ParamArray args As Object()) As String
                Dim result As String
                ' Nothing, empty input and text without any "{" are returned unchanged without
                ' building a processor; for example, "Total: 5" comes back as is.
                Dim indexOfOpenBrace = If(String.IsNullOrEmpty(input), -1, input.IndexOf("{"c))
                If indexOfOpenBrace >= 0 Then
                    result = (New FormatIIFProcessor(input, indexOfOpenBrace, args)).Format()
                Else
                    result = input
                End If
                Return result
            End Function

            ''' <summary>
            ''' Replaces the double brace chars with single ones.
            ''' </summary>
            <MethodImpl(MethodImplOptions.AggressiveInlining)>
            Private Sub CleanUp()
                ' Queued removals are applied in ascending order and the queue is then emptied.
                ' Each removal only shifts text that lies before its own position, so later queued
                ' positions stay valid.
                If _pendingEscapeSecondCharIndexes.Count <> 0 Then
                    For index = 0 To _pendingEscapeSecondCharIndexes.Count - 1
                        CleanUp(_pendingEscapeSecondCharIndexes.Items(index))
                    Next index
                    _pendingEscapeSecondCharIndexes.Count = 0
                End If
            End Sub


            ''' <summary>
            ''' Removes one character of a doubled pair by shifting the live text before it one
            ''' place to the right and advancing _nextCharIndex; the tail never moves. Because both
            ''' characters of the pair are equal, overwriting the first one is enough. Example: with
            ''' live text "a{{b" at 0..3 and secondCharIndex 2, "a" is copied from 0 to 1, giving
            ''' "aa{b" with _nextCharIndex 1, so the output reads "a{b".
            ''' </summary>
            <MethodImpl(MethodImplOptions.AggressiveInlining)>
            Private Sub CleanUp(ByVal secondCharIndex As Integer)
                Dim prevNextCharIndex = _nextCharIndex
                _nextCharIndex += 1
                If secondCharIndex > _nextCharIndex Then
                    Array.Copy(_buffer, prevNextCharIndex, _buffer, _nextCharIndex, secondCharIndex - _nextCharIndex)
                End If
            End Sub

            ''' <summary>
            ''' Ersetzt das aktuelle Match eines IIF zu <paramref name="replacement"/>.
            ''' </summary>
            <MethodImpl(MethodImplOptions.AggressiveInlining)>
            Private Sub CleanUp(ByVal replacement As String)
                Dim replacementLength = If(String.IsNullOrEmpty(replacement), 0, replacement.Length)
                ' The match runs from _matchStartCharIndex through _currentCharIndex inclusive.
                ' The delta is its length minus the replacement length, so a negative delta means
                ' the text grows and a positive one means it shrinks.
                Dim deltaReplacementLengthMatchSourceLength = _currentCharIndex - _matchStartCharIndex + 1 - replacementLength
                If deltaReplacementLengthMatchSourceLength < 0 Then
                    'Kopieren in einen neuen Buffer notwendig
                    Dim newBuffer = New Char(_maxCharIndex - _nextCharIndex - deltaReplacementLengthMatchSourceLength) {}
                    Dim copyCountBeforeCurrentToken = _matchStartCharIndex - _nextCharIndex
                    If copyCountBeforeCurrentToken <> 0 Then
                        Array.Copy(_buffer, _nextCharIndex, newBuffer, 0, copyCountBeforeCurrentToken)
                    End If
                    If _nextCharIndex <> 0 Then
                        _matchStartCharIndex -= _nextCharIndex
                        _infinityMarker -= _nextCharIndex
                        _nextCharIndex = 0
                    End If
                    ' The marker moves forward by the growth; when it marks the end of the match
                    ' just evaluated, it lands on the last character of the replacement.
                    _infinityMarker -= deltaReplacementLengthMatchSourceLength
                    replacement.CopyTo(0, newBuffer, copyCountBeforeCurrentToken, replacementLength)
                    If _maxCharIndex > _currentCharIndex Then
                        Array.Copy(_buffer, _currentCharIndex + 1, newBuffer, copyCountBeforeCurrentToken + replacementLength, _maxCharIndex - _currentCharIndex)
                    End If
                    _buffer = newBuffer
                    _maxCharIndex = newBuffer.Length - 1
                ElseIf deltaReplacementLengthMatchSourceLength > 0 Then
                    'Die zu löschenden Zeichen sind zu ersetzen
                    Dim prevNextCharIndex = _nextCharIndex
                    ' On shrinking, the live prefix is shifted right by the delta instead of
                    ' moving the tail left, so the replacement ends exactly where the match ended.
                    ' Example: with live text "ab{0}c", the match at 2..4 and replacement "X", the
                    ' delta is 2. "ab" moves to 2..3, "X" lands at 4, and the output from index 2
                    ' reads "abXc".
                    _nextCharIndex += deltaReplacementLengthMatchSourceLength
                    If _matchStartCharIndex > prevNextCharIndex Then
                        Array.Copy(_buffer, prevNextCharIndex, _buffer, _nextCharIndex, _matchStartCharIndex - prevNextCharIndex)
                    End If
                    If replacementLength <> 0 Then
                        replacement.CopyTo(0, _buffer, _matchStartCharIndex + deltaReplacementLengthMatchSourceLength, replacementLength)
                    End If
                    ' The match start now points at the replacement, so FindNext scans the
                    ' inserted text again. With an empty replacement it points just past the
                    ' removed text.
                    _matchStartCharIndex += deltaReplacementLengthMatchSourceLength
                Else
                    ' With equal lengths, characters are compared two at a time, and the buffer is
                    ' written only from the first differing pair onward. If anything was written,
                    ' the match start stays put so the new text is rescanned. An unchanged
                    ' replacement moves the match start past itself, so identical text is not
                    ' scanned over and over.
                    Dim counter As Integer = 0
                    Dim replacementCharArr = replacement.ToCharArray()
                    Dim stopIndex = replacementLength - 2
                    Dim replacementCharIndex As Integer
                    Dim bufferCharIndex As Integer
                    While counter <= stopIndex
                        replacementCharIndex = counter
                        bufferCharIndex = replacementCharIndex + _matchStartCharIndex
                        If replacementCharArr(replacementCharIndex) <> _buffer(bufferCharIndex) OrElse replacementCharArr(replacementCharIndex + 1) <> _buffer(bufferCharIndex + 1) Then
                            Array.Copy(replacementCharArr, replacementCharIndex, _buffer, bufferCharIndex, replacementLength - replacementCharIndex)
                            Exit Sub
                        End If
                        counter += 2
                    End While

                    ' With an odd length, the pair loop skips the last character, so it is checked
                    ' on its own.
                    If (replacementLength And 1) = 1 AndAlso replacementCharArr(replacementLength - 1) <> _buffer(replacementLength - 1 + _matchStartCharIndex) Then
                        _buffer(replacementLength - 1 + _matchStartCharIndex) = replacementCharArr(replacementLength - 1)
                        Exit Sub
                    End If
                    _matchStartCharIndex += replacementLength
                End If
            End Sub

            ''' <summary>
            ''' Runs the action tied to a trie entry. Codes 0 and 3 build the argument number from
            ''' digits; for example, "12" first sets 1 and then 1*10+2 = 12. Code 1 removes one
            ''' brace of a doubled pair at the current position. Code 2 evaluates directly, while
            ''' code 4 first checks whether the closing brace belongs to a nested or escaped level.
            ''' Codes 5, 6, 7 and 10 track the format text, nested braces and the "|" split, and
            ''' codes 8 and 9 choose the IIF mode.
            ''' </summary>
            <MethodImpl(MethodImplOptions.AggressiveInlining)>
            Private Sub Dispatch(ByVal codeIdentifier As Integer)
                Select Case codeIdentifier
                    Case 0
                        _argIndex = AscW(_buffer(_currentCharIndex)) - _ascW0
                    Case 1
                        CleanUp(_currentCharIndex)
                    Case 2
                        EvaluateMatch()
                    Case 3
                        _argIndex = _argIndex * 10 + AscW(_buffer(_currentCharIndex)) - _ascW0
                    Case 4
                        TryEvaluateMatch()
                    Case 5
                        If _formatStartCharIndex = -1 Then
                            _formatStartCharIndex = _currentCharIndex
                        End If
                        _openBracesSingle += 1
                        ' A nested "{" opens one more level and returns to the format-text state.
                        _currentTrieIndex = If(_iifMode < 0 OrElse _verticalLineCharIndex >= 0, Br, BrVL)
                    Case 6
                        If _formatStartCharIndex = -1 Then
                            _formatStartCharIndex = _currentCharIndex
                        End If
                        ' Only the first "|" found at nesting level zero becomes the split point;
                        ' later or nested ones stay part of the text.
                        If _openBracesSingle <> 0 OrElse _verticalLineCharIndex <> -1 Then
                            Exit Select
                        End If
                        _verticalLineCharIndex = _currentCharIndex
                    Case 7
                        ' A second "{" right after a nested one turns that level into an escaped
                        ' pair, and one of its braces is queued for removal.
                        _openBracesSingle -= 1
                        _openBracesDouble += 1
                        _pendingEscapeSecondCharIndexes.Add(_currentCharIndex)
                        _currentTrieIndex = If(_iifMode < 0 OrElse _verticalLineCharIndex >= 0, Br, BrVL)
                    Case 8
                        _iifMode = 1
                    Case 9
                        _iifMode = 0
                    Case 10

                        If _formatStartCharIndex = -1 Then
                            _formatStartCharIndex = _currentCharIndex
                        End If
                End Select
            End Sub

            Private Sub EvaluateMatch()
                ' Evaluating beyond the furthest point reached so far counts as progress and
                ' clears the restart counter.
                If _currentCharIndex > _infinityMarker Then
                    _infinityMarker = _currentCharIndex
                    _loopCounter = 0
                End If
                ' Escapes queued inside this match are dropped, because the whole match text is
                ' replaced and those positions no longer apply.
                _pendingEscapeSecondCharIndexes.Count = 0

                Dim thirdChar = _buffer(_matchStartCharIndex + 2)
                ' A match whose third character is n becomes a line break and one whose third
                ' character is t becomes a tab; every other match is an argument placeholder.
                Select Case thirdChar

                    Case "n"c

                        CleanUp(vbCrLf)

                    Case "t"c

                        CleanUp(vbTab)

                    Case Else

                        'Eval
                        Dim value = If(_args IsNot Nothing AndAlso _argIndex < _args.Length, _args(_argIndex), Nothing)
                        Dim useFirstPart As Boolean
                        ' Without a format section, the value is inserted via ToString, and
                        ' Nothing becomes empty text.
                        If _formatStartCharIndex > 0 Then
                            Select Case _iifMode
                                Case -1

                                    ' Plain format: the section text, up to and including the
                                    ' closing brace, is appended to "{0:" and passed to
                                    ' String.Format, so the usual formatting of the value's type
                                    ' and the current culture apply.
                                    CleanUp(String.Format("{0:" & New String(_buffer, _formatStartCharIndex, _currentCharIndex + 1 - _formatStartCharIndex), value))
                                    Exit Sub

                                Case 0
                                    ' Mode 0 picks the first part for Nothing, empty strings,
                                    ' False and numeric zero. For example, "" or 0 picks it, while
                                    ' 5 or "abc" picks the second part.
                                    useFirstPart = value Is Nothing OrElse (TypeOf value Is String AndAlso String.IsNullOrEmpty(CStr(value))) OrElse (TypeOf value Is Boolean AndAlso Not CBool(value)) OrElse (IsNumeric(value) AndAlso CDbl(value) = 0)
                                Case 1
                                    ' Mode 1 picks the first part only for values that are numeric
                                    ' and equal to 1, such as 1 or "1"; 2, Nothing or plain text
                                    ' pick the second part.
                                    useFirstPart = value IsNot Nothing AndAlso IsNumeric(value) AndAlso CDbl(value) = 1
                            End Select
                            If useFirstPart Then
                                'Use first part
                                If _verticalLineCharIndex > 0 Then
                                    ' The first part runs from the section start up to the "|", or
                                    ' up to the closing brace when no "|" was recorded.
                                    CleanUp(New String(_buffer, _formatStartCharIndex, _verticalLineCharIndex - _formatStartCharIndex))
                                Else
                                    CleanUp(New String(_buffer, _formatStartCharIndex, _currentCharIndex - _formatStartCharIndex))
                                End If
                            Else
                                If _verticalLineCharIndex > 0 Then
                                    CleanUp(New String(_buffer, _verticalLineCharIndex + 1, _currentCharIndex - _verticalLineCharIndex - 1))
                                Else
                                    ' Without a "|" there is no second part, so a false condition
                                    ' removes the placeholder entirely.
                                    CleanUp(DirectCast(Nothing, String))
                                End If
                            End If
                        Else

                            CleanUp(value?.ToString())
                        End If

                End Select
            End Sub

            ''' <summary>
            ''' Flushes queued escapes, then scans from _matchStartCharIndex for a "{" and restarts
            ''' the trie there. On the way, doubled closing braces are collapsed: every second "}"
            ''' of a run is removed, any other character breaks the run, and a single "}" stays, so
            ''' "a}}b}" becomes "a}b}". When no "{" is found, both indexes are set to -1 and Format
            ''' stops.
            ''' </summary>
            <MethodImpl(MethodImplOptions.AggressiveInlining)>
            Private Sub FindNext()
                CleanUp()
                _formatStartCharIndex = -1
                Dim matchExpected As Boolean
                For i = _matchStartCharIndex To _maxCharIndex
                    Select Case _buffer(i)
                        Case "{"c
                            Reset(i)
                            Exit Sub
                        Case "}"c
                            'Continue below
                        Case Else
                            matchExpected = False
                            Continue For
                    End Select
                    If matchExpected Then
                        CleanUp(i)
                        matchExpected = False
                    Else
                        matchExpected = True 'Ignore this one
                    End If
                Next
                _currentTrieIndex = -1
                _matchStartCharIndex = -1
            End Sub

            Private Function Format() As String
                Dim stopIndex As Integer
                Dim continueWithNext As Boolean
                ' Each pass steps past the opening brace that Reset left the current index on,
                ' then feeds characters to the trie until the candidate ends with -1. FindNext
                ' then restarts at a brace, unless 30 restarts have happened since the last
                ' evaluation that got past _infinityMarker. In that case the rest of the text is
                ' left as it stands.
                Do
                    continueWithNext = False
                    _currentCharIndex += 1
                    stopIndex = _maxCharIndex
                    While _currentCharIndex <= stopIndex
                        _currentTrieIndex = GetNextTrieIndex()
                        If _currentTrieIndex = -1 Then
                            If _loopCounter < BrVL Then
                                FindNext()
                            End If
                            If _currentTrieIndex = -1 Then
                                Exit Do
                            End If
                            _loopCounter += 1
                            continueWithNext = True
                            Exit While
                        End If
                        'Goto next
                        _currentCharIndex += 1
                    End While
                Loop While continueWithNext
                ' Queued escapes are flushed one last time before the live window is copied out.
                CleanUp()
                Return New String(_buffer, _nextCharIndex, _maxCharIndex - _nextCharIndex + 1)
            End Function

            ''' <summary>
            ''' The children of the current entry are tried in order, and the first one that matches
            ''' wins. Its code runs, and the state then moves to that child if it has children,
            ''' otherwise to the child's ElseTrieIndex. An ElseTrieIndex of -2 keeps
            ''' _currentTrieIndex as the dispatched code left it, which is how codes 4, 5 and 7
            ''' choose the next state themselves. If no child matches, the current entry's
            ''' ElseTrieIndex applies: -2 is resolved to BrVL or Br, that entry's code is
            ''' dispatched, and -1 ends the candidate.
            ''' </summary>
            <MethodImpl(MethodImplOptions.AggressiveInlining)>
            Private Function GetNextTrieIndex() As Integer
                Dim ch = _buffer(_currentCharIndex)
                Dim childIndex = _trie(_currentTrieIndex).FirstChildTrieIndex
                Dim elseTrieIndex As Integer
                While childIndex <= _trie(_currentTrieIndex).LastChildTrieIndex
                    If _trie(childIndex).Match(ch) Then
                        Dispatch(_trie(childIndex).CodeIdentifier)
                        If _trie(childIndex).FirstChildTrieIndex > 0 Then
                            Return childIndex
                        End If

                        elseTrieIndex = _trie(childIndex).ElseTrieIndex
                        Return If(elseTrieIndex <> -2, elseTrieIndex, _currentTrieIndex)
                    End If

                    childIndex += 1
                End While
                elseTrieIndex = _trie(_currentTrieIndex).ElseTrieIndex
                If elseTrieIndex = -2 Then
                    elseTrieIndex = If(_iifMode < 0 OrElse _verticalLineCharIndex >= 0, Br, BrVL)
                End If
                If elseTrieIndex >= 0 Then
                    Dispatch(_trie(elseTrieIndex).CodeIdentifier)
                End If
                Return elseTrieIndex
            End Function

            <MethodImpl(MethodImplOptions.AggressiveInlining)>
            Private Sub Reset(ByVal indexOfOpenBrace As Integer)
                _currentCharIndex = indexOfOpenBrace
                _matchStartCharIndex = indexOfOpenBrace
                _currentTrieIndex = 0
                _iifMode = -1
                _formatStartCharIndex = -1
                _verticalLineCharIndex = -1
                _openBracesDouble = 0
                _openBracesSingle = 0
            End Sub

            Private Sub TryEvaluateMatch()
                ' A "}" ends the placeholder only when no nested or escaped level is open. Inside
                ' an escaped level, a following "}" closes that level and is queued for removal;
                ' inside a single level, the brace just closes that level. Otherwise the match is
                ' evaluated and -1 ends the candidate.
                Dim hasTrailingBrace As Boolean = _currentCharIndex < _maxCharIndex AndAlso _buffer(_currentCharIndex + 1) = "}"c

                If _openBracesDouble <> 0 Then
                    If hasTrailingBrace Then
                        _openBracesDouble -= 1
                        _pendingEscapeSecondCharIndexes.Add(_currentCharIndex + 1)
                        _currentTrieIndex = (If(_iifMode < 0 OrElse _verticalLineCharIndex >= 0, Br, BrVL) + 2)
                        Exit Sub
                    End If
                End If
                If _openBracesSingle <> 0 Then
                    _openBracesSingle -= 1
                    _currentTrieIndex = If(_iifMode < 0 OrElse _verticalLineCharIndex >= 0, Br, BrVL)
                    Exit Sub
                End If
                EvaluateMatch()
                _currentTrieIndex = -1
            End Sub

            ''' <summary>
            ''' One trie node: a character to match, an action code for Dispatch, a fallback state,
            ''' and a contiguous range of child entries in _trie.
            ''' </summary>
            Private Structure Entry
                Private ReadOnly _char As Char
                Public ReadOnly CodeIdentifier, ElseTrieIndex, FirstChildTrieIndex As Integer
                Private ReadOnly _isDigit, _isSpecialChar As Boolean
                Public ReadOnly LastChildTrieIndex As Integer
                Private ReadOnly _lowerChar As Char
                Private ReadOnly _upperChar As Char

                Public Sub New(ByVal ch As Char, ByVal codeId As Integer, ByVal elseIndex As Integer, ByVal firstChildIndex As Integer, ByVal childCount As Integer)
                    ' A digit entry stands for any digit. Other entries keep both case forms of
                    ' their character, and characters whose two forms are equal, such as
                    ' punctuation, space or ChrW(0), are matched exactly.
                    _isDigit = Char.IsDigit(ch)
                    If Not _isDigit Then
                        _lowerChar = Char.ToLowerInvariant(ch)
                        _upperChar = Char.ToUpperInvariant(ch)
                        _isSpecialChar = _lowerChar = _upperChar
                    End If
                    _char = ch
                    ElseTrieIndex = elseIndex
                    FirstChildTrieIndex = firstChildIndex
                    CodeIdentifier = codeId
                    ' A childCount of 0 gives a last index one below the first, for example -1 + 0
                    ' - 1 = -2, so the child loop in GetNextTrieIndex never runs.
                    LastChildTrieIndex = firstChildIndex + childCount - 1
                End Sub

                Public Function Match(ByVal ch As Char) As Boolean
                    If _isSpecialChar Then
                        Return ch = _char
                    End If

                    If _isDigit Then
                        ' Only ASCII 0 to 9 match here, even though Char.IsDigit also accepts
                        ' other Unicode digits during construction.
                        Return ch >= "0"c AndAlso ch <= "9"c
                    End If
                    ' Letters match in either case, so an entry for "I" also accepts "i".
                    Return ch = _char OrElse ch = _lowerChar OrElse ch = _upperChar
                End Function

            End Structure
            ''' <summary>
            ''' The code of "0", subtracted from a digit character to get its value; for example,
            ''' "7" gives 55 - 48 = 7.
            ''' </summary>
            Private Shared ReadOnly _ascW0 As Integer = AscW("0"c)

            ''' <summary>
            ''' Entries refer to each other by array position. Entry 0 is the root state that Reset
            ''' sets, and Br and BrVL name two further states.
            ''' </summary>
            Private Shared ReadOnly _trie As Entry() = New Entry() {New Entry("{"c, -1, -1, 1, 3), New Entry("0"c, 0, 31, 4, 5), New Entry("\"c, -1, -1, 9, 2), New Entry("{"c, 1, -1, -1, 0), New Entry("}"c, 2, -1, -1, 0), New Entry(":"c, -1, 31, 11, 4), New Entry("I"c, -1, 31, 20, 1), New Entry("0"c, 3, 31, 4, 5), New Entry(","c, -1, -1, 15, 2), New Entry("n"c, -1, -1, 4, 1), New Entry("t"c, -1, -1, 4, 1), New Entry("}"c, 4, -2, -1, 0), New Entry("{"c, 5, -2, 19, 1), New Entry("|"c, 6, -2, 11, 2), New Entry("I"c, -1, 31, 20, 1), New Entry("-"c, -1, -1, 16, 1), New Entry("0"c, -1, 31, 16, 3), New Entry(":"c, -1, 31, 11, 4), New Entry("I"c, -1, 31, 20, 1), New Entry("{"c, 7, -2, -1, 0), New Entry("I"c, -1, 31, 21, 1), New Entry("F"c, -1, 31, 22, 2), New Entry("O"c, -1, 31, 24, 1), New Entry("E"c, -1, 31, 27, 1), New Entry("N"c, -1, 31, 25, 1), New Entry("E"c, -1, 31, 26, 1), New Entry(" "c, 8, BrVL, -1, 0), New Entry("M"c, -1, 31, 28, 1), New Entry("P"c, -1, 31, 29, 1), New Entry(" "c, 9, BrVL, -1, 0), New Entry(ChrW(0), 10, BrVL, 11, 3), New Entry(ChrW(0), 10, 31, 11, 2), New Entry(ChrW(0), -1, BrVL, -1, 0), New Entry(ChrW(0), -1, 31, -1, 0)}

        End Structure

    End Class
End Namespace
