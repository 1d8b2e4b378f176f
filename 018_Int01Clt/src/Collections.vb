Imports System.ComponentModel
Imports Lib04

''' <summary>
''' Typgebundene Liste von Dokumenten, die allen Admin-Daten zugeordnet sind
''' </summary>
Public Class DocumentList
    Inherits List(Of DocumentReference)
    Implements IDisposable

    Public Event DocumentAdded(sender As DocumentList, e As DocumentListChangedEventArgs)
    Public Event DocumentRemoved(sender As DocumentList, e As DocumentListChangedEventArgs)
    Public Event DocumentChanged(sender As DocumentList, e As DocumentListChangedEventArgs)
    ''' <summary>
    ''' Set only while a master or detail entry is being replaced in RemoveOrReplaceDocument.
    ''' While it is True, the OnDocument* methods raise nothing.
    ''' </summary>
    Dim _suspendEvents As Boolean = False
    Dim _container As IDocument
    Public Sub OnDocumentAdded(sender As DocumentList, e As DocumentListChangedEventArgs)
        If Not _suspendEvents Then
            RaiseEvent DocumentAdded(sender, e)
        End If
    End Sub
    Public Sub OnDocumentRemoved(sender As DocumentList, e As DocumentListChangedEventArgs)
        If Not _suspendEvents Then
            RaiseEvent DocumentRemoved(sender, e)
        End If
    End Sub
    Public Sub OnDocumentChanged(sender As DocumentList, e As DocumentListChangedEventArgs)
        If Not _suspendEvents Then
            RaiseEvent DocumentChanged(sender, e)
        End If
    End Sub

    Public Sub New()
        _container = Nothing
    End Sub

    Public Sub New(container As IDocument)
        _container = container
    End Sub

    Property Container As IDocument
        Get
            Return _container
        End Get
        Set(value As IDocument)
            If Not value Is _container Then
                ' The container can be set only once. Assigning the same instance again
                ' changes nothing, and any other value after the first one throws.
                If Not (_container Is Nothing) Then Throw New Exception("Die Interne Liste der verbundenen Dokumente darf den Container nicht wechseln!")
                _container = value

                ' Links for master and detail entries added before the container was known are
                ' built here, because UpdateCrossReferences does nothing while _container is
                ' Nothing.
                UpdateCrossReferences()
            End If
        End Set
    End Property

    Private Sub UpdateCrossReferences()
        ' immer dann aktualisieren, wenn Master oder Details hinzugefügt werden
        If Count(PatConstants.enumDocInfoType.AllDocs) > 0 AndAlso Not _container Is Nothing Then
            ' die Parent-Referenz von Detaildokumenten auf Masterdokument setzen
            Dim masterDoc As IDocument = Item(PatConstants.enumDocInfoType.MainDoc)
            ' The container is appended as a child of the master document held in this list.
            If Not (masterDoc Is Nothing) Then masterDoc.AppendChildDoc(_container)

            ' nun die Referenzen der Detaildokumente (Elternteil ist Masterdokument) aufbauen
            For i As Integer = 0 To Count(PatConstants.enumDocInfoType.DetailDoc)

                ' Item returns Nothing when there is no detail entry at index i, and the
                ' Nothing check below covers that.
                Dim detailDoc As IDocument = Item(PatConstants.enumDocInfoType.DetailDoc, i)

                ' hier bei manchen Masterdokumentarten auch den Masterdoku-Pointer auf Details übertragen
                If Not (detailDoc Is Nothing) Then
                    ' Every detail document gets the container as its parent.
                    detailDoc.ParentDoc = _container
                End If
            Next

        End If
    End Sub

    Public Sub DeleteCrossReferences(docType As PatConstants.enumDocInfoType, doc As IDocument)
        ' immer dann aktualisieren, wenn Master oder Details entfernt werden
        If _container Is Nothing Then Exit Sub
        ' Both branches only undo what UpdateCrossReferences set for the given role. Other
        ' roles are left alone.
        If docType = PatConstants.enumDocInfoType.MainDoc Then
            ' in diesem Fall wurde ein Hauptdokument entfernt - aus dem Elternteil die Referenz löschen
            doc?.RemoveChildDoc(_container)
        End If
        If docType = PatConstants.enumDocInfoType.DetailDoc Then
            ' in diesem Fall wurde ein Detaildokument entfernt - aus dem Elternteil die Referenz des Hauptdokuments (Master) löschen
            If Not (doc Is Nothing) Then doc.ParentDoc = Nothing
        End If
    End Sub


    ''' <summary>
    ''' With no argument this counts every entry, and NotSet always gives 0. Example: with one
    ''' MainDoc and two DetailDoc entries, Count() = 3 and Count(DetailDoc) = 2.
    ''' </summary>
    Public Overloads Function Count(Optional docType As PatConstants.enumDocInfoType = PatConstants.enumDocInfoType.AllDocs) As Integer

        Select Case docType
            Case PatConstants.enumDocInfoType.AllDocs
                ' gleich alle Dokumente zählen
                Count = MyBase.Count
            Case PatConstants.enumDocInfoType.NotSet
                ' wenn nichts erlaubt, dann nichts zählen
                Count = 0
            Case Else
                For Each docRef As DocumentReference In Me
                    If docRef.docType = docType Then
                        Count += 1
                    End If
                Next
        End Select

    End Function

    Overloads Function Contains(docType As PatConstants.enumDocInfoType, firm As String, context As String, pkey As String) As Boolean
        ' Alle Hinweise auf Original-Dokument finden - bei Contains sollte die Liste maximal nur ein Dokumentes enthalten
        Return Not (FindItem(docType, firm, context, pkey) Is Nothing)
    End Function

    Overloads Function Contains(docType As PatConstants.enumDocInfoType, doc As IDocument) As Boolean
        ' Alle Hinweise auf Original-Dokument finden - bei Contains sollte die Liste maximal nur ein Dokumentes enthalten
        For Each docRef As DocumentReference In Me
            If (docType = PatConstants.enumDocInfoType.AllDocs OrElse docRef.docType = docType) AndAlso
                    docRef.referenceDoc() Is doc Then
                Return True
            End If
        Next

        Return False
    End Function

    Overloads Function Add(docType As PatConstants.enumDocInfoType, doc As IDocument) As DocumentReference
        If doc Is Nothing Then Return Nothing
        If Not doc.Admin Is Nothing Then
            ' The pkey is read with DataRowVersion.Original, so the key stays the one the row
            ' was loaded with even after edits.
            Return Add(docType, doc.Admin.Firm, doc.Admin.Context, doc.PKey(DataRowVersion.Original), doc)
        Else
            ' Without Admin data, firm, context and pkey stay Nothing. Such an entry can then
            ' be found by role and index or by the document itself.
            Return Add(docType, Nothing, Nothing, Nothing, doc)
        End If
    End Function

    ''' <summary>
    ''' Fügt der Liste des Dokuments, das sich darauf bezieht, eine neue Referenz hinzu
    ''' </summary>
    ''' <param name="firm">Firmenstammnummer</param>
    ''' <param name="context">Context des Dokumentschlüssels</param>
    ''' <param name="pkey">Pkey der Tables</param>
    ''' <param name="doc">zu referenzierendes Dokument</param>
    ''' <param name="viewGrpIdx">Index der Gruppe von Documenten (standard = 0)</param>
    ''' <returns>die erzeugte Referenz</returns>
    Overloads Function Add(docType As PatConstants.enumDocInfoType, firm As String, context As String, pkey As String, doc As IDocument,
                           Optional viewGrpIdx As Integer = 0, Optional transId As String = Nothing) As DocumentReference
        ' A Nothing document adds nothing, raises no event and returns Nothing.
        If doc Is Nothing Then Return Nothing
        Dim docRef = New DocumentReference(docType, firm, context, pkey, viewGrpIdx, transId, doc)
        ' The entry is added before the links are built, so that UpdateCrossReferences already
        ' sees it.
        MyBase.Add(docRef)

        AddDocumentEventHandlers(doc)

        If docType = PatConstants.enumDocInfoType.MainDoc OrElse docType = PatConstants.enumDocInfoType.DetailDoc Then
            UpdateCrossReferences()
        End If

        ' Raised last, so handlers see the list with its links already updated.
        OnDocumentAdded(Me, New DocumentListChangedEventArgs(docType, doc))

        Return docRef
    End Function

    ''' <summary>
    ''' Fügt der Liste des Dokuments, das sich darauf bezieht, eine neue Referenz hinzu
    ''' </summary>
    ''' <returns>die erzeugte Referenz</returns>
    Overloads Function Insert(index As Integer, docType As PatConstants.enumDocInfoType, doc As IDocument) As DocumentReference
        Dim docRef As DocumentReference

        ' Unlike Add, there is no Nothing check here, so doc must not be Nothing. The view
        ' group index is always 0 and transId is always Nothing.
        If Not doc.Admin Is Nothing Then
            docRef = New DocumentReference(docType, doc.Admin.Firm, doc.Admin.Context, doc.PKey(DataRowVersion.Original), 0, Nothing, doc)
        Else
            docRef = New DocumentReference(docType, Nothing, Nothing, Nothing, 0, Nothing, doc)
        End If
        MyBase.Insert(index, docRef)

        AddDocumentEventHandlers(doc)

        If docType = PatConstants.enumDocInfoType.MainDoc OrElse docType = PatConstants.enumDocInfoType.DetailDoc Then
            UpdateCrossReferences()
        End If

        OnDocumentAdded(Me, New DocumentListChangedEventArgs(docType, doc))

        Return docRef
    End Function

    ''' <summary>
    ''' Typgebundene Documentenliste erzeugen
    ''' </summary>
    ''' <param name="docType">Der zu findende Dokumententyp (docType.NotSet ergibt leere Liste)</param>
    ''' <value>die List </value>
    Default Public ReadOnly Overloads Property AllDocuments(docType As PatConstants.enumDocInfoType) As List(Of IDocument)
        Get
            Dim retCol As New List(Of IDocument)
            ' über alle Items der Liste iterieren
            For Each docRef As DocumentReference In Me
                ' damit wird geklärt, ob dokType für das Suchen genutzt werden soll
                If docType = PatConstants.enumDocInfoType.AllDocs OrElse docRef.docType = docType Then
                    retCol.Add(docRef.referenceDoc())
                End If
            Next

            Return retCol
        End Get
    End Property

    Overloads Property Item(docType As PatConstants.enumDocInfoType, firm As String, context As String, pkey As String) As IDocument
        Get
            Dim docRef As DocumentReference = FindItem(docType, firm, context, pkey)
            If Not docRef Is Nothing Then
                Return docRef.reference.Target
            End If
            Return Nothing
        End Get
        Set(value As IDocument)
            Dim docRef As DocumentReference = FindItem(docType, firm, context, pkey)
            ' If the key is missing, the entry is added. Assigning Nothing to a missing key
            ' adds nothing, because Add returns early.
            If docRef Is Nothing Then
                Add(docType, firm, context, pkey, value)
            Else
                RemoveOrReplaceDocument(docRef, value)
            End If
        End Set
    End Property
    Overloads Property Item(docType As PatConstants.enumDocInfoType, Optional idx As Integer = 0) As IDocument
        Get
            Dim docRef As DocumentReference = FindItem(docType, idx)
            If Not docRef Is Nothing Then
                Return docRef.reference.Target
            End If
            Return Nothing
        End Get
        Set(value As IDocument)
            Dim docRef As DocumentReference = FindItem(docType, idx)
            If docRef Is Nothing Then
                ' A missing index appends at the end instead of at idx. Example: with two
                ' details, setting Item(DetailDoc, 5) adds a third one.
                Add(docType, value)
            Else
                RemoveOrReplaceDocument(docRef, value)
            End If
        End Set
    End Property

    Overloads Sub Remove(docType As PatConstants.enumDocInfoType, doc As IDocument)
        ' ein neue Liste erzeugen, die dann die Iterationsvorlage bietet
        Dim tmpCol As New List(Of DocumentReference)(Me)
        For Each docRef As DocumentReference In tmpCol
            ' über alle Items der Liste iterieren
            If docRef.docType = docType Then
                If docRef.referenceDoc() Is doc Then
                    RemoveOrReplaceDocument(docRef, Nothing)
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' basierend auf einem Doc-Feld! alle dieses Doc referenzierenden docinfos löschen
    ''' </summary>
    ''' <param name="doc">das docinfo löschen</param>
    Overloads Sub Remove(doc As IDocument)
        ' ein neue Liste erzeugen, die dann die Iterationsvorlage bietet
        Dim tmpCol As New List(Of DocumentReference)(Me)
        For Each docRef As DocumentReference In tmpCol
            If docRef.referenceDoc() Is doc Then
                RemoveOrReplaceDocument(docRef, Nothing)
            End If
        Next
    End Sub
    Overloads Sub RemoveAt(index As Integer)
        Dim docRef As DocumentReference = MyClass.Item(index)

        ' Unlike the base RemoveAt, this clears master and detail links and raises
        ' DocumentRemoved.
        RemoveOrReplaceDocument(docRef, Nothing)
    End Sub
    ''' <summary>
    ''' Every entry that refers to the closed document is removed, whatever its role.
    ''' </summary>
    Private Sub Document_Closed(sender As IDocument, e As EventArgs)
        RemoveDocumentEventHandlers(sender)
        ' dieses geschlossene Dokument aus der Liste entfernen
        Remove(sender)
    End Sub

    ''' <summary>
    ''' Entries go through the base List Add. The copy therefore has no container, no Closed
    ''' handlers and no cross references, and no events are raised.
    ''' </summary>
    Function Copy() As DocumentList
        Dim retDocList As New DocumentList

        For Each docRef As DocumentReference In Me
            retDocList.Add(docRef.Copy())
        Next

        Return retDocList
    End Function

    Private Sub AddDocumentEventHandlers(ByVal doc As IDocument)
        If Not doc Is Nothing Then
            ' Removing first ensures that a document listed under several roles has only one
            ' Closed handler, so Document_Closed runs once per close.
            RemoveHandler doc.Closed, AddressOf Document_Closed
            AddHandler doc.Closed, AddressOf Document_Closed
        End If
    End Sub

    Private Sub RemoveDocumentEventHandlers(ByVal doc As IDocument)
        If Not doc Is Nothing Then
            RemoveHandler doc.Closed, AddressOf Document_Closed
        End If
    End Sub

    ''' <summary>
    ''' This uses VB string "=", which treats Nothing and "" as equal, so an entry stored with a
    ''' Nothing firm also matches "". AllDocs matches every role.
    ''' </summary>
    Private Overloads Function FindItem(docType As PatConstants.enumDocInfoType, firm As String, context As String, pkey As String) As DocumentReference
        ' Startannahme: nicht gefunden
        FindItem = Nothing
        For Each docRef As DocumentReference In Me
            If (docType = PatConstants.enumDocInfoType.AllDocs OrElse docRef.docType = docType) AndAlso
                    docRef.pkey = pkey AndAlso docRef.context = context AndAlso docRef.firm = firm Then
                Return docRef
            End If
        Next
    End Function

    ''' <summary>
    ''' idx is zero-based and counts only entries of that role. Example: for [Main, Detail A,
    ''' Detail B], FindItem(DetailDoc, 1) returns B. Unlike the key lookup, AllDocs gets no
    ''' special treatment here.
    ''' </summary>
    Public Overloads Function FindItem(docType As PatConstants.enumDocInfoType, Optional idx As Integer = 0) As DocumentReference
        Dim typeIdx As Integer

        ' Startannahme: nicht gefunden
        FindItem = Nothing
        ' sicherheitshalber
        If idx < 0 Then Return Nothing

        ' gleiches Vorgehen wie bei MyBase.Contains(valueObj As Object) - ohne Exception!
        typeIdx = 0
        For Each docRef As DocumentReference In Me
            If docRef.docType = docType Then
                If typeIdx = idx Then
                    Return docRef
                Else
                    typeIdx += 1
                End If
            End If
        Next

    End Function

    Private Sub RemoveOrReplaceDocument(docRef As DocumentReference, value As IDocument)
        ' Assigning the document that is already referenced raises no event. If the reference
        ' already resolves to Nothing, a removal request also returns here and the entry stays
        ' in the list.
        If docRef.referenceDoc() Is value Then Return

        ' Ersatz für das Entfernen unter Beibehaltung der Reihenfolge: aber owner fest mit Value-Wert imitieren
        If value Is Nothing Then
            ' dann einfach nur löschen
            MyBase.Remove(docRef)
            ' Links are cleared after the entry has left the list, and for the document that
            ' was just removed.
            If docRef.docType = PatConstants.enumDocInfoType.MainDoc OrElse docRef.docType = PatConstants.enumDocInfoType.DetailDoc Then
                DeleteCrossReferences(docRef.docType, docRef.referenceDoc())
            End If

            ' The event carries the removed document, not Nothing.
            OnDocumentRemoved(Me, New DocumentListChangedEventArgs(docRef.docType, docRef.referenceDoc()))
        Else
            ' Prüfen, ob es sich um Haupt/Detaildokument handelt - falls ja, dann Referenzen zuerst löschen und danach neu einfügen
            If docRef.docType = PatConstants.enumDocInfoType.MainDoc OrElse docRef.docType = PatConstants.enumDocInfoType.DetailDoc Then
                ' Events stay suspended while the links of the old document are removed and
                ' those of the new one are built. Only the master/detail branch sets this flag
                ' and clears it again.
                _suspendEvents = True
                DeleteCrossReferences(docRef.docType, docRef.referenceDoc())
            End If

            ' der Referenz ein neues Dokument zuweisen
            docRef.reference = New Lib04.Common.Generic.WeakReference(Of CmdBase.Interfaces.IDocument)(value)
            ' If the entry is no longer in the list, it is appended at the end.
            If Not MyBase.Contains(docRef) Then MyBase.Add(docRef)

            If docRef.docType = PatConstants.enumDocInfoType.MainDoc OrElse docRef.docType = PatConstants.enumDocInfoType.DetailDoc Then
                ' hier wird Aktualisierung des Aggregatordoc-Feldes durchgeführt
                UpdateCrossReferences()
                ' This must be cleared before the OnDocumentChanged call below, otherwise that
                ' event would be swallowed.
                _suspendEvents = False
            End If

            ' The event carries the new document, because the reference already points to it.
            OnDocumentChanged(Me, New DocumentListChangedEventArgs(docRef.docType, docRef.referenceDoc()))
        End If
    End Sub

    ' Dieser Code wird von Visual Basic bereitgestellt, um das Dispose-Muster richtig zu implementieren.
    Private disposedValue As Boolean = False        ' Ein Mehrfachaufruf von "Dispose" wird erkannt.

    ''' <summary>
    ''' Handlers are detached before clearing, so a later Closed event does not call back into
    ''' the disposed list. Links are not deleted, and no removal events are raised.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' Alle gehaltenen Dokumente freigeben und die Listen leeren
                For p As Integer = 0 To Me.Count(PatConstants.enumDocInfoType.AllDocs) - 1
                    ' Event-Handler lösen
                    RemoveDocumentEventHandlers(MyBase.Item(p).referenceDoc)
                Next
                MyBase.Clear()
                ' auch den Container deverbinden
                _container = Nothing
            End If
        End If
        ' This is set even when disposing is False, so a second call does nothing.
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Dieser Code wird von Visual Basic bereitgestellt, um das Dispose-Muster richtig zu implementieren.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Ändern Sie diesen Code nicht.  Fügen Sie Bereinigungscode in der obigen Dispose(ByVal disposing As Boolean)-Überladung ein.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class

#Region "Liste zu Stricheln: Kommandos in die Methodenliste des Element aufnahmen"
Public Class MethodList
    Implements IMethodList

    ''' <summary>
    ''' Parameters are held only by System.WeakReference. The registry does not keep them alive,
    ''' and collected ones come back as Nothing.
    ''' </summary>
    Private Class DelegateWithParams
        Public Sub New(del As [Delegate])
            Me.Delegate = del
        End Sub

        Public Sub New(del As [Delegate], Params As Object())
            Me.Delegate = del
            Me.Params = Params
        End Sub

        Public Property [Delegate]() As [Delegate]
            Get
                Return _del.Target
            End Get
            Set(value As [Delegate])
                _del = New Lib04.Common.Generic.WeakReference(Of [Delegate])(value)
                _delHolder = value
            End Set
        End Property

        Private _del As Lib04.Common.Generic.WeakReference(Of [Delegate])
        Private _delHolder As [Delegate]
        ''' <summary>
        ''' Gibt die Werte der Parameter in Form eines ObjectArray
        ''' zurück. Setzt vorhandene Werte zurück.
        ''' </summary>
        Public Property Params() As Object()
            Get
                ' No stored parameters gives Nothing, which DynamicInvoke treats as a call
                ' without arguments.
                If (Not _params Is Nothing) AndAlso _params.Count > 0 Then

                    Dim retArr As ArrayList = New ArrayList
                    For Each param As WeakReference In _params
                        If param.IsAlive Then
                            ' wenn das objekt noch da ist, dann auf jeden Fall in die Liste aufnehmen
                            retArr.Add(param.Target)
                        Else
                            ' wenn es nicht mehr vorhanden ist, dann mit Nothing vor Exception schützen!
                            retArr.Add(Nothing)
                        End If
                    Next

                    Return retArr.ToArray()
                End If

                Return Nothing
            End Get
            Set(value As Object())
                ' erstmal löschen
                _params.Clear()

                ' Assigning Nothing leaves the parameter list empty.
                If value Is Nothing Then
                    Exit Property
                End If

                For Each param As Object In value
                    _params.Add(New WeakReference(param))
                Next param
            End Set
        End Property

        Private _params As New List(Of WeakReference)
    End Class

    Public Sub New()
        _methods = New Dictionary(Of String, DelegateWithParams)()
    End Sub
    Private _methods As Dictionary(Of String, DelegateWithParams)

    Public Sub AddMethod(name As String, del As [Delegate], params As Object()) Implements IMethodList.AddMethod
        ' A name that is already registered throws from Dictionary.Add.
        _methods.Add(name, New DelegateWithParams(del, params))
    End Sub

    Public Function Contains(name As String) As Boolean Implements IMethodList.Contains
        Return _methods.ContainsKey(name)
    End Function

    Public Sub Clear() Implements IMethodList.Clear
        _methods.Clear()
    End Sub

    Public Sub InvokeMethod(name As String) Implements IMethodList.InvokeMethod
        ' An unknown name throws KeyNotFoundException from the dictionary indexer.
        Dim del As DelegateWithParams = _methods(name)

        If Not del Is Nothing Then
            del.Delegate.DynamicInvoke(del.Params())
        End If
    End Sub

    ''' <summary>
    ''' The given parameters are used only for this call. The stored ones stay unchanged.
    ''' </summary>
    Public Sub InvokeMethod(name As String, params As Object()) Implements IMethodList.InvokeMethod
        Dim del As DelegateWithParams = _methods(name)

        If Not del Is Nothing Then
            del.Delegate.DynamicInvoke(params)
        End If
    End Sub

    Public Sub RemoveMethod(name As String) Implements IMethodList.RemoveMethod
        ' Removing an unknown name does nothing.
        _methods.Remove(name)
    End Sub

    Public Property Parameters(name As String) As Object()
        Get
            Dim del As DelegateWithParams = _methods(name)

            If Not del Is Nothing Then
                Return del.Params()
            End If

            Return Nothing
        End Get
        Set(value As Object())
            Dim del As DelegateWithParams = _methods(name)

            If Not del Is Nothing Then
                del.Params = value
            Else
                ' Fehler: nicht verfügbarer Methodenname 
                Throw New KeyNotFoundException()
            End If
        End Set
    End Property
End Class
#End Region

Public Class ViewGroupCollection
    Inherits CollectionBase

    ''' <summary>
    ''' Unlike ViewPanelCollection, duplicates are allowed here. Returns Nothing, not the added
    ''' group.
    ''' </summary>
    Function Add(ByVal vg As IViewGroup) As IViewGroup
        SyncLock List.SyncRoot
            List.Add(vg)
        End SyncLock
        Return Nothing
    End Function

    Sub Remove(ByVal vg As IViewGroup)
        SyncLock List.SyncRoot
            If List.Contains(vg) Then List.Remove(vg)
        End SyncLock
    End Sub

    Default Property Item(ByVal idx As Integer) As IViewGroup
        Get
            Return CType(List.Item(idx), IViewGroup)
        End Get
        Set(ByVal value As IViewGroup)
            SyncLock List.SyncRoot
                List.Item(idx) = value
            End SyncLock
        End Set
    End Property

    Public Function Contains(ByVal value As IViewGroup) As Boolean
        SyncLock List.SyncRoot
            Return List.Contains(value)
        End SyncLock
    End Function

End Class

Public Class ViewPanelCollection
    Inherits CollectionBase

    Function Add(ByVal twp As IViewPanel) As IViewPanel
        SyncLock List.SyncRoot
            ' A panel that is already in the list is not added a second time. Returns Nothing.
            If Not List.Contains(twp) Then List.Add(twp)
        End SyncLock
        Return Nothing
    End Function

    Sub Remove(ByVal twp As IViewPanel)
        SyncLock List.SyncRoot
            If List.Contains(twp) Then List.Remove(twp)
        End SyncLock
    End Sub

    Default Property Item(ByVal idx As Integer) As IViewPanel
        Get
            Return CType(List.Item(idx), IViewPanel)
        End Get
        Set(ByVal value As IViewPanel)
            SyncLock List.SyncRoot
                List.Item(idx) = value
            End SyncLock
        End Set
    End Property

    Public Function Contains(ByVal value As IViewPanel) As Boolean
        SyncLock List.SyncRoot
            Return List.Contains(value)
        End SyncLock
    End Function

    Public Function ItemByUsage(ByVal usage As String) As IViewPanel
        ' Hinweis: Für die Iterierung der Collection müssen alle items "gesperrt" werden
        SyncLock List.SyncRoot
            ' The lock is held for the whole loop, so Add and Remove on this collection wait
            ' until the search ends. The first panel whose usage matches wins.
            For Each panel As IViewPanel In List
                If panel.Usage = usage Then Return panel
            Next
        End SyncLock
        Return Nothing
    End Function

    Public Function ItemByHandle(iPtr As IntPtr) As IViewPanel
        ' Hinweis: Für die Iterierung der Collection müssen alle items "gesperrt" werden
        SyncLock List.SyncRoot
            For Each panel As IViewPanel In List
                If panel.Handle = iPtr Then Return panel
            Next
        End SyncLock
        Return Nothing
    End Function

End Class

Public Class DocumentListChangedEventArgs
    Inherits EventArgs

    Public docType As PatConstants.enumDocInfoType
    Public Document As IDocument
    Sub New(ByVal docType As PatConstants.enumDocInfoType, ByVal doc As IDocument)
        Me.docType = docType
        Me.Document = doc
    End Sub
End Class
''' <summary>
''' Only one of Handle or Usage is set, and the other keeps its default (IntPtr.Zero or
''' Nothing). The receiver fills ViewPanel.
''' </summary>
Public Class FindViewPanelRequestEventArgs
    Inherits EventArgs

    Public Property ViewPanel As IViewPanel

    Private _handle As IntPtr
    Private _usage As String

    Public Sub New(handle As IntPtr)
        _handle = handle
    End Sub

    Public Sub New(usage As String)
        _usage = usage
    End Sub

    Public ReadOnly Property Handle() As IntPtr
        Get
            Return _handle
        End Get
    End Property
    Public ReadOnly Property Usage() As String
        Get
            Return _usage
        End Get
    End Property
End Class

Public Class DragDropDataTable
    Inherits DataTable

    Public Firm As String
    Public Context As String

    ''' <summary>
    ''' Only the column schema is copied. Rows, constraints and the primary key are not taken
    ''' over.
    ''' </summary>
    Public Sub New(dt As DataTable)
        MyBase.New(dt.TableName)

        ' hier erstmal alle Columnspropertes zuweisen
        For Each dc As DataColumn In dt.Columns
            Dim col As New DataColumn(dc.ColumnName, dc.DataType)

            ' Every public instance property that can be read, written and has no index
            ' parameter is copied, in reflection order, onto the column before it is added to
            ' the table.
            For Each pi As Reflection.PropertyInfo In dc.GetType().GetProperties(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
                ' die Werte zuweisen - Werte setzbar?
                If pi.CanWrite AndAlso
                   pi.CanRead AndAlso
                   pi.GetIndexParameters().Length = 0 Then
                    pi.SetValue(col, pi.GetValue(dc, Nothing), Nothing)
                End If
            Next

            Columns.Add(col)
        Next

    End Sub
End Class

''' <summary>
''' All keys in the collection share one Firm and one Context.
''' </summary>
Public Class PKeyCollection
    Inherits Specialized.StringCollection

    Public Firm As String
    Public Context As String

End Class
