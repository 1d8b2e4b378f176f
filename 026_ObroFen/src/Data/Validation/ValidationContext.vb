' Runs a validation pass over a ModelDocument inside the constructor and keeps the state that pass
' builds up. First the document appends lookups to a KNNN collector chosen per document type, and
' EndKNNNCollect hands the results to shared registered handlers. Next, foreign-key requests are
' gathered from the IDDB and VALUEDB columns of referenced tables, and the document adds its own
' direct requests. Each request whose reference id the RequestCollector does not know is then
' reported through OnFailure. The inherited trie doubles as a scratch store keyed by table, row
' and usage ids, holding either integers or slots in an object buffer, and ValidationHelper lazily
' picks the collector factories, preferring ones the host supplies.
Imports System.Globalization
Imports System.Runtime.CompilerServices
Imports Lib04.Invariant

Namespace Data.Validation

    Partial Public NotInheritable Class ValidationContext
        Inherits ObroFen.Collections.Generic.Specialized.Trie(Of Integer)
        Implements ObroFen.Data.Specialized.Interfaces.IValidationContext

        ''' <summary>
        ''' Most UI applications must not use this ctor which is public for better testing and remote validation purposes only.
        ''' </summary>
        Public Sub New(rc As ObroFen.Data.Specialized.Interfaces.IRequestCollector, validationResults As List(Of ValidationResultStruct), document As ObroFen.Data.Specialized.ModelDocument, ci As System.Globalization.CultureInfo, Optional hidden As Boolean = False)

            MyBase.New(0, -1, False)

            Me.Document = document
            ' Uses the cached KNNN collector factory when one is set, otherwise resolves one. The
            ' collector is built for the document's Firm and the id taken from its type's
            ' KNNNRequestAttribute, or Integer.MaxValue when the type has none.
            Me.KNNNRequestCollector = If(ValidationHelper.KNNNRequestCollectorFactory, ValidationHelper.GetOrCreateKNNNRequestCollectorFactory()).Invoke(document.Firm, GetKNNNRequestIdentifier(document.GetType))
            Me.RequestCollector = rc
            Me.ValidationResults = validationResults
            Me.CultureInfo = ci
            Me.Hidden = hidden

            ' Stays False unless BeginValidate sets it. Finally calls EndValidate only when it is
            ' True, so an exception before that point skips EndValidate.
            Dim cMoveOut As Boolean
            Dim ciDocument As ColumnInfoCollection.ContextInfo
            Dim ciTable As ColumnInfoCollection.TableInfo.TableInfoEnumerator

            Dim mTable As ModelTable
            Dim ciColumn As ColumnInfoCollection.ColumnInfo.ColumnInfoEnumerator
            Dim mTableFk As ModelTable
            Dim mColumnFkId As ModelColumn
            Dim mColumnFkIdRow As ModelRow
            Dim mColumnFkValue As ModelColumn
            Dim mColumnFkValueRow As ModelRow

            Try

                document.ValidatePkey(Me)

                ' Order matters: the document appends its KNNN requests and the collector is
                ' sealed before BeginValidate. Handlers run only after BeginValidate, so anything
                ' queued through AddKNNNRequest up to then is dispatched.
                BeginKNNNCollect()
                document.BeginValidate(Me, cMoveOut)

                ' Count is used as a Boolean, so any nonzero count dispatches.
                If _knnnRequests.Count Then
                    EndKNNNCollect()
                End If

                ciDocument = ColumnInfoCollection.Context(document.Context)
                ' Without column info for the document's context there are no FK requests, no
                ' Validate call and no failure reporting.
                If ciDocument IsNot Nothing Then

                    '
                    ' iterate all tables and collect FK-based requests
                    '
                    ciTable = ciDocument.Tables
                    While ciTable.MoveNext
                        mTable = document.Tables(ciTable.Name)
                        If mTable IsNot Nothing Then

                            ' Tables without rows are skipped, so their FK columns raise no
                            ' requests.
                            If mTable._rows.Count Then

                                ciColumn = ciTable.ForeignKeyColumnInfos
                                While ciColumn.MoveNext

                                    ' The referenced table is looked up by the column info's
                                    ' ColumnName.
                                    mTableFk = document.Tables(ciColumn.ColumnName)
                                    If mTableFk IsNot Nothing Then

                                        If ciColumn.SupportsIdFI Then

                                            ' IDDB is taken from the referenced table, or from its
                                            ' NestedIn table when the referenced table lacks it.
                                            ' The loop then walks the rows of whichever table owns
                                            ' the column.
                                            mColumnFkId = If(mTableFk.Columns("IDDB"), If(mTableFk.NestedIn IsNot Nothing, mTableFk.NestedIn.Columns("IDDB"), Nothing))

                                            If mColumnFkId IsNot Nothing Then
                                                For Each mColumnFkIdRow In mColumnFkId.Container._rows
                                                    ' Deleted rows, and rows where this column carries
                                                    ' DataConstraints.Immutable, raise no request.
                                                    If mColumnFkIdRow.State <> System.Data.DataRowState.Deleted AndAlso (mColumnFkIdRow.ColumnConstraints(mColumnFkId) And DataConstraints.Immutable) = 0 Then
                                                        ciColumn.AddForeignKeyRequest(Me, mColumnFkIdRow, mColumnFkIdRow(mColumnFkId), True)
                                                    End If
                                                Next
                                            End If

                                        End If

                                        If ciColumn.SupportsValueFI Then

                                            ' Value lookups read VALUEDB from the referenced table
                                            ' itself only, with no NestedIn fallback.
                                            mColumnFkValue = mTableFk.Columns("VALUEDB")

                                            If mColumnFkValue IsNot Nothing Then
                                                For Each mColumnFkValueRow In mTableFk._rows
                                                    If mColumnFkValueRow.State <> System.Data.DataRowState.Deleted AndAlso (mColumnFkValueRow.ColumnConstraints(mColumnFkValue) And DataConstraints.Immutable) = 0 Then
                                                        ciColumn.AddForeignKeyRequest(Me, mColumnFkValueRow, mColumnFkValueRow(mColumnFkValue), False)
                                                    End If
                                                Next
                                            End If

                                        End If

                                    End If

                                End While

                            End If
                        End If

                    End While

                    '
                    ' collect direct requests
                    '
                    document.Validate(Me)

                    '
                    ' collect request results and invoke the ModelDocument.OnFailure for each failure
                    '
                    For i As Integer = 0 To _requests.Count - 1
                        ' Each stored request is checked only after all requests are in; a
                        ' reference id that RequestCollector does not know counts as a failure.
                        If Not _requests(i).RefIdExists(RequestCollector) Then
                            document.OnFailure(Me, _requests(i))
                        End If
                    Next

                End If

            Finally
                If cMoveOut Then
                    document.EndValidate(Me)
                End If
            End Try

        End Sub

        Public ReadOnly CultureInfo As CultureInfo
        Public ReadOnly Document As ObroFen.Data.Specialized.ModelDocument
        Public ReadOnly Hidden As Boolean
        Public ReadOnly KNNNRequestCollector As KNNN.IKNNNRequestCollector
        ''' <summary>
        ''' Backing store for the Object properties; trie entries hold slot numbers into it.
        ''' </summary>
        Private _objects As ObroFen.Collections.Generic.ArrayBufferStruct(Of Object)
        Public ReadOnly RequestCollector As ObroFen.Data.Specialized.Interfaces.IRequestCollector
        ''' <summary>
        ''' Counts only requests that RequestCollector accepted, not failures recorded locally.
        ''' </summary>
        Public RequestCounter As Integer = 0

        ''' <summary>
        ''' Per-type cache of KNNN request ids, shared by all instances and locked on itself.
        ''' </summary>
        Private Shared ReadOnly _knnnRequestIdentifiers As New Global.System.Collections.Generic.Dictionary(Of Type, Integer)

        ''' <summary>
        ''' Reflection runs once per type, and later calls are dictionary hits. Inherited attributes
        ''' count, and the first one found wins.
        ''' </summary>
        Private Shared Function GetKNNNRequestIdentifier(documentType As Type) As Integer

            Dim identifier As Integer
            Dim attributes As Object()

            SyncLock _knnnRequestIdentifiers

                If Not _knnnRequestIdentifiers.TryGetValue(documentType, identifier) Then

                    attributes = documentType.GetCustomAttributes(GetType(KNNN.KNNNRequestAttribute), True)
                    ' Length is used as a Boolean: nonzero means at least one attribute was found.
                    If attributes IsNot Nothing AndAlso attributes.Length Then

                        identifier = CType(attributes(0), KNNN.KNNNRequestAttribute).Id

                    Else

                        identifier = Integer.MaxValue

                    End If

                    _knnnRequestIdentifiers(documentType) = identifier

                End If

            End SyncLock

            Return identifier

        End Function

        ''' <summary>
        ''' Object slot for a table or a table row. The first trie key is tableId with the sign bit
        ''' set, so these entries never collide with the Value property's keys, which use tableId
        ''' unchanged. For example, tableId 5 gives key -2147483643 here and 5 there; rowId 0
        ''' addresses the table-level entry.
        ''' </summary>
        Default Public Property [Object](tableId As Integer, rowId As Integer) As Object
            Get
                If tableId < 0 Then
                    Throw New ArgumentException("Must not be a negative value.", "tableId")
                End If

                Dim index As Integer
                Dim objectIndex As Integer

                index = TryIndexOfCore(-1, tableId Or Integer.MinValue)
                If index > -1 Then

                    ' rowId is used as a Boolean, so zero stops at the table node.
                    If rowId Then
                        index = TryIndexOfCore(index, rowId)
                        If index < 0 Then
                            Return Nothing
                        End If
                    End If

                    ' The trie value is a slot in _objects; a negative value means the node exists
                    ' but no object was stored there.
                    objectIndex = _entries(index).Value
                    If objectIndex > -1 Then

                        Return _objects.Items(objectIndex)

                    End If

                End If

                Return Nothing

            End Get
            Set(newValue As Object)

                If tableId < 0 Then
                    Throw New ArgumentException("Must not be a negative value.", "tableId")
                End If

                Dim index As Integer
                Dim i As Integer

                ' IndexOfCore's index is used directly as the entry slot, with no not-found branch
                ' like the getter's.
                index = IndexOfCore(-1, tableId Or Integer.MinValue)

                If rowId Then
                    index = IndexOfCore(index, rowId)
                End If

                i = _entries(index).Value
                ' The first store appends the object and records its slot; later stores overwrite
                ' that slot, so the index stays stable.
                If i < 0 Then
                    _entries(index).Value = _objects.Add(newValue)
                Else
                    _objects.Items(i) = newValue
                End If

            End Set
        End Property

        ''' <summary>
        ''' Three-level key of table, row and usage. A nonzero usage forces the row level even when
        ''' rowId is 0, so (3, 0, 7) uses keys [3 with sign bit, 0, 7]. Meanwhile (3, 7, 0) and the
        ''' two-argument (3, 7) share one entry.
        ''' </summary>
        Default Public Property [Object](tableId As Integer, rowId As Integer, usage As Integer) As Object
            Get
                If tableId < 0 Then
                    Throw New ArgumentException("Must not be a negative value.", "tableId")
                End If

                Dim index As Integer
                Dim objectIndex As Integer

                index = TryIndexOfCore(-1, tableId Or Integer.MinValue)
                If index > -1 Then

                    If rowId OrElse usage Then
                        index = TryIndexOfCore(index, rowId)
                        If index < 0 Then
                            Return Nothing
                        End If
                        If usage Then
                            index = TryIndexOfCore(index, usage)
                            If index < 0 Then
                                Return Nothing
                            End If
                        End If
                    End If

                    objectIndex = _entries(index).Value
                    If objectIndex > -1 Then

                        Return _objects.Items(objectIndex)

                    End If

                End If

                Return Nothing

            End Get
            Set(newValue As Object)

                If tableId < 0 Then
                    Throw New ArgumentException("Must not be a negative value.", "tableId")
                End If

                Dim index As Integer
                Dim i As Integer

                index = IndexOfCore(-1, tableId Or Integer.MinValue)
                If rowId OrElse usage Then
                    index = IndexOfCore(index, rowId)
                End If
                If usage Then
                    index = IndexOfCore(index, usage)
                End If

                i = _entries(index).Value
                If i < 0 Then
                    _entries(index).Value = _objects.Add(newValue)
                Else
                    _objects.Items(i) = newValue
                End If

            End Set
        End Property

        ''' <summary>
        ''' Integer counterpart without the sign bit on tableId. The getter returns -1 when any key
        ''' level is missing, otherwise the stored integer.
        ''' </summary>
        Public Property Value(tableId As Integer, rowId As Integer) As Integer
            Get

                If tableId < 0 Then
                    Throw New ArgumentException("Must not be a negative value.", "tableId")
                End If

                Dim index As Integer

                index = TryIndexOfCore(-1, tableId)
                If index > -1 Then
                    If rowId Then
                        index = TryIndexOfCore(index, rowId)
                        If index < 0 Then
                            Return -1
                        End If
                    End If
                    Return _entries(index).Value
                Else
                    Return -1
                End If
            End Get
            Set(newValue As Integer)

                If tableId < 0 Then
                    Throw New ArgumentException("Must not be a negative value.", "tableId")
                End If

                Dim index As Integer

                index = IndexOfCore(-1, tableId)
                If rowId Then
                    index = IndexOfCore(index, rowId)
                End If
                _entries(index).Value = newValue

            End Set
        End Property

        ''' <summary>
        ''' Same key layout as the three-argument Object property, minus the sign bit on tableId.
        ''' </summary>
        Public Property Value(tableId As Integer, rowId As Integer, usage As Integer) As Integer
            Get

                If tableId < 0 Then
                    Throw New ArgumentException("Must not be a negative value.", "tableId")
                End If

                Dim index As Integer

                index = TryIndexOfCore(-1, tableId)
                If index > -1 Then
                    If rowId OrElse usage Then
                        index = TryIndexOfCore(index, rowId)
                        If index < 0 Then
                            Return -1
                        End If
                        If usage Then
                            index = TryIndexOfCore(index, usage)
                            If index < 0 Then
                                Return -1
                            End If
                        End If
                    End If
                    Return _entries(index).Value
                Else
                    Return -1
                End If

            End Get
            Set(newValue As Integer)

                If tableId < 0 Then
                    Throw New ArgumentException("Must not be a negative value.", "tableId")
                End If

                Dim index As Integer

                index = IndexOfCore(-1, tableId)
                If rowId OrElse usage Then
                    index = IndexOfCore(index, rowId)
                End If
                If usage Then
                    index = IndexOfCore(index, usage)
                End If
                _entries(index).Value = newValue

            End Set
        End Property

        ''' <summary>
        ''' Picks the id or value lookup code from the column info and skips blank codes, codes
        ''' starting with '{', and NONE. A non-negative result from RequestCollector is stored in
        ''' the Request and counted. A negative result records a Request without it, unless Hidden
        ''' is set.
        ''' </summary>
        Public Sub AddRequest(rowBL As ModelRow, columnInfo As ColumnInfoCollection.ColumnInfo, refId As String, isIdFI As Boolean) Implements ObroFen.Data.Specialized.Interfaces.IValidationContext.AddRequest

            Dim result As Integer
            Dim fic As String

            If isIdFI Then
                fic = columnInfo.IdFIC
            Else
                fic = columnInfo.ValueFIC
            End If

            If Not String.IsNullOrWhiteSpace(fic) AndAlso fic.Chars(0) <> "{"c AndAlso fic <> "NONE" Then

                result = RequestCollector.AddRequest(fic, refId)

                If result >= 0 Then ' request successfully added
                    RequestCounter += 1
                    _requests.Add(New Request(rowBL, columnInfo, isIdFI, result))

                ElseIf Not Hidden Then

                    ' Empty reference: only value lookups whose column asks for an error on empty
                    ' are recorded, with True as the last argument.
                    If String.IsNullOrEmpty(refId) Then

                        If Not isIdFI AndAlso columnInfo.ErrorModeIfEmpty Then
                            _requests.Add(New Request(rowBL, columnInfo, False, True))
                        End If

                    Else

                        ' Non-empty reference with a negative result: id lookups are always
                        ' recorded, and value lookups only with ErrorModeIfNotEmpty.
                        If isIdFI OrElse columnInfo.ErrorModeIfNotEmpty Then
                            _requests.Add(New Request(rowBL, columnInfo, isIdFI, False))
                        End If

                    End If

                End If

            End If

        End Sub

        ''' <summary>
        ''' Looks up a value through an id. It uses the id column's IdFIC and IdQMode, or its
        ''' ValueFIC and ValueQMode when IdFIC is empty, together with the value column's
        ''' ValueIndFIGalbetoColFunc. Each Request is recorded against the value column as a value
        ''' lookup.
        ''' </summary>
        Public Sub AddRequestIndirect(rowBL As ModelRow, ciId As ColumnInfoCollection.ColumnInfo, id As String, ciValue As ColumnInfoCollection.ColumnInfo, value As String) Implements ObroFen.Data.Specialized.Interfaces.IValidationContext.AddRequestIndirect

            Dim result As Integer

            If String.IsNullOrEmpty(ciId.IdFIC) Then
                result = RequestCollector.AddRequestIndirect(ciId.ValueFIC, ciId.ValueQMode, id, ciValue.ValueIndFIGalbetoColFunc, value)
            Else
                result = RequestCollector.AddRequestIndirect(ciId.IdFIC, ciId.IdQMode, id, ciValue.ValueIndFIGalbetoColFunc, value)
            End If

            If result >= 0 Then ' request successfully added
                RequestCounter += 1
                _requests.Add(New Request(rowBL, ciValue, False, result))

            ElseIf Not Hidden Then

                If String.IsNullOrEmpty(value) Then

                    ' An empty value counts as an error only when an id was given; with both empty
                    ' nothing is recorded.
                    If Not String.IsNullOrEmpty(id) AndAlso ciValue.ErrorModeIfEmpty Then
                        _requests.Add(New Request(rowBL, ciValue, False, True))
                    End If

                Else

                    If ciValue.ErrorModeIfNotEmpty Then
                        _requests.Add(New Request(rowBL, ciValue, False, False))
                    End If

                End If

            End If

        End Sub

        ''' <summary>
        ''' Deferred: RefIdExists is evaluated again against RequestCollector on each enumeration,
        ''' unlike the single OnFailure pass in the constructor.
        ''' </summary>
        Public Iterator Function GetFailures() As System.Collections.Generic.IEnumerable(Of Request) Implements ObroFen.Data.Specialized.Interfaces.IValidationContext.GetFailures

            For Each item As Request In _requests
                If Not item.RefIdExists(RequestCollector) Then
                    Yield item
                End If
            Next

        End Function

        ''' <summary>
        ''' Only queues the request; EndKNNNCollect later calls handler onKNNNReceivedHandlerId with
        ''' the row and state.
        ''' </summary>
        Public Sub AddKNNNRequest(row As ModelRow, knnnRequestId As Integer, onKNNNReceivedHandlerId As Integer, invokeRequired As Boolean, state As Object)
            _knnnRequests.Add(New KNNNRequest(row, knnnRequestId, onKNNNReceivedHandlerId, invokeRequired, state))
        End Sub

        ''' <summary>
        ''' The returned id is the handler's index in the shared list, and KNNN requests carry it to
        ''' select their handler. The locRM instance serves as the lock.
        ''' </summary>
        Public Shared Function AddKNNNReceivedHandler(handler As OnKNNNReceivedHandler) As Integer

            SyncLock locRM
                AddKNNNReceivedHandler = _onKNNNRequestReceivedHandler.Count
                _onKNNNRequestReceivedHandler.Add(handler)
            End SyncLock

        End Function

        ''' <summary>
        ''' Lets the document append its KNNN requests, then seals the collector.
        ''' </summary>
        Private Sub BeginKNNNCollect()
            Document.AppendRequests(Me, KNNNRequestCollector)
            KNNNRequestCollector.Seal()
        End Sub

        ''' <summary>
        ''' Dispatches each queued KNNN request to its handler. Register's low 31 bits select the
        ''' collector result, and the sign bit forces the call even when that result is Nothing.
        ''' </summary>
        Private Sub EndKNNNCollect()

            Dim requests() As KNNNRequest
            Dim handlers() As OnKNNNReceivedHandler
            Dim tmp As Integer
            Dim result() As Object
            Dim count As Integer
            Dim i As Integer

            ' The loop is bounded by the queue's Count, not by the length of the Items array.
            requests = _knnnRequests.Items
            handlers = _onKNNNRequestReceivedHandler.Items
            count = _knnnRequests.Count - 1
            For i = 0 To count
                tmp = requests(i).Register And Integer.MaxValue
                ' All 31 low bits set means no collector slot, so the handler gets Nothing for row
                ' and result and -1 as the slot. Register = -1 lands here, since -1 And
                ' Integer.MaxValue = 2147483647.
                If tmp = Integer.MaxValue Then
                    handlers(requests(i).OnKNNNReceivedHandlerId).Invoke(Me, Nothing, Nothing, -1, requests(i).State)
                Else
                    result = KNNNRequestCollector(tmp)
                    ' Example: Register = -2147483643 (sign bit plus 5) reads slot 5 and calls the
                    ' handler even if that slot is Nothing. Register = 5 calls it only when slot 5
                    ' holds a result.
                    If result IsNot Nothing OrElse requests(i).Register < 0 Then
                        handlers(requests(i).OnKNNNReceivedHandlerId).Invoke(Me, requests(i).Row, result, tmp, requests(i).State)
                    End If
                End If
            Next

        End Sub

        ''' <summary>
        ''' Also serves as the lock object for the shared handler registry.
        ''' </summary>
        Friend Shared ReadOnly locRM As New System.Resources.ResourceManager("ObroFen.Validation", GetType(ValidationContext).Assembly)

    End Class

    Public Class ValidationHelper

        Public Shared DocumentHidden As Boolean

        ''' <summary>
        ''' This property should not use by external libraries.
        ''' </summary>
        Protected Friend Shared KNNNRequestCollectorFactory As KNNNRequestCollectorFactory

        ''' <summary>
        ''' This property should not use by external libraries.
        ''' </summary>
        Protected Friend Shared RequestCollectorFactory As RequestCollectorFactory

        ''' <summary>
        ''' Double-checked lazy creation. The host is resolved outside the lock, from the argument
        ''' or from GeneralServiceProvider when one exists. Under a type-wide lock the field is
        ''' checked again, so concurrent callers keep the first factory set. The host's factory
        ''' wins; otherwise KNNN.KNNNRequestCollectorFactory.CreateRequestCollector is wrapped.
        ''' </summary>
        Protected Friend Shared Function GetOrCreateKNNNRequestCollectorFactory(Optional host As ObroFen.Interfaces.IHost = Nothing) As KNNNRequestCollectorFactory

            If KNNNRequestCollectorFactory Is Nothing Then

                If host Is Nothing Then
                    host = ObroFen.Data.Specialized.ModelDocument.GeneralServiceProvider?.GetService(Of ObroFen.Interfaces.IHost)()
                End If

                SyncLock GetType(ValidationHelper)

                    If ValidationHelper.KNNNRequestCollectorFactory Is Nothing Then

                        Dim factory As KNNNRequestCollectorFactory = If(host Is Nothing, Nothing, host.GetKNNNRequestCollectorFactory())
                        If factory Is Nothing Then

                            factory = New KNNNRequestCollectorFactory(AddressOf KNNN.KNNNRequestCollectorFactory.CreateRequestCollector)

                        End If
                        ValidationHelper.KNNNRequestCollectorFactory = factory

                    End If

                End SyncLock

            End If

            Return KNNNRequestCollectorFactory

        End Function

        ''' <summary>
        ''' Same pattern for the plain request collector factory, sharing the
        ''' GetType(ValidationHelper) lock with the KNNN variant.
        ''' </summary>
        Protected Friend Shared Function GetOrCreateRequestCollectorFactory(Optional host As ObroFen.Interfaces.IHost = Nothing) As RequestCollectorFactory

            If RequestCollectorFactory Is Nothing Then

                If host Is Nothing Then
                    host = ObroFen.Data.Specialized.ModelDocument.GeneralServiceProvider?.GetService(Of ObroFen.Interfaces.IHost)()
                End If

                SyncLock GetType(ValidationHelper)

                    If ValidationHelper.RequestCollectorFactory Is Nothing Then

                        Dim factory As RequestCollectorFactory = If(host Is Nothing, Nothing, host.GetRequestCollectorFactory())
                        If factory Is Nothing Then

                            factory = New RequestCollectorFactory(AddressOf KNNN.RequestCollectorFactory.CreateRequestCollector)

                        End If
                        ValidationHelper.RequestCollectorFactory = factory

                    End If

                End SyncLock

            End If

            Return RequestCollectorFactory

        End Function

    End Class

End Namespace
