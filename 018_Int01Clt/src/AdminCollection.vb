' Keeps three collections used by the client. AdminCollection holds IAdmin objects behind one lock
' and finds an admin by firm and context. Its GetOrCreateAdmin lets one caller per firm and
' context run the creation delegate while the other callers for that pair wait on event handles
' and then look again. GenericDocumentList wraps an array of documents as a cursor that raises
' CurrentChanged on moves, counts model document Loaded events and can sort the documents by
' fields of their main rows once loading is done. DocumentCollection is a locked list of documents
' that refuses duplicates and can be searched by original primary key.
#Region " Imports "


Imports System.Threading

Imports ObroFen.Collections
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.PO7Utility
Imports Lib02.Communication
#End Region

Public Class AdminCollection
    Inherits CollectionBase

#Region " Fields "

    ''' <summary>
    ''' Serves both as the lock for every list access in this class and as the store of waiter lists
    ''' per firm and context; a node whose Value is not Nothing marks a creation in progress for
    ''' that pair.
    ''' </summary>
    Private ReadOnly _ewhs As New Tree(Of String, List(Of EventWaitHandle))(False)

#End Region

    Public Sub Add(ByVal adm As IAdmin)
        ' Admins that are Nothing or carry an initialization error message are dropped without
        ' notice, and no duplicate check is made.
        If adm Is Nothing OrElse Not String.IsNullOrEmpty(adm.LastInitializationErrorMessage) Then Return
        ' Only include admins that are properly initialized
        SyncLock _ewhs
            List.Add(adm)
        End SyncLock
    End Sub


    Public Sub Remove(ByVal adm As IAdmin)
        SyncLock _ewhs
            Dim idx = List.IndexOf(adm)
            ' Removing an admin that is not in the list does nothing.
            If 0 <= idx Then List.RemoveAt(idx)
        End SyncLock
    End Sub


    Default Public Property Item(ByVal idx As Integer) As IAdmin
        Get
            SyncLock _ewhs
                ' An index at or past Count yields Nothing instead of throwing; a negative index
                ' is not checked here and goes to the underlying list.
                If idx < List.Count Then Return DirectCast(List(idx), IAdmin)
            End SyncLock

            Return Nothing
        End Get

        Set(ByVal value As IAdmin)
            SyncLock _ewhs
                ' Unlike Add, the setter stores any value, including Nothing or an admin with an
                ' initialization error.
                List(idx) = value
            End SyncLock
        End Set
    End Property

    Public Function GetAdmin(ByVal firm As String, ByVal context As String) As IAdmin
        Dim count As Integer

        SyncLock _ewhs
            ' The passed firm is used only when GetLoginFirm finds no login firm. For example,
            ' with login firm "A" and argument "B", only admins of firm "A" match; the first match
            ' in list order is returned.
            firm = GetLoginFirm(firm)

            For count = 0 To List.Count - 1
                Dim adm As IAdmin = DirectCast(List(count), IAdmin)

                If adm.Context = context AndAlso adm.Firm = firm Then Return adm
            Next count
        End SyncLock

        Return Nothing
    End Function

    Public Function GetOrCreateAdmin(ByVal firm As String, ByVal context As String, _
                                ByVal fnCreateAdmin As Func(Of String, String, Boolean, IAdmin), _
                                Optional ByVal bInitContextByServer As Boolean = True) As IAdmin
        Dim adm As IAdmin = Nothing

        ' On the thread with managed id 1, a plain lookup is tried first; on a miss, the whole
        ' call is rerun through RunOnThreadPool and this thread blocks until that call ends.
        If Thread.CurrentThread.ManagedThreadId = 1 Then
            adm = GetAdmin(firm, context)
            If Not adm Is Nothing Then Return adm

            Using ewh = New EventWaitHandle(False, EventResetMode.AutoReset)
                RunOnThreadPool(Sub()
                                    Try
                                        ' Exceptions from the pooled call are swallowed, so the
                                        ' blocked caller gets Nothing instead of an error.
                                        adm = GetOrCreateAdmin(firm, context, fnCreateAdmin, bInitContextByServer)
                                    Catch
                                    Finally
                                        ewh.Set()
                                    End Try
                                End Sub)
                ' The Finally above always sets the handle, so this wait ends even when creation
                ' fails, and adm is read only after the lambda has assigned it.
                ewh.WaitOne()
                Return adm
            End Using
        End If

        firm = GetLoginFirm(firm)

        ' Each pass either makes this caller the creator, when no waiter list exists, or adds an
        ' auto-reset handle and waits. A waiter then loops and checks the list again. If
        ' fnCreateAdmin returns Nothing, the creator loops and tries again.
        While adm Is Nothing
            Dim node = _ewhs.Child(firm, context)
            Dim waiters As List(Of EventWaitHandle) = Nothing
            Dim ewh As EventWaitHandle = Nothing
            Try
                SyncLock _ewhs
                    If node.Value Is Nothing Then
                        ' The list is checked again under the lock because another creator may
                        ' have finished between passes.
                        adm = GetAdmin(firm, context)
                        If Not adm Is Nothing Then Return adm
                        waiters = New List(Of EventWaitHandle)
                        node.Value = waiters
                    Else
                        ewh = New EventWaitHandle(False, EventResetMode.AutoReset)
                        node.Value.Add(ewh)
                    End If
                End SyncLock

                If ewh Is Nothing Then
                    ' Creation runs outside the lock, so lookups and creations for other firm and
                    ' context pairs are not blocked meanwhile.
                    adm = fnCreateAdmin(firm, context, bInitContextByServer)
                Else
                    ewh.WaitOne()
                End If
            Finally
                ' A waiter only unregisters and disposes its own handle; if the creator has
                ' already cleared node.Value, there is nothing to remove.
                If Not ewh Is Nothing Then
                    SyncLock _ewhs
                        If Not node.Value Is Nothing Then node.Value.Remove(ewh)
                    End SyncLock
                    ewh.Dispose()
                ElseIf Not waiters Is Nothing AndAlso waiters Is node.Value Then
                    SyncLock _ewhs
                        node.Value = Nothing
                    End SyncLock
                    ' Handles are set after the lock is released, and a failing Set is ignored so
                    ' the remaining waiters are still woken.
                    For i As Integer = 0 To waiters.Count - 1
                        Try
                            waiters(i).Set()
                        Catch
                        End Try
                    Next
                End If
            End Try
        End While

        Return adm
    End Function

    ' To Overwrite in Customer Assemblies
    Public Overridable Function GetLoginFirm(ByVal fallbackFirm As String) As String
        Dim firm As String
        ' Either a missing connection or a missing login identity gives Nothing here, which, like
        ' an empty firm, falls back to the argument.
        firm = ServerConnection.CurrentServerConnection?.LoginIdentity?.Firm
        If String.IsNullOrEmpty(firm) Then firm = fallbackFirm
        Return firm
    End Function

    Public Function ToArray() As Array
        ' With Count zero the upper bound is -1, which gives an empty array.
        Dim admins(Count - 1) As IAdmin
        List.CopyTo(admins, 0)
        Return admins
    End Function
End Class


Public Class GenericDocumentList(Of TGenericDoc As IDataDocument, TModelRowView As ModelRowBase)
    Implements Global.System.Collections.IEnumerable

    ''' <summary>
    ''' Orders rows by a list of specs such as "Name" or "Date DESC". Equal values move on to the
    ''' next spec, and any second word other than DESC, in any case, means ascending. For example,
    ''' with {"Name","Date DESC"}, two rows named "X" are ordered by Date, latest first.
    ''' </summary>
    Private Class SortComparer
        Implements IComparer(Of ModelRowView)

        Private _orderFields As List(Of String)

        Public Sub New(ByVal orderFields As String())
            _orderFields = orderFields.ToList()
        End Sub

        Private Function InternalCompare(ByVal x As ModelRowView, ByVal y As ModelRowView, ByVal fieldIndex As Integer) As Integer
            ' Once every field has tied, the rows count as equal.
            If fieldIndex > _orderFields.Count - 1 Then Return 0

            Dim fldName As String = _orderFields(fieldIndex)
            Dim sort As Integer = 1

            Dim parts() As String = fldName.Split(New Char() {" "c})
            fldName = parts(0)
            If parts.Length > 1 Then sort = If(parts(1).ToUpper() = "DESC", -1, 1)

            If x(fldName) = y(fldName) Then
                Return InternalCompare(x, y, fieldIndex + 1)
            ElseIf x(fldName) < y(fldName) Then
                Return -1 * sort
            Else
                Return 1 * sort
            End If
        End Function

        Public Function Compare(ByVal x As ModelRowView, ByVal y As ModelRowView) As Integer Implements IComparer(Of ModelRowView).Compare
            Return InternalCompare(x, y, 0)
        End Function
    End Class

    Private _list As List(Of IDocument)
    Private _listPosition As Integer = -1
    Private _loadedModelDocuments As Integer = 0
    Private _allLoaded As Boolean = False

    Public Event ModelDocumentLoaded As ModelDocumentLoadedEventHandler

    Public Event AllModelDocumentsLoaded As AllModelDocumentsLoadedEventHandler

    Public Delegate Sub AllModelDocumentsLoadedEventHandler(ByVal sender As Object, ByVal e As List(Of IDocument))

    Public Delegate Sub ModelDocumentLoadedEventHandler(ByVal sender As Object, ByVal e As ModelDocument.LoadEventArgs(Of ModelDocument))

    Public Event CurrentChanged As CurrentChangedEventHandler
    Public Delegate Sub CurrentChangedEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Sub New(ByVal document As IDocument, ByVal ParamArray orderFields As String())
        Me.New({CType(document, IModelDocumentProvider)}, orderFields)
    End Sub

    Public Sub New(ByVal documentList As IDocument(), ByVal ParamArray orderFields As String())
        ' An empty array leaves _list as Nothing, so BOF and EOF are both True and Current is
        ' Nothing.
        If documentList.Length <= 0 Then Return
        Me._list = documentList.ToList

        Me.ListPosition = 0
        _loadedModelDocuments = 0

        For Each doc As IDocument In Me._list
            Dim md = CType(doc, IModelDocumentProvider).GetModelDocument
            If Not md Is Nothing Then
                ' Each handler is attached once and removed in ModelDocumentLoadedHandler after
                ' its first Loaded event.
                AddHandler md.Loaded, AddressOf Me.ModelDocumentLoadedHandler
            End If
        Next

        ' Sorting first waits for loading, because the sort keys are the main rows of the model
        ' documents, which GetModelRowView gives as Nothing while no MainView exists.
        If Not (orderFields Is Nothing OrElse orderFields.Length <= 0) Then
            WaitForAllLoaded()
            Me._list = Me._list.OrderBy(Function(item) GetModelRowView(CType(item, TGenericDoc)), New SortComparer(orderFields)).ToList
        End If
    End Sub

    Private Function GetModelRowView(ByVal item As TGenericDoc) As ModelRowView
        If TypeOf item Is IModelDocumentProvider Then
            Dim md = CType(item, IModelDocumentProvider).GetModelDocument()

            If Not md.MainView Is Nothing Then
                Return md.MainView.MainRow
            End If
        End If

        Return Nothing
    End Function

    Private Property ListPosition() As Integer
        Get
            Return Me._listPosition
        End Get

        Set(ByVal Value As Integer)
            ' CurrentChanged is raised on every assignment, even when the value does not change.
            Me._listPosition = Value

            RaiseEvent CurrentChanged(Me, New System.EventArgs)
        End Set
    End Property


    Public ReadOnly Property EOF() As Boolean
        Get
            ' EOF means the position is exactly Count, which is one past the last item after
            ' MoveNext.
            Return (Me._list Is Nothing) OrElse (Me.ListPosition = Me._list.Count)
        End Get
    End Property


    Public ReadOnly Property BOF() As Boolean
        Get
            Return (Me._list Is Nothing) OrElse (Me.ListPosition < 0)
        End Get
    End Property

    Public Overloads Sub MoveNext()
        If Not Me._list Is Nothing Then
            If Me._list.Count > 0 Then
                ' There is no bound check: the position can move past Count or below -1, and
                ' Current returns Nothing outside 0 to Count - 1.
                Me.ListPosition += 1
            End If
        End If
    End Sub

    Public Overloads Sub MovePrevious()
        If Not Me._list Is Nothing Then
            If Me._list.Count > 0 Then
                Me.ListPosition -= 1
            End If
        End If
    End Sub

    Public Overloads Sub MoveFirst()
        If Not Me._list Is Nothing Then
            If Me._list.Count > 0 Then
                Me.ListPosition = 0
            End If
        End If
    End Sub

    Public Overloads Sub MoveLast()
        If Not Me._list Is Nothing Then
            If Me._list.Count > 0 Then
                Me.ListPosition = Me._list.Count - 1
            End If
        End If
    End Sub

    Public Sub WaitForAllLoaded()
        Dim tBegin As DateTime = Now

        ' Pumps messages through the first document's admin view provider until every document has
        ' reported loaded or 30 seconds pass. A timeout returns without error.
        While Not _allLoaded AndAlso (Now.Subtract(tBegin).TotalSeconds < 30)
            If _list.Count > 0 Then
                _list.Item(0).Admin.ViewProvider.PumpMessages(-1)
            Else
                Threading.Thread.Sleep(10)
            End If
            Application.DoEvents()
        End While
    End Sub

    Private Sub ModelDocumentLoadedHandler(ByVal sender As Object, ByVal e As ModelDocument.LoadEventArgs(Of ModelDocument))
        _loadedModelDocuments += 1
        RaiseEvent ModelDocumentLoaded(Me, e)

        ' _allLoaded becomes True only when the number of Loaded events equals the list size, so
        ' an entry without a model document keeps it False.
        If _loadedModelDocuments = _list.Count Then
            _allLoaded = True
            RaiseEvent AllModelDocumentsLoaded(Me, _list)
        End If

        ' remove the handler after the first invocation
        RemoveHandler e.Data.Loaded, AddressOf Me.ModelDocumentLoadedHandler
    End Sub

    Public ReadOnly Property CurrentModelDocument(Optional ByVal waitForLoaded As Boolean = False) As ModelDocument
        Get
            If Me.Current Is Nothing Then Return Nothing

            Dim md = CType(Me.Current, IModelDocumentProvider).GetModelDocument()

            If waitForLoaded Then
                Dim sw = New Stopwatch
                sw.Start()
                ' Waits at most 15 seconds while pumping messages and then returns the model
                ' document whether or not it has loaded.
                While ((Not md.IsLoaded) AndAlso (sw.ElapsedMilliseconds < 15000))
                    If _list.Count > 0 Then
                        _list.Item(0).Admin.ViewProvider.PumpMessages(-1)
                    Else
                        Threading.Thread.Sleep(10)
                    End If
                End While
            End If

            Return md
        End Get
    End Property

    Public ReadOnly Property Current() As IDataDocument
        Get
            If (Not _list Is Nothing) AndAlso (Me.ListPosition < _list.Count) AndAlso (Me.ListPosition >= 0) Then
                Return _list.Item(Me.ListPosition)
            End If

            Return Nothing
        End Get
    End Property

    Public ReadOnly Property CurrentMainRow(Optional ByVal waitForLoaded As Boolean = False) As TModelRowView
        Get
            ' These checks read CurrentModelDocument without waiting; only the final read passes
            ' waitForLoaded, so MainView must already exist before any wait happens.
            If Not CurrentModelDocument Is Nothing AndAlso Not CurrentModelDocument.MainView Is Nothing Then
                Return CType(CurrentModelDocument(waitForLoaded).MainView.MainRow, TModelRowView)
            Else
                Return Nothing
            End If
        End Get
    End Property

    Public Function ToList() As List(Of IDocument)
        Return _list
    End Function

    Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
        If _list Is Nothing Then Return (New List(Of IDocument)).GetEnumerator()
        Return _list.GetEnumerator()
    End Function

    Public Function ToSingleDataset() As DataSet
        Dim ds As DataSet = Nothing
        If _list Is Nothing Then Return ds
        ' The first document's DataSet becomes the result, and each later one is merged into it; a
        ' Nothing list gives Nothing.
        For Each item As IDataDocument In _list
            If ds Is Nothing Then
                ds = item.Data.ToDataSet
            Else
                ds.Merge(item.Data.ToDataSet)
            End If
        Next
        Return ds
    End Function

    Public Function ToSingleModelDocument(ByVal modelDocumentFactory As Func(Of ModelDocument), Optional ByVal waitForLoaded As Boolean = False) As ModelDocument
        Dim ds As DataSet = Me.ToSingleDataset
        Dim md As ModelDocument = modelDocumentFactory()

        If Not ds Is Nothing Then
            md.Load(ds, Nothing)

            If waitForLoaded Then
                ' Unlike the other waits in this class, this loop has no time limit.
                While ((Not md.IsLoaded))
                    If _list.Count > 0 Then
                        _list.Item(0).Admin.ViewProvider.PumpMessages(-1)
                    Else
                        Threading.Thread.Sleep(10)
                    End If
                End While
            End If
        End If

        ' When there is no DataSet, the factory's document is returned without a Load call.
        Return md
    End Function

