' Exposes a response DataSet as a list of documents with per-document targets, kept in a DOCUMENTS
' table and a TARGETS table joined by COLDOCIDX. AddDocuments appends each DOCUMENTS row with
' COLDOCIDX set to its row position. The Add methods change data only when the Out bit of
' Direction is set. AddMessage and AddFeedBack build a small DataSet, register it through
' AddDocuments and then attach a target. Most readers come in pairs: one takes an explicit
' document index, and one forwards Current or returns a fixed default when Current is -1. Every
' public member locks _targetViews, which also caches one filtered target view per document.
Imports System.Xml.XPath
Imports System.Collections.Generic
Imports PatConstants
Imports Int02

Public Class DataFacadeResponse
    Inherits DataFacade
    Implements Int02.IFeedBack

#Region " Members "
    ''' <summary>
    ''' Links each document row to its target rows on COLDOCIDX; built without constraints, so
    ''' target rows need no matching unique key in DOCUMENTS.
    ''' </summary>
    Private _drDocumentsToTargets As DataRelation

    ''' <summary>
    ''' One row per document: index, firm, context, mode, main table name, caption column, close
    ''' events and transaction id, in that column order.
    ''' </summary>
    Private _dtDocuments As DataTable
    ''' <summary>
    ''' One row per target: document index, usage, name, version and optional flag, in that column
    ''' order (see AddTarget).
    ''' </summary>
    Private _dtTargets As DataTable

    ''' <summary>
    ''' Maps a document index to its cached DataView of targets; also the object every public member
    ''' locks on, so nested calls between members simply re-enter the same monitor.
    ''' </summary>
    Private _targetViews As Hashtable

#End Region

