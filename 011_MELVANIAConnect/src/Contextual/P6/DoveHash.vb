' Stores and looks up DOVEHASH records on a server through the ThinClient given to New, in
' synchronous and asynchronous forms. Adding walks an item tree depth first: each node gets a
' blank document, one row filled from the item with a fresh PKEY and its parent's key, and a
' CreateDocument call, and only then are its children added under that key. Lookups query the
' LISTING table by hash value, then keep fetching parent rows by key until none come back, and
' rebuild the rows into a tree of items linked by PARENTPKEY. Every call goes through the single
' Connection field, so nothing works after Dispose has cleared it.
Option Explicit On
Imports System.Threading
Imports PO6DoVeHash
Imports Lib02
Imports Lib02.Communication
Imports PatConstants.ContextSpecific.Filter
Imports MELVANIA.Core
Imports MELVANIA.Data
Imports MELVANIA.Diagnostics.Logging
Namespace Contextual.P6
    Public Class DoveHash
        Implements IDisposable
        ''' <summary>
        ''' Guards Dispose(Boolean) so its cleanup runs once; later calls only set it to True again.
        ''' </summary>
        Private disposedValue As Boolean

        ' IDisposable
        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then
                ' Only drops the reference and calls nothing on the ThinClient, so the client
                ' passed to New stays open and remains the caller's to close.
                Connection = Nothing
            End If
            Me.disposedValue = True
        End Sub

        ' Dieser Code wird von Visual Basic hinzugefügt, um das Dispose-Muster richtig zu implementieren.
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Ändern Sie diesen Code nicht. Fügen Sie oben in Dispose(bDisposing As Boolean) Bereinigungscode ein.
            Dispose(True)
        End Sub

        ''' <summary>
        ''' Set by New and cleared by Dispose; every server call reads it, so any method used after
        ''' Dispose dereferences Nothing.
        ''' </summary>
        Protected Connection As ThinClient
        ''' <summary>
        ''' The client is not checked here, so a Nothing argument only surfaces at the first server
        ''' call.
        ''' </summary>
        Public Sub New(tc As ThinClient)
            Connection = tc
        End Sub
        ''' <summary>
        ''' Goes to the overload without a transaction id, so each CreateDocument in the tree gets
        ''' its own new GUID; use the overload with transactionId to share one id. The root gets an
        ''' empty parent key.
        ''' </summary>
        Public Function Add(item As PO6DoVeHash.DoVeHash) As Boolean
            Return AddCore(item, String.Empty)
        End Function
        ''' <summary>
        ''' Returns False at the first failed server call and stops there; documents already created
        ''' for ancestors and earlier siblings stay on the server, as nothing here removes them.
        ''' Each child is checked too, so a blank DoVeId deep in the tree throws after its ancestors
        ''' were created.
        ''' </summary>
        Private Function AddCore(item As PO6DoVeHash.DoVeHash, parentPkey As String) As Boolean
            If item Is Nothing Then Throw New ArgumentNullException(NameOf(item))
            If String.IsNullOrWhiteSpace(item.DoVeId) Then Throw New InvalidOperationException("DoveId of parameter item may not be empty")
            Dim currentResponse As ServerResponse = Connection.NewDocument("P6.DOVEHASH")
            If currentResponse.ServerErrorCode <> PatConstants.enumReturnCode.OK Then
                Logger.Log("AddDoveHash: NewDocument failed. " & currentResponse.GetErrorMessage())
                Return False
            End If
            Dim dsDoveHash As DataSet = currentResponse.GetFirstDataOf("P6.DOVEHASH")
            If dsDoveHash Is Nothing OrElse Not dsDoveHash.Tables.Contains("DOVEHASH") Then
                Logger.Log("AddDoveHash: Unexpected return value of NewDocument")
                Return False
            End If
            ' rückverweis nicht mehr setzen. (rekursiv löschen ist nicht mehr aktiv zulässig)
            AddDoveHashRow(dsDoveHash, item, parentPkey)
            ' A new "N"-format GUID (32 hex digits, no hyphens) is made per call, so no two nodes
            ' share a transaction id in this overload.
            currentResponse = Connection.CreateDocument("P6.DOVEHASH", dsDoveHash.Tables("DOVEHASH").Rows(0), Guid.NewGuid.ToString("N"), False)
            If currentResponse.ServerErrorCode <> PatConstants.enumReturnCode.OK Then
                Logger.Log("AddDoveHash: CreateDocument failed " & currentResponse.GetErrorMessage())
                Return False
            End If
            For Each child As PO6DoVeHash.DoVeHash In item.Items
                ' A tree A→B→C is sent as A with an empty PARENTPKEY, B with A's PKEY and C with
                ' B's PKEY, each parent created before its children.
                If Not AddCore(child, CType(dsDoveHash.Tables("DOVEHASH").Rows(0).Item("PKEY"), String)) Then
                    Return False
                End If
            Next
            Return True
        End Function
        Public Function Add(item As PO6DoVeHash.DoVeHash, transactionId As String) As Boolean
            Return AddCore(item, String.Empty, transactionId)
        End Function
        ''' <summary>
        ''' Same walk as the other AddCore, but every node is sent with the one transactionId, and
        ''' there is no check that NewDocument returned a DOVEHASH table, so a missing table shows
        ''' up as an exception, not False.
        ''' </summary>
        Private Function AddCore(item As PO6DoVeHash.DoVeHash, parentPkey As String, transactionId As String) As Boolean
            If item Is Nothing Then Throw New ArgumentNullException(NameOf(item))
            If String.IsNullOrWhiteSpace(item.DoVeId) Then Throw New InvalidOperationException("DoveId of parameter item may not be empty")
            Dim currentResponse As ServerResponse = Connection.NewDocument("P6.DOVEHASH")
            If currentResponse.ServerErrorCode <> PatConstants.enumReturnCode.OK Then
                Logger.Log("AddDoveHash: NewDocument failed " & currentResponse.GetErrorMessage())
                Return False
            End If
            Dim dsDoveHash As DataSet = currentResponse.GetFirstDataOf("P6.DOVEHASH")
            AddDoveHashRow(dsDoveHash, item, parentPkey)

            currentResponse = Connection.CreateDocument("P6.DOVEHASH", dsDoveHash.Tables("DOVEHASH").Rows(0), transactionId, False)
            If currentResponse.ServerErrorCode <> PatConstants.enumReturnCode.OK Then
                Logger.Log("AddDoveHash: CreateDocument failed " & currentResponse.GetErrorMessage())
                Return False
            End If
            For Each child As PO6DoVeHash.DoVeHash In item.Items
                If Not AddCore(child,
                               CType(dsDoveHash.Tables("DOVEHASH").Rows(0).Item("PKEY"), String),
                               transactionId) Then
                    Return False
                End If
            Next
            Return True
        End Function
        ''' <summary>
        ''' Keys are set before DataSetMerger copies the item's values into the row, and the row is
        ''' then appended to the DOVEHASH table.
        ''' </summary>
        Private Shared Sub AddDoveHashRow(ds As DataSet, item As PO6DoVeHash.DoVeHash, parentPkey As String)
            Dim dr As DataRow = ds.Tables("DOVEHASH").NewRow
            ' The record key is generated on the client, one GUID per node, and children read it
            ' back from the row to use as their PARENTPKEY.
            dr.Item("PKEY") = Guid.NewGuid.ToString("N")
            dr.Item("PARENTPKEY") = parentPkey
            ' rückverweis nicht mehr setzen. (rekursiv löschen ist nicht mehr aktiv zulässig)
            DataSetMerger.Merge(dr, item)
            ds.Tables("DOVEHASH").Rows.Add(dr)
        End Sub
        ''' <summary>
        ''' One query per call; True as soon as any listed row has the same hash, wherever it sits
        ''' in a tree.
        ''' </summary>
        Public Function Exists(doveHash As PO6DoVeHash.DoVeHash) As Boolean
            If doveHash Is Nothing Then Throw New ArgumentNullException(NameOf(doveHash))
            Using result As DataSet = GetItemsByHashValue(doveHash.HashValue)
                Return result.Tables("LISTING").Rows.Count <> 0
            End Using
        End Function

        ''' <summary>
        ''' Replaces DetectedItems with the matches plus all their ancestors, rebuilt as trees, so a
        ''' match whose chain reaches a root appears under that root.
        ''' </summary>
        Public Sub Detect(doveHash As PO6DoVeHash.DoVeHash)
            If doveHash Is Nothing Then Throw New ArgumentNullException(NameOf(doveHash))
            Using result As DataSet = GetItemsByHashValue(doveHash.HashValue)
                Dim parentPkeys As List(Of String) = ExtractParentPkeys(result)
                If parentPkeys.Count > 0 Then
                    ' Only the LISTING table is merged; with preserveChanges True existing rows
                    ' keep their current values when the merged data holds the same row, and
                    ' columns missing from the target are dropped.
                    result.Tables("LISTING").Merge(GetItemsByPkeys(parentPkeys).Tables("LISTING"), True, MissingSchemaAction.Ignore)
                End If
                doveHash.DetectedItems = DoVeHashDataTableToObject(result.Tables("LISTING"))
            End Using
        End Sub

        Private Function GetItemsByPkeysRequest(pkeys As List(Of String)) As DataSet
            Dim dsRequest As New DataSet
            ' The keys are passed as one XML filter entry under "NONE.PKEYS".
            DataFacadeRequest.AddFilterInfo(dsRequest, "NONE.PKEYS", "A", StaticFilters.PKeysToXml(pkeys.ToArray))
            Return dsRequest
        End Function

        ''' <summary>
        ''' Recursive: fetches the rows for the given keys, then calls itself with their parent keys
        ''' and merges that result in. For a match C with chain C→B→A, the first call fetches B, the
        ''' nested call fetches A, and the next call ends the chain when it gets no rows or no
        ''' parent keys.
        ''' </summary>
        Private Function GetItemsByPkeys(pkeys As List(Of String)) As DataSet
            If pkeys Is Nothing OrElse pkeys.Count = 0 Then Return New DataSet

            Dim result As DataSet = Connector.GetDataSet(Connection.DoQuery("P6.DOVEHASH", GetItemsByPkeysRequest(pkeys)), "PS.LIST")
            ' enthält auch DOVEHASH.FILE, was wahnsinnig viel Speicher brauchen kann
            result.RemoveTablesExcept("LISTING")

            ' Stops the recursion when the query returned no LISTING table or no rows.
            If result.Tables.Contains("LISTING") AndAlso result.Tables("LISTING").Rows.Count > 0 Then
                result.Merge(GetItemsByPkeys(ExtractParentPkeys(result)))
            End If

            Return result
        End Function

        ''' <summary>
        ''' Only DBNull keys are skipped, so empty strings pass through; Distinct makes a parent
        ''' shared by several rows be requested once.
        ''' </summary>
        Private Function ExtractParentPkeys(result As DataSet) As List(Of String)
            Return (From dr As DataRow In result.Tables("LISTING").Rows
                    Where Not dr.IsNull("PARENTPKEY")
                    Select CStr(dr.Item("PARENTPKEY"))).Distinct.ToList
        End Function

        Private Function DoVeHashDataTableToObject(dtDOVEHASH As DataTable) As List(Of PO6DoVeHash.DoVeHash)
            Dim result As New List(Of PO6DoVeHash.DoVeHash)
            ' Only rows with DBNull or empty PARENTPKEY become roots, so rows whose parent is not in the
            ' table never appear in the tree.
            For Each dr As DataRow In (From dr1 As DataRow In dtDOVEHASH Where dr1.IsNull("PARENTPKEY") OrElse CStr(dr1("PARENTPKEY")) = String.Empty).ToList()
                Dim item As PO6DoVeHash.DoVeHash = DoVeHashDataRowToObject(dr)
                ' Children are matched against this row's ID column, while Add writes keys into
                ' PKEY.
                item.Items = DoVeHashDataTableToObject(dtDOVEHASH, CStr(dr("ID")))
                result.Add(item)
            Next
            Return result
        End Function

        Private Function DoVeHashDataTableToObject(dtDOVEHASH As DataTable, parentPkey As String) As List(Of PO6DoVeHash.DoVeHash)
            Dim result As New List(Of PO6DoVeHash.DoVeHash)
            ' The key comparison is Object = String under late binding, and each level rescans the
            ' whole table, so the cost grows with rows times nodes.
            For Each dr As DataRow In (From dr1 As DataRow In dtDOVEHASH Where Not dr1.IsNull("PARENTPKEY") AndAlso dr1("PARENTPKEY") = parentPkey).ToList()
                Dim item As PO6DoVeHash.DoVeHash = DoVeHashDataRowToObject(dr)
                item.Items = DoVeHashDataTableToObject(dtDOVEHASH, CStr(dr("ID")))
                result.Add(item)
            Next
            Return result
        End Function

        Private Function DoVeHashDataRowToObject(dhr As DataRow) As PO6DoVeHash.DoVeHash
            ' A missing row gives an empty item, and DBNull columns become String.Empty; Items is
            ' filled by the caller, not here.
            If dhr Is Nothing Then Return New PO6DoVeHash.DoVeHash
            ' The DOVEPKEY column becomes DoVeId.
            Return New PO6DoVeHash.DoVeHash With
                {
                    .HashValue = If(dhr.IsNull("HASHVALUE"), String.Empty, CStr(dhr.Item("HASHVALUE"))),
                    .FileNameBase = If(dhr.IsNull("FILENAMEBASE"), String.Empty, CStr(dhr.Item("FILENAMEBASE"))),
                    .FileNameExt = If(dhr.IsNull("FILENAMEEXT"), String.Empty, CStr(dhr.Item("FILENAMEEXT"))),
                    .DoVeId = If(dhr.IsNull("DOVEPKEY"), String.Empty, CStr(dhr.Item("DOVEPKEY")))
                    }
        End Function

        ''' <summary>
        ''' Adds one SQL filter entry per hash value to a fresh request DataSet.
        ''' </summary>
        Private Function GetItemsByHashValueRequest(ParamArray hashValues As String()) As DataSet
            Dim dsRequest As New DataSet
            For i As Integer = 0 To hashValues.Count - 1
                Dim idx As String = String.Format("A", CStr(i))
                ' Nothing becomes an empty string and single quotes are doubled for the SQL
                ' literal, so ab'c is sent as HASHVALUE = 'ab''c'.
                Dim hashValue As String = If(hashValues(i), String.Empty).Replace("'", "''")
                ' The doubled braces are literal in the interpolated string, so the filter text
                ' starts with {A:P6.DOVEHASH}.HASHVALUE.
                DataFacadeRequest.AddFilterInfo(dsRequest, "NONE.SQL", idx, $"{{A:P6.DOVEHASH}}.HASHVALUE = '{hashValue}'")
            Next
            Return dsRequest
        End Function

        Private Function GetItemsByHashValueResult(response As ServerResponse) As DataSet
            ' Callers read the LISTING table from this result.
            Return Connector.GetDataSet(response, "PS.LIST")
        End Function

        Private Function GetItemsByHashValue(hashValue As String) As DataSet
            Return GetItemsByHashValueResult(Connection.DoQuery("P6.DOVEHASH", GetItemsByHashValueRequest(hashValue)))
        End Function

        ''' <summary>
        ''' The given transactionId is shared by every document in the tree.
        ''' </summary>
        Public Async Function AddAsync(item As PO6DoVeHash.DoVeHash, transactionId As String, ct As CancellationToken) As Task(Of Boolean)
            Return Await AddCoreAsync(item, String.Empty, transactionId, ct)
        End Function

        ''' <summary>
        ''' Makes one GUID for the whole tree, unlike the synchronous Add(item), where each node
        ''' gets its own.
        ''' </summary>
        Private Async Function AddCoreAsync(item As PO6DoVeHash.DoVeHash, parentPkey As String, ct As CancellationToken) As Task(Of Boolean)
            Return Await AddCoreAsync(item, parentPkey, Guid.NewGuid.ToString("N"), ct)
        End Function

        ''' <summary>
        ''' Task.Run moves the blocking server calls off the caller; the token is checked before
        ''' each node and can stop a task that has not started, but it does not interrupt a server
        ''' call already running.
        ''' </summary>
        Private Async Function AddCoreAsync(item As PO6DoVeHash.DoVeHash, parentPkey As String, transactionId As String, ct As CancellationToken) As Task(Of Boolean)
            If item Is Nothing Then Throw New ArgumentNullException(NameOf(item))
            If String.IsNullOrWhiteSpace(item.DoVeId) Then Throw New InvalidOperationException("DoveId of parameter item may not be empty")
            ct.ThrowIfCancellationRequested()
            Dim currentResponse As ServerResponse = Await Task.Run(Function() Connection.NewDocument("P6.DOVEHASH"), ct)
            If currentResponse.ServerErrorCode <> PatConstants.enumReturnCode.OK Then
                Logger.Log("AddDoveHash: NewDocument failed " & currentResponse.GetErrorMessage())
                Return False
            End If
            Dim dsDoveHash As DataSet = currentResponse.GetFirstDataOf("P6.DOVEHASH")
            AddDoveHashRow(dsDoveHash, item, parentPkey)

            currentResponse = Await Task.Run(Function() Connection.CreateDocument("P6.DOVEHASH", dsDoveHash.Tables("DOVEHASH").Rows(0), transactionId, False), ct)
            If currentResponse.ServerErrorCode <> PatConstants.enumReturnCode.OK Then
                Logger.Log("AddDoveHash: CreateDocument failed " & currentResponse.GetErrorMessage())
                Return False
            End If
            For Each child As PO6DoVeHash.DoVeHash In item.Items
                ' Children are awaited one at a time, so their order is kept and each subtree
                ' finishes before the next sibling starts.
                If Not Await AddCoreAsync(child,
                                          CType(dsDoveHash.Tables("DOVEHASH").Rows(0).Item("PKEY"), String),
                                          transactionId,
                                          ct) Then
                    Return False
                End If
            Next
            Return True
        End Function

        ''' <summary>
        ''' Uses CancellationToken.None, so the query cannot be cancelled.
        ''' </summary>
        Public Async Function ExistsAsync(doveHash As PO6DoVeHash.DoVeHash) As Task(Of Boolean)
            Return Await ExistsAsync(doveHash, CancellationToken.None)
        End Function

        Public Async Function ExistsAsync(doveHash As PO6DoVeHash.DoVeHash, ct As CancellationToken) As Task(Of Boolean)
            If doveHash Is Nothing Then Throw New ArgumentNullException(NameOf(doveHash))
            Using result As DataSet = Await GetItemsByHashValueAsync(doveHash.HashValue, ct)
                Return result.Tables("LISTING").Rows.Count <> 0
            End Using
        End Function

        Public Async Function DetectAsync(doveHash As PO6DoVeHash.DoVeHash) As Task
            Await DetectAsync(doveHash, CancellationToken.None)
        End Function

        ''' <summary>
        ''' Unlike Detect, this merges the whole DataSet returned by the parent lookup, checks the
        ''' token between steps, and attaches the query result to any exception before rethrowing
        ''' it.
        ''' </summary>
        Public Async Function DetectAsync(doveHash As PO6DoVeHash.DoVeHash, ct As CancellationToken) As Task
            If doveHash Is Nothing Then Throw New ArgumentNullException(NameOf(doveHash))
            Using result As DataSet = Await GetItemsByHashValueAsync(doveHash.HashValue, ct)
                Try
                    ct.ThrowIfCancellationRequested()
                    Dim parentPkeys As List(Of String) = ExtractParentPkeys(result)
                    If parentPkeys.Count > 0 Then
                        ' Calls the synchronous GetItemsByPkeys, so this step blocks the current
                        ' thread and the token is only seen again after it returns.
                        result.Merge(GetItemsByPkeys(parentPkeys), True, MissingSchemaAction.Ignore)
                    End If
                    ct.ThrowIfCancellationRequested()
                    doveHash.DetectedItems = DoVeHashDataTableToObject(result.Tables("LISTING"))
                    ct.ThrowIfCancellationRequested()
                Catch ex As Exception
                    If result IsNot Nothing Then
                        ' Stores the dataset as XML under the key "DocumentHashResult"; the bare
                        ' Throw keeps the original stack trace.
                        ex.AddOrUpdateData("DocumentHashResult", result.ToXml)
                    End If
                    Throw
                End Try
            End Using
        End Function

        Private Async Function GetItemsByPkeysAsync(pkeys As List(Of String)) As Task(Of DataSet)
            Return Await GetItemsByPkeysAsync(pkeys, CancellationToken.None)
        End Function

        ''' <summary>
        ''' Same recursion as GetItemsByPkeys, using DoQueryAsync and passing the token to the
        ''' nested calls.
        ''' </summary>
        Private Async Function GetItemsByPkeysAsync(pkeys As List(Of String), ct As CancellationToken) As Task(Of DataSet)
            If pkeys Is Nothing OrElse pkeys.Count = 0 Then Return New DataSet

            Dim result As DataSet = Connector.GetDataSet(Await Connector.DoQueryAsync(Connection, "P6.DOVEHASH", GetItemsByPkeysRequest(pkeys)), "PS.LIST")
            ' enthält auch DOVEHASH.FILE, was wahnsinnig viel Speicher brauchen kann
            result.RemoveTablesExcept("LISTING")

            If result.Tables.Contains("LISTING") AndAlso result.Tables("LISTING").Rows.Count > 0 Then
                result.Merge(Await GetItemsByPkeysAsync(ExtractParentPkeys(result), ct))
            End If

            Return result
        End Function

        Private Async Function GetItemsByHashValueAsync(hashValue As String) As Task(Of DataSet)
            Return Await GetItemsByHashValuesAsync({hashValue}, CancellationToken.None)
        End Function

        Private Async Function GetItemsByHashValueAsync(hashValue As String, ct As CancellationToken) As Task(Of DataSet)
            Return Await GetItemsByHashValuesAsync({hashValue}, ct)
        End Function

        Private Async Function GetItemsByHashValuesAsync(hashValues As String(), ct As CancellationToken) As Task(Of DataSet)
            ' The request is built before the token check, so a cancelled token stops the call
            ' before anything is sent.
            Dim dsRequest As DataSet = GetItemsByHashValueRequest(hashValues.ToArray)
            ct.ThrowIfCancellationRequested()
            Return GetItemsByHashValueResult(Await Connector.DoQueryAsync(Connection, "P6.DOVEHASH", dsRequest, ct))
        End Function

        Public Async Function AddAsync(item As PO6DoVeHash.DoVeHash) As Task(Of Boolean)
            ' Goes through the three-argument AddCoreAsync, which makes a single "N"-format GUID
            ' for the whole tree.
            Return Await AddCoreAsync(item, String.Empty, CancellationToken.None)
        End Function

        Public Async Function AddAsync(item As PO6DoVeHash.DoVeHash, ct As CancellationToken) As Task(Of Boolean)
            ' Guid.ToString() uses the default "D" format, 36 characters with hyphens, unlike the
            ' 32-digit "N" ids made by the other overloads.
            Return Await AddAsync(item, Guid.NewGuid.ToString(), ct)
        End Function
    End Class

End Namespace