End Class




Public Class DocumentCollection
    Inherits CollectionBase

#Region " Methods "
    Public Function Add(ByVal doc As IDocument) As Integer
        SyncLock List.SyncRoot
            Dim idx As Integer = List.IndexOf(doc)
            If idx < 0 Then
                ' A document already present, by IList equality, is not added again; its existing
                ' index is returned instead.
                Return List.Add(doc)
            Else
                Return idx
            End If
        End SyncLock
    End Function


    Public Sub Remove(ByVal doc As IDocument)
        SyncLock List.SyncRoot
            If List.Contains(doc) Then
                List.Remove(doc)
            End If
        End SyncLock
    End Sub
#End Region


#Region " Properties "
    Default Public Property Item(ByVal idx As Integer) As IDocument
        Get
            ' Reads are not locked, unlike writes.
            Return CType(List.Item(idx), IDocument)
        End Get

        Set(ByVal Value As IDocument)
            SyncLock List.SyncRoot
                List.Item(idx) = Value
            End SyncLock
        End Set
    End Property


    Public Function FindItem(ByVal pkey As String) As IDocument
        Dim nI As Integer

        For nI = 0 To List.Count - 1
            ' Matches on the original row version of the key, so a document whose key was edited
            ' is found by its old key; the first match wins.
            If DirectCast(List(nI), IDocument).PKey(DataRowVersion.Original) = pkey Then Return DirectCast(List(nI), IDocument)
        Next
        Return Nothing
    End Function


#End Region

    Public Function Contains(ByVal doc As IDocument) As Boolean
        Return List.Contains(doc)
    End Function
End Class