#Region " C'tors "
    ''' <summary>
    ''' Builds a response over a fresh data set; the culture is set only after the base constructor
    ''' has run.
    ''' </summary>
    Friend Sub New(ByVal rr As ReqRes, ByVal ci As System.Globalization.CultureInfo)
        MyBase.New(rr)

        Me.CultureInfo = ci
    End Sub
    ''' <summary>
    ''' Wraps an existing response DataSet, read-only unless the caller passes False.
    ''' </summary>
    Friend Sub New(ByVal rr As ReqRes, ByVal ci As System.Globalization.CultureInfo, ByVal response As DataSet,
                   Optional ByVal [readOnly] As Boolean = True)
        MyBase.New(rr, response, [readOnly])

        Me.CultureInfo = ci
    End Sub

    ''' <summary>
    ''' Reuses the DOCUMENTS and TARGETS tables when the data set already has them, so a received
    ''' response keeps its rows; otherwise it adds empty tables from TableFactory.
    ''' </summary>
    Protected Overrides Sub InitClass()
        If _ds.Tables.Contains("DOCUMENTS") Then
            _dtDocuments = _ds.Tables("DOCUMENTS")
        Else
            _dtDocuments = TableFactory.CreateTable("DOCUMENTS")
            _ds.Tables.Add(_dtDocuments)
        End If
        If _ds.Tables.Contains("TARGETS") Then
            _dtTargets = _ds.Tables("TARGETS")
        Else
            _dtTargets = TableFactory.CreateTable("TARGETS")
            _ds.Tables.Add(_dtTargets)
        End If

        ' The relation is added only once per data set; a wrapped data set that already has it
        ' gets it reused.
        If Not _ds.Relations.Contains("relDocumentsToTargets") Then
            ' If building or adding the relation throws, the exception is ignored and
            ' _drDocumentsToTargets stays unset.
            Try
                _drDocumentsToTargets = New DataRelation("relDocumentsToTargets", _
                                                         _dtDocuments.Columns("COLDOCIDX"), _
                                                         _dtTargets.Columns("COLDOCIDX"), False)
                _ds.Relations.Add(_drDocumentsToTargets)
            Catch Exc As Exception
            End Try
        Else
            _drDocumentsToTargets = _ds.Relations("relDocumentsToTargets")
        End If

        ' The view cache starts empty on every initialisation; views are created lazily by
        ' Targets(index).
        _targetViews = New Hashtable

    End Sub

#End Region

    ''' <summary>
    ''' Counts document rows, not rows inside any document set.
    ''' </summary>
    Public Overrides ReadOnly Property Count() As Integer
        Get
            SyncLock Me._targetViews
                Return _dtDocuments.Rows.Count
            End SyncLock
        End Get
    End Property

    ''' <summary>
    ''' Pattern shared by the parameterless readers below: forward to the indexed overload for
    ''' Current, or return a fixed default when Current is -1.
    ''' </summary>
    Public ReadOnly Property DocCaptionColumn() As String
        Get
            SyncLock Me._targetViews
                If Current > -1 Then
                    Return Me.DocCaptionColumn(Me.Current)
                End If
                Return Nothing
            End SyncLock
        End Get
    End Property
    Public ReadOnly Property DocCaptionColumn(ByVal index As Integer) As String
        Get
            SyncLock Me._targetViews
                ' Falls back to "PKEY", the same caption column that AddDocuments stores when none
                ' is given.
                Return DataFacade.ColValue(Me._dtDocuments, index, "COLCAPTIONCOLUMN", "PKEY", DataRowVersion.Current)
            End SyncLock
        End Get
    End Property

    Public ReadOnly Property DocCloseEvents() As enumDocCloseEvents
        Get
            SyncLock Me._targetViews
                If Current > -1 Then
                    Return Me.DocCloseEvents(Me.Current)
                End If
                ' With no current document, AllTargetsClosed is reported, matching the fallback of
                ' the indexed overload.
                Return enumDocCloseEvents.AllTargetsClosed 'Default
            End SyncLock
        End Get
    End Property
    Public ReadOnly Property DocCloseEvents(ByVal index As Integer) As enumDocCloseEvents
        Get
            SyncLock Me._targetViews
                Return DataFacade.ColValue(Me._dtDocuments, index, _
                                           "COLDOCCLOSEEVENTS", enumDocCloseEvents.AllTargetsClosed, _
                                           DataRowVersion.Current)
            End SyncLock
        End Get
    End Property

    Public ReadOnly Property DocContext() As String
        Get
            SyncLock Me._targetViews
                If Current > -1 Then
                    Return Me.DocContext(Me.Current)
                End If
                Return "NONE"
            End SyncLock
        End Get
    End Property
    Public Property DocContext(ByVal index As Integer) As String
        Get
            SyncLock Me._targetViews
                Dim sTemp As String = DataFacade.ColValue(Me._dtDocuments, index, "COLCONTEXT", Nothing, DataRowVersion.Current)
                ' VB string comparison treats Nothing as equal to "", so both a missing and an
                ' empty context give "NONE".
                If sTemp = "" Then
                    Return "NONE"
                Else
                    Return sTemp
                End If
            End SyncLock
        End Get
        Set(ByVal Value As String)
            SyncLock Me._targetViews
                ' Indexes at or beyond the row count are ignored, so writing to a document that
                ' does not exist changes nothing.
                If Me._dtDocuments IsNot Nothing AndAlso Me._dtDocuments.Rows.Count > index Then
                    Me._dtDocuments.Rows(index)("COLCONTEXT") = Value
                End If
            End SyncLock
        End Set
    End Property

    Public ReadOnly Property DocCount() As Integer
        Get
            SyncLock Me._targetViews
                If Current > -1 Then
                    Return Me.DocCount(Me.Current)
                End If
                Return 0
            End SyncLock
        End Get
    End Property
    Public ReadOnly Property DocCount(ByVal index As Integer) As Integer
        Get
            SyncLock Me._targetViews
                ' Counts rows of the document's main table, which is how a document set holds
                ' several documents; no main table gives 0.
                Dim dt As DataTable = Me.DocumentSetMainTable(index)
                If dt IsNot Nothing Then
                    Return dt.Rows.Count
                Else
                    Return 0
                End If
            End SyncLock
        End Get
    End Property

    Public ReadOnly Property DocFirm() As String
        Get
            SyncLock Me._targetViews
                If Current > -1 Then
                    Return Me.DocFirm(Me.Current)
                End If
                Return Nothing
            End SyncLock
        End Get
    End Property
    Public ReadOnly Property DocFirm(ByVal index As Integer) As String
        Get
            SyncLock Me._targetViews
                Return DataFacade.ColValue(Me._dtDocuments, index, "COLFIRM", Nothing, DataRowVersion.Current)
            End SyncLock
        End Get
    End Property

    Public ReadOnly Property DocMainTableName() As String
        Get
            SyncLock Me._targetViews
                If Current > -1 Then
                    Return Me.DocMainTableName(Me.Current)
                End If
                Return Nothing
            End SyncLock
        End Get
    End Property
    Public Property DocMainTableName(ByVal index As Integer) As String
        Get
            SyncLock Me._targetViews
                Return DataFacade.ColValue(Me._dtDocuments, index, "COLMAINTABLENAME", Nothing, DataRowVersion.Current)
            End SyncLock
        End Get
        Set(ByVal Value As String)
            SyncLock Me._targetViews
                If Me._dtDocuments IsNot Nothing AndAlso Me._dtDocuments.Rows.Count > index Then
                    Me._dtDocuments.Rows(index)("COLMAINTABLENAME") = Value
                End If
            End SyncLock
        End Set
    End Property

    Public ReadOnly Property DocMode() As enumDocMode
        Get
            SyncLock Me._targetViews
                If Current > -1 Then
                    Return Me.DocMode(Me.Current)
                End If
                Return enumDocMode.NoChange 'Default
            End SyncLock
        End Get
    End Property
    Public ReadOnly Property DocMode(ByVal index As Integer) As enumDocMode
        Get
            SyncLock Me._targetViews
                Return DataFacade.ColValue(Me._dtDocuments, index, _
                                           "COLDOCMODE", enumDocMode.NoChange, _
                                           DataRowVersion.Current)
            End SyncLock
        End Get
    End Property

    Public ReadOnly Property DocTransactionId() As String
        Get
            SyncLock Me._targetViews
                If Current > -1 Then
                    Return Me.DocTransactionId(Me.Current)
                End If
                Return Nothing
            End SyncLock
        End Get
    End Property
    Public ReadOnly Property DocTransactionId(ByVal index As Integer) As String
        Get
            SyncLock Me._targetViews
                Return DataFacade.ColValue(Me._dtDocuments, index, "COLTRANSACTIONID", Nothing, DataRowVersion.Current)
            End SyncLock
        End Get
    End Property

    Public ReadOnly Property Document(ByVal documentIndex As Integer) As DataSet
        Get
            SyncLock Me._targetViews
                If Current > -1 Then
                    Return Me.Document(Me.Current, documentIndex)
                End If
                Return Nothing
            End SyncLock
        End Get
    End Property
    Public ReadOnly Property Document(ByVal index As Integer, ByVal documentIndex As Integer) As DataSet
        Get
            SyncLock Me._targetViews
                ' For a valid index the main table is resolved first so CopyItem can pick row
                ' documentIndex out of it.
                If index > -1 Then
                    Return Me.CopyItem(index, Me.DocumentSetMainTable(index), documentIndex)
                End If
                Return Me.CopyItem(index, Nothing, documentIndex)
            End SyncLock
        End Get
    End Property

    Public ReadOnly Property Documents() As DataSet()
        Get
            SyncLock Me._targetViews
                If Current > -1 Then
                    Return Me.Documents(Me.Current)
                End If
                Return New DataSet() {}
            End SyncLock
        End Get
    End Property
    Public ReadOnly Property Documents(ByVal index As Integer) As DataSet()
        Get
            SyncLock Me._targetViews
                ' With iCount = 0 the array is declared as ds(-1), an empty array, and the loop
                ' does not run.
                Dim iCount As Integer = Me.DocCount(index)
                Dim ds(iCount - 1) As DataSet
                ' A single document is returned as the whole document set from Me(index), without
                ' going through CopyItem.
                If iCount = 1 Then
                    ds(0) = Me.DocumentSet(index)
                Else
                    Dim dtMain As DataTable = Me.DocumentSetMainTable(index)
                    ' For several documents, each row of the main table becomes its own DataSet
                    ' via CopyItem; e.g. 3 rows give 3 entries, indexes 0 to 2.
                    For iDoc As Integer = 0 To iCount - 1
                        ds(iDoc) = Me.CopyItem(index, dtMain, iDoc)
                    Next
                End If
                Return ds
            End SyncLock
        End Get
    End Property

    Public ReadOnly Property DocumentSet() As DataSet
        Get
            SyncLock Me._targetViews
                If Current > -1 Then
                    Return Me.DocumentSet(Me.Current)
                End If
                Return Nothing
            End SyncLock
        End Get
    End Property
    Public ReadOnly Property DocumentSet(ByVal index As Integer) As DataSet
        Get
            SyncLock Me._targetViews
                ' Uses the class's default indexed property to fetch the stored data set for this
                ' document.
                Return Me(index)
            End SyncLock
        End Get
    End Property

    Public ReadOnly Property DocumentSetMainTable() As DataTable
        Get
            SyncLock Me._targetViews
                If Current > -1 Then
                    Return Me.DocumentSetMainTable(Me.Current)
                End If
                Return Nothing
            End SyncLock
        End Get
    End Property
    Public ReadOnly Property DocumentSetMainTable(ByVal index As Integer) As DataTable
        Get
            SyncLock Me._targetViews
                ' Prefers the table named in COLMAINTABLENAME; looking up an absent name in a
                ' DataTableCollection returns Nothing rather than throwing.
                Dim sMainTableName As String = Me.DocMainTableName(index)
                If sMainTableName <> "" Then
                    Return Me.DocumentSet(index).Tables(sMainTableName)
                ElseIf Me.DocumentSet(index).Tables.Count > 0 Then
                    Return Me.DocumentSet(index).Tables(0)
                Else
                    Return Nothing
                End If
            End SyncLock
        End Get
    End Property

    ''' <summary>
    ''' Exposes the inherited CultureInfo through the feedback interface without taking the lock.
    ''' </summary>
    Private ReadOnly Property IFeedBack_CultureInfo() As System.Globalization.CultureInfo Implements Int02.IFeedBack.CultureInfo
        Get
            Return Me.CultureInfo
        End Get
    End Property

    Public ReadOnly Property TargetCount() As Integer
        Get
            SyncLock Me._targetViews
                If Current > -1 Then
                    Return Me.TargetCount(Me.Current)
                End If
                Return 0
            End SyncLock
        End Get
    End Property
    Public ReadOnly Property TargetCount(ByVal index As Integer) As Integer
        Get
            SyncLock Me._targetViews
                ' Counts only the rows of the cached view filtered to this document.
                Return Me.Targets(index).Count
            End SyncLock
        End Get
    End Property

    Public ReadOnly Property TargetName(ByVal targetIndex As Integer) As String
        Get
            SyncLock Me._targetViews
                If Current > -1 Then
                    Return Me.TargetName(Me.Current, targetIndex)
                End If
                Return Nothing
            End SyncLock
        End Get
    End Property
    Public ReadOnly Property TargetName(ByVal index As Integer, ByVal targetIndex As Integer) As String
        Get
            SyncLock Me._targetViews
                Return DataFacade.ColValue(Me.TargetRow(index, targetIndex), "COLNAME", Nothing, DataRowVersion.Current)
            End SyncLock
        End Get
    End Property

    Public ReadOnly Property TargetOptional(ByVal targetIndex As Integer) As Boolean
        Get
            SyncLock Me._targetViews
                If Current > -1 Then
                    Return Me.TargetOptional(Me.Current, targetIndex)
                End If
                Return False
            End SyncLock
        End Get
    End Property
    Public ReadOnly Property TargetOptional(ByVal index As Integer, ByVal targetIndex As Integer) As Boolean
        Get
            SyncLock Me._targetViews
                Dim dr As DataRow = Me.TargetRow(index, targetIndex)
                If dr IsNot Nothing Then
                    Return DataFacade.ColValue(dr, "COLOPTIONAL", False, DataRowVersion.Current)
                End If
                Return False
            End SyncLock
        End Get
    End Property

    ''' <summary>
    ''' Called only from members that already hold the lock, so it does not lock itself.
    ''' </summary>
    Private ReadOnly Property TargetRow(ByVal index As Integer, ByVal targetIndex As Integer) As DataRow
        Get
            Dim dv As DataView = Me.Targets(index)
            ' Out-of-range target indexes yield Nothing, which the callers pass to ColValue or
            ' test before use.
            If (targetIndex >= 0) AndAlso (targetIndex < dv.Count) Then
                Return dv.Item(targetIndex).Row
            End If

            Return Nothing
        End Get
    End Property

    Public ReadOnly Property Targets() As DataView
        Get
            SyncLock Me._targetViews
                If Current > -1 Then
                    Return Me.Targets(Me.Current)
                End If
                Return Nothing
            End SyncLock
        End Get
    End Property
    Public ReadOnly Property Targets(ByVal index As Integer) As DataView
        Get
            SyncLock Me._targetViews
                Dim dv As DataView = Nothing

                ' Only indexes inside 0 to Count - 1 get a view; others return Nothing.
                If (index >= 0) AndAlso (index < Me.Count) Then
                    ' Hashtable returns Nothing for a missing key, which triggers creation below.
                    dv = DirectCast(Me._targetViews.Item(index), DataView)

                    If (dv Is Nothing) Then
                        ' Filters TARGETS to this document with CurrentRows; the view stays
                        ' attached to the table, so targets added later by AddTarget appear in it.
                        dv = New DataView(Me._dtTargets, "COLDOCIDX = " & index, "", DataViewRowState.CurrentRows)
                        Me._targetViews.Add(index, dv)
                    End If
                End If

                Return dv
            End SyncLock
        End Get
    End Property

    Public ReadOnly Property TargetUsage(ByVal targetIndex As Integer) As String
        Get
            SyncLock Me._targetViews
                If Current > -1 Then
                    Return Me.TargetUsage(Me.Current, targetIndex)
                End If
                Return Nothing
            End SyncLock
        End Get
    End Property
    Public ReadOnly Property TargetUsage(ByVal index As Integer, ByVal targetIndex As Integer) As String
        Get
            SyncLock Me._targetViews
                Return DataFacade.ColValue(Me.TargetRow(index, targetIndex), "COLTARGETUSAGE", Nothing, DataRowVersion.Current)
            End SyncLock
        End Get
    End Property

    ' Version of one target in one document
    Public ReadOnly Property TargetVersion(ByVal targetIndex As Integer) As Version
        Get
            SyncLock Me._targetViews
                If Current > -1 Then
                    Return Me.TargetVersion(Me.Current, targetIndex)
                End If
                Return Nothing
            End SyncLock
        End Get
    End Property
    ' Version of one target in one document
    Public ReadOnly Property TargetVersion(ByVal index As Integer, ByVal targetIndex As Integer) As Version
        Get
            SyncLock Me._targetViews
                ' An empty or missing COLVERSION gives New Version, i.e. 0.0; a non-empty value
                ' must parse as a version string or the Version constructor throws.
                Dim sVersion As String = DataFacade.ColValue(Me.TargetRow(index, targetIndex), "COLVERSION", Nothing, DataRowVersion.Current)
                If sVersion <> "" Then
                    Return New Version(sVersion)
                End If
                Return New Version
            End SyncLock
        End Get
    End Property

    ' Adds a feedback document for the given firm, context and refpkey
    Public Function AddFeedBack(iFirm As String, context As String, refPKey As String, TransactionID As String, RowIdentifier As String, columnname As String, type As enumMessageType, description As String) As PatConstants.TableDefs.FEEDBACKST01Row Implements Int02.IFeedBack.AddFeedBack
        SyncLock Me._targetViews
            ' A Static local in an instance method lives as long as this object, so it remembers
            ' the feedback table created for each key across calls.
            Static msgTable As New Dictionary(Of String, PatConstants.TableDefs.FEEDBACKST01DataTable)
            Dim key As String
            Dim feedbackTable As PatConstants.TableDefs.FEEDBACKST01DataTable

            ' The key groups feedback by firm, context, reference key and transaction, so all
            ' messages for the same parent share one feedback document.
            key = GetParentDocKey(iFirm, context, refPKey, TransactionID)

            ' Without the Out direction nothing is created and Nothing is returned.
            If (Me.Direction And enumDirections.Out) > 0 Then
                ' Check if a feedback table for the key exists
                If (msgTable.ContainsKey(key) = False) Then
                    ' now create the single feedback structure
                    ' We create a feedback document only, if none exists for the given key
                    ' Properties for new document
                    Dim docset As New DataSet, saveIndex As Integer
                    ' Current is saved because adding a document may move it; it is restored after
                    ' the feedback document is registered.
                    saveIndex = Me.Current
                    Dim dt As New DataTable("FEEDBACK")
                    dt.Columns.Add("PKEY", GetType(String))
                    ' The single FEEDBACK row carries the key as PKEY; every feedback row later
                    ' gets the same key as REFPKEY.
                    dt.Rows.Add(New Object() {key})
                    docset.Tables.Add(dt)
                    ' add feedback table
                    feedbackTable = New TableDefs.FEEDBACKST01DataTable
                    ' Registered in the dictionary before the document is added, so later calls
                    ' with this key only append rows.
                    msgTable.Add(key, feedbackTable)
                    docset.Tables.Add(feedbackTable)
                    ' The nested relation places feedback rows under the FEEDBACK row when the set
                    ' is written as XML.
                    docset.Relations.Add(dt.Columns("PKEY"), _
                    feedbackTable.Columns("REFPKEY")).Nested = True

                    ' Add document to identify response
                    Me.AddTarget(Me.AddDocuments(iFirm, "PS.FEEDBACK", enumDocMode.NoChange, _
                        enumDocCloseEvents.AllTargetsClosed, _
                        docset, _
                        dt.TableName), _
                        "validation", _
                        _locRM.GetString("capMessages", Me.CultureInfo))

                    ' Drops DOCPARAMS that MirrorDocParams may have copied in, so the feedback
                    ' document carries none.
                    If docset.Tables.Contains("DOCPARAMS") Then
                        docset.Tables.Remove("DOCPARAMS")
                    End If

                    ' Attaches a DocCounter document info with a counter of 0 to the new set.
                    AddDocInfo(enumDocInfoType.DocCounter, docset, TransactionID, iFirm, context, refPKey, 0)

                    Me.Current = saveIndex
                End If

                ' The first call for a key and every later call end here, adding one row to that
                ' key's feedback table.
                feedbackTable = msgTable(key)
                ' Each row gets a fresh GUID as its own key and the shared key as its parent
                ' reference.
                Return feedbackTable.AddFEEDBACKST01Row(Guid.NewGuid().ToString(), key, type, description, RowIdentifier, columnname)
            End If
            Return Nothing

        End SyncLock
    End Function

    Public Function AddMessage(ByVal iFirm As String, ByVal context As String, ByVal mt As enumMessageType, ByVal msg As String, Optional ByVal targetPnl As enumToolWndPnl = enumToolWndPnl.NoTarget, Optional ByVal targetName As String = "", Optional ByVal Opt As Boolean = False, Optional ByVal hidden As Boolean = False, Optional ByVal exceptioninfo As String = "") As Integer Implements Int02.IFeedBack.AddMessage
        SyncLock Me._targetViews
            ' Stays -1 when the Out direction is not set, and that is what the caller receives.
            Dim docIdx As Integer = -1

            If (Direction And enumDirections.Out) > 0 Then
                ' Add Document set with appropriate Messages table
                Dim ds As DataSet = New DataSet
                Dim dt As TableDefs.TABMESSAGESDataTable = TableFactory.CreateTable("TABMESSAGES")
                Dim saveIndex As Integer

                ds.Tables.Add(dt)

                ' The message goes to the ETW event source before it is stored, even if it ends up
                ' hidden.
                RaiseETWMsg(mt, iFirm, context, msg, exceptioninfo)
                ' Add message data
                dt.Rows.Add(New Object() {System.DateTime.UtcNow.ToString, msg, mt, targetPnl, targetName, exceptioninfo})
                ' Add target info
                AddTargetInfo(ds, iFirm, context)

                ' Current is saved and restored so adding the message document leaves the caller's
                ' position unchanged.
                saveIndex = Me.Current
                ' Message documents close when their last target closes, unlike feedback
                ' documents, which wait for all targets.
                docIdx = Me.AddDocuments(iFirm, "PS.MESG", enumDocMode.NoChange, _
                                         enumDocCloseEvents.LastTargetClosed, ds, _
                                         dt.TableName)
                ' Removes request parameters mirrored by AddDocuments; message documents carry
                ' none.
                If ds.Tables.Contains("DOCPARAMS") Then
                    ds.Tables.Remove("DOCPARAMS")
                End If
                Me.Current = saveIndex

                ' A hidden message is stored as a document but gets no target, so it has no target
                ' rows.
                If Not hidden Then
                    Me.AddTarget(docIdx, "message", _
                                 _locRM.GetString("capMessages", Me.CultureInfo), "", Opt)
                End If
            End If

            Return docIdx
        End SyncLock
    End Function

    Private Sub RaiseETWMsg(ByVal mt As enumMessageType, firm As String, context As String, msg As String, exceptioninfo As String)
        If ETWLogging.RalsaliaEventSource.Instance.IsEnabled() Then
            ' Only these four message types are logged; any other type is stored but not sent to
            ' the event source.
            Select Case mt
                Case enumMessageType.Information
                    ETWLogging.RalsaliaEventSource.Instance.SvrMsgOutput(firm, context, msg)
                Case enumMessageType.CommentRequired
                    ETWLogging.RalsaliaEventSource.Instance.SvrMsgCommentRequired(firm, context, msg)
                Case enumMessageType.Warning
                    ETWLogging.RalsaliaEventSource.Instance.SvrMsgWarning(firm, context, msg)
                Case enumMessageType.ErrorMsg
                    ' A Nothing exception text is passed as "" for error events.
                    ETWLogging.RalsaliaEventSource.Instance.SvrMsgError(firm, context, msg, If(exceptioninfo, ""))
            End Select
        End If
    End Sub

    Public Function AddDocuments(ByVal firm As String, ByVal context As String, ByVal docMode As enumDocMode, ByVal docCloseEvents As enumDocCloseEvents, ByVal data As DataSet, ByVal mainTableName As String, Optional ByVal captionColumn As String = "", Optional ByVal transId As String = "") As Integer
        SyncLock Me._targetViews
            Dim docIdx As Integer = -1

            ' Without the Out direction no row is added and -1 is returned.
            If (Direction And enumDirections.Out) > 0 Then
                ' The new index is the current row count, e.g. the third document gets 2, and it
                ' equals its row position only while rows are appended here and never removed.
                docIdx = Me._dtDocuments.Rows.Count

                ' An empty caption column is stored as "PKEY", the same fallback DocCaptionColumn
                ' uses.
                Me._dtDocuments.Rows.Add(New Object() {docIdx, firm, context, _
                                                       docMode, mainTableName, _
                                                       IIf(captionColumn <> "", captionColumn, "PKEY"), _
                                                       docCloseEvents, transId})

                ' Document info from the request is merged into the set before it is stored.
                Me.MirrorDocInfos(data)
                Me.AddItem(data)

                ' With no data, parameters are mirrored into the response's own data set instead.
                If data Is Nothing Then
                    data = Me._dtDocuments.DataSet
                End If
                ' Runs after AddItem, so request parameters are copied into the data set that was
                ' just added.
                Me.MirrorDocParams(data)
            End If

            Return docIdx
        End SyncLock
    End Function

    Private Sub MirrorDocInfos(ByVal data As DataSet)
        ' A Nothing data set gets no document info; the FIELDINFOREQUEST step below is skipped
        ' too.
        If (data Is Nothing) Then Return

        Dim dtInfo, dtDocInfo As DataTable

        If Me._rr.Request.DocInfoExists Then
            dtInfo = _rr.Request.Table("DOCINFO")

            If dtInfo IsNot Nothing Then
                ' Without its own DOCINFO table the set receives a full copy of the request's
                ' table.
                If Not data.Tables.Contains("DOCINFO") Then
                    data.Tables.Add(dtInfo.Copy)
                Else
                    dtDocInfo = data.Tables("DOCINFO")
                    If dtDocInfo IsNot Nothing Then
                        For Each dr As DataRow In dtInfo.Rows
                            ' The filter puts the type value straight into the expression, so a
                            ' row is merged only when no row of the same DOCINFOTYPE exists yet;
                            ' existing types keep their own values.
                            If dtDocInfo.Select("DOCINFOTYPE = " & ColValue(dr, "DOCINFOTYPE", Nothing, DataRowVersion.Current)).Length = 0 Then
                                ' Passing True accepts the loaded row, so it is not marked as
                                ' added.
                                dtDocInfo.LoadDataRow(dr.ItemArray, True)
                            End If
                        Next
                    End If
                End If
            End If
        End If

        ' Field info is mirrored whenever the request holds the table, without checking
        ' DocInfoExists.
        dtInfo = _rr.Request.Table("FIELDINFOREQUEST")
        If dtInfo IsNot Nothing Then
            ' An existing FIELDINFOREQUEST table in the set is left unchanged.
            If data IsNot Nothing AndAlso Not data.Tables.Contains("FIELDINFOREQUEST") Then
                data.Tables.Add(dtInfo.Copy)
            End If
        End If
    End Sub
    Private Sub MirrorDocParams(ByVal data As DataSet)
        ' Mirror docparams ...
        If (data Is Nothing) Then
            Return
        End If

        Dim dtParams As DataTable
        ' Parameters are copied only when the set has no DOCPARAMS table yet; an existing one is
        ' kept as is.
        If Me._rr.Request.DocParamExists Then
            dtParams = Me._rr.Request.Table("DOCPARAMS")
            If (dtParams IsNot Nothing) AndAlso Not data.Tables.Contains("DOCPARAMS") Then
                data.Tables.Add(dtParams.Copy)
            End If
        End If
    End Sub

    Public Sub AddTarget(ByVal docIdx As Integer, ByVal targetUsage As String, ByVal name As String, Optional ByVal ver As String = "", Optional ByVal opt As Boolean = False)
        SyncLock Me._targetViews
            ' Targets are recorded only for outgoing responses; otherwise the call does nothing.
            If (Me.Direction And enumDirections.Out) > 0 Then
                ' The document index is stored as given, without checking that such a document
                ' exists.
                Me._dtTargets.Rows.Add(New Object() {docIdx, targetUsage, name, ver, opt})
            End If
        End SyncLock
    End Sub

End Class
