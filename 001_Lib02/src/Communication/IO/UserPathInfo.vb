Imports System.IO
Imports System.Runtime.Serialization
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading
Imports Lib02.Security
Imports StringHlp

Namespace Communication.IO
  ''' <summary>
  ''' Tree node for one firm's user path settings. The root is created with no criteria, and
  ''' children sit four levels deep, keyed by user id, LAN client, LAN document and workstation.
  ''' Every node of a tree shares the same service and the same two document sets. A leaf holds the
  ''' storages that apply to that combination of criteria.
  ''' </summary>
  <Serializable>
  Public Class UserPathInfo
    Implements ISerializable

    ''' <summary>
    ''' Any key that starts with this character is collapsed to it by GetValidKey. Find uses a child
    ''' with this key as the fallback when no exact child leads to a result.
    ''' </summary>
    Public Const csUnspecificCriteria As String = "~"

    ''' <summary>
    ''' Keys are normalized by GetValidKey before they are stored or looked up. The dictionary's
    ''' default comparer is case-sensitive, so lookups only match because Add and ToStack normalize
    ''' keys the same way.
    ''' </summary>
    Private _children As New Dictionary(Of String, UserPathInfo)
    Public ReadOnly Firm As String
    Public ReadOnly LanClient As String
    Public ReadOnly LanDocument As String
    ''' <summary>
    ''' Every node of one tree refers to the same set instance. It holds document names as they were
    ''' passed to Add, and the companion set holds their lower-cased forms. Nodes built by
    ''' deserialization leave both sets Nothing.
    ''' </summary>
    Private _lanDocuments As HashSet(Of String)
    Private _lanDocumentKeys As HashSet(Of String)
    Protected _service As Service

    ''' <summary>
    ''' Storage built from the PATHBER ranges in UpdateUserPathInfos, or taken from Import. Several
    ''' members dereference it without a check, so they expect a leaf that has it set.
    ''' </summary>
    Private _storageDOVE As StorageInfo
    ''' <summary>
    ''' Id of the XDOC storage. StorageXDOC resolves this id lazily into _storageXDOC, and only the
    ''' id is kept when the node is serialized.
    ''' </summary>
    Private _storageIdXDOC As String
    Private _storageXDOC As StorageInfo
    Public ReadOnly UserId As String
    Public ReadOnly Workstation As String

    ''' <summary>
    ''' criteriaKeys fill UserId, LanClient, LanDocument and Workstation in that order, and missing
    ''' positions stay Nothing. For example, a node created at depth 2 receives two keys, so only
    ''' UserId and LanClient are set.
    ''' </summary>
    Protected Sub New(service As Service, firm As String, lanDocuments As HashSet(Of String), lanDocumentKeys As HashSet(Of String), ParamArray criteriaKeys As String())
      Dim cnt = If(criteriaKeys Is Nothing, 0, criteriaKeys.Length)
      _lanDocuments = lanDocuments
      _lanDocumentKeys = lanDocumentKeys
      _service = service
      Me.Firm = firm
      Me.UserId = If(cnt > 0, criteriaKeys(0), Nothing)
      Me.LanClient = If(cnt > 1, criteriaKeys(1), Nothing)
      Me.LanDocument = If(cnt > 2, criteriaKeys(2), Nothing)
      Me.Workstation = If(cnt > 3, criteriaKeys(3), Nothing)
    End Sub
    ''' <summary>
    ''' Attaches the node to the shared service and passes Nothing for the document sets. As a
    ''' result, GetLanDocuments on such a node returns only its own LanDocument, and the XDOC
    ''' storage is reloaded from the id on demand.
    ''' </summary>
    Protected Sub New(info As SerializationInfo, context As StreamingContext)
      Me.New(Service._singleton, info.GetString("Firm"), Nothing, Nothing,
             New String() {info.GetString("UserId"), info.GetString("LanClient"), info.GetString("LanDocument"), info.GetString("Workstation")})
      _storageDOVE = DirectCast(info.GetValue("StorageDOVE", GetStorageInfoType), StorageInfo)
      _storageIdXDOC = info.GetString("StorageIdXDOC")
    End Sub

    ''' <summary>
    ''' Writes the same names that the deserialization constructor reads. Children and the resolved
    ''' XDOC storage are not written, so each serialized node stands alone without its subtree.
    ''' </summary>
    Protected Overridable Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
      info.AddValue("Firm", Me.Firm)
      info.AddValue("UserId", Me.UserId)
      info.AddValue("LanClient", Me.LanClient)
      info.AddValue("LanDocument", Me.LanDocument)
      info.AddValue("Workstation", Me.Workstation)
      info.AddValue("StorageDOVE", _storageDOVE, GetStorageInfoType)
      info.AddValue("StorageIdXDOC", _storageIdXDOC)
    End Sub
    Private Sub ISerializable_GetObjectData(info As SerializationInfo, context As StreamingContext) Implements ISerializable.GetObjectData
      Me.GetObjectData(info, context)
    End Sub

    ''' <summary>
    ''' Derived node types can override this to store and read _storageDOVE as a different storage
    ''' type.
    ''' </summary>
    Protected Overridable Function GetStorageInfoType() As Type
      Return GetType(StorageInfo)
    End Function

    ''' <summary>
    ''' Walks from this node down four levels under the service lock and creates missing children as
    ''' it goes. Each new child gets the normalized keys collected so far as its criteria. For
    ''' example, Add("Bob","PC1","Docs","WS") follows "Bob", then "pc1", "docs" and "ws", because
    ''' the user id keeps its case and the rest are lower-cased. The node for "pc1" is created with
    ''' the keys {"Bob","pc1"}, so its LanClient is "pc1".
    ''' </summary>
    Protected Function Add(userId As String, lanClient As String, lanDocument As String, workstation As String,
                           storageIdXDOC As String) As UserPathInfo
      Dim criteriaKeys = New String() {userId, lanClient, lanDocument, workstation}
      Dim lockTaken As Boolean = False
      Try
        _service.BeginCriticalSection(lockTaken)
        _lanDocuments.Add(lanDocument)
        ' A Nothing document is recorded as an empty key here, while the raw Nothing goes into the
        ' other set.
        _lanDocumentKeys.Add(If(lanDocument, String.Empty).ToLowerInvariant)
        Dim upi = Me
        Dim keys As New List(Of String)(4)
        For k = 0 To criteriaKeys.Length - 1
          Dim key = GetValidKey(criteriaKeys(k), k <> 0)
          keys.Add(key)
          ' Goes through the overridable factory so that a derived service builds derived nodes.
          ' All children receive the same shared document sets.
          If Not upi._children.ContainsKey(key) Then upi._children.Add(key, _service.CreateUserPathInfo(Me.Firm, _lanDocuments, _lanDocumentKeys, keys.ToArray))
          upi = upi._children.Item(key)
        Next
        ' Drops the resolved storage so that the next StorageXDOC read loads it again from the new
        ' id.
        upi._storageXDOC = Nothing
        upi._storageIdXDOC = storageIdXDOC
        Return upi
      Finally
        If lockTaken Then _service.EndCriticalSection()
      End Try
    End Function

    ''' <summary>
    ''' Lists the public fields declared directly on the runtime type whose string value is not
    ''' empty, as items like "UserId = 'bob'", sorted and joined. On an instance of a derived type,
    ''' the fields declared in this class are left out. GetFields also returns the public constant,
    ''' so it appears whenever it is declared on the runtime type.
    ''' </summary>
    Public ReadOnly Property Criteria As String
      Get
        Dim crlf = ", "
        Dim nonEmptyCriteriaStrings = Me.GetType().GetFields().
                                                Select(Function(fi) New With {fi, .value = CType(fi.GetValue(Me), String)}).
                                                Where(Function(c) Not String.IsNullOrEmpty(c.value) AndAlso c.fi.DeclaringType Is Me.GetType()).
                                                Select(Function(c) New With {c, .item = c.fi.Name & " = '" & c.value & "'"}).
                                                Select(Function(c) c.item)
        Return String.Join(crlf, nonEmptyCriteriaStrings.OrderBy(Function(item) item))
      End Get
    End Property
    Protected Function Find(userId As String, lanClient As String, lanDocument As String, workstation As String) As UserPathInfo
      Return Find(ToStack(userId, lanClient, lanDocument, workstation))
    End Function
    ''' <summary>
    ''' Pops one key and searches the exact child first. If that subtree yields nothing, it retries
    ''' the same remaining keys under the "~" child, so an exact match wins at each level and the
    ''' search backtracks to a wildcard higher up. For example, looking up
    ''' ("bob","pc1","docs","ws9") with no "ws9" child but a "~" child returns the "~" leaf. An
    ''' empty stack returns the current node.
    ''' </summary>
    Protected Function Find(keys As Stack(Of String)) As UserPathInfo
      If keys Is Nothing OrElse keys.Count = 0 Then
        Return Me
      Else
        Dim key = keys.Pop()
        Dim lockTaken As Boolean = False
        Try
          _service.BeginCriticalSection(lockTaken)
          ' Recursive calls take the lock again while holding it; Monitor allows the same thread
          ' to re-enter.
          Dim upi = If(_children.ContainsKey(key), _children.Item(key).Find(keys), Nothing)
          Return If(upi, If(_children.ContainsKey(csUnspecificCriteria), _children.Item(csUnspecificCriteria).Find(keys), Nothing))
        Finally
          ' Pushing the key back restores the stack, so the wildcard retry in the caller sees the
          ' same keys.
          keys.Push(key)
          If lockTaken Then _service.EndCriticalSection()
        End Try
      End If
    End Function

    ''' <summary>
    ''' Returns raw names, so names that differ only in case can appear twice. The selector filters
    ''' in both of its branches, and sorting happens only when ordered is True.
    ''' </summary>
    Public Function GetLanDocuments(Optional ordered As Boolean = False, Optional selector As Func(Of String, Boolean) = Nothing) As String()
      If _lanDocuments Is Nothing Then
        Return {Me.LanDocument}
      ElseIf ordered Then
        Return _lanDocuments.Where(Function(lanDocument) selector Is Nothing OrElse selector(lanDocument)).
          Select(Function(lanDocument) lanDocument).
          OrderBy(Function(lanDocument) lanDocument).ToArray
      ElseIf selector Is Nothing Then
        Return _lanDocuments.ToArray
      Else
        Return _lanDocuments.Where(Function(lanDocument) selector(lanDocument)).
          Select(Function(lanDocument) lanDocument).ToArray
      End If
    End Function

    ''' <summary>
    ''' Returns every DOVE item plus the XDOC items whose key contains "@", which are the composite
    ''' keys read through the two-key indexer. On a key collision the DOVE item is kept.
    ''' </summary>
    Public Function GetStorageItemsDOVE() As Dictionary(Of String, StorageInfo.StorageItem)
      Dim result As New Dictionary(Of String, StorageInfo.StorageItem)
      Dim xdocStorage = Me.StorageXDOC
      For Each key In _storageDOVE.Keys(True)
        result.Add(key, _storageDOVE.Item(key))
      Next
      If xdocStorage IsNot Nothing Then
        For Each key In xdocStorage.Keys(True)
          If key.Contains("@") AndAlso Not result.ContainsKey(key) Then result.Add(key, xdocStorage.Item(key))
        Next
      End If
      Return result
    End Function
    ''' <summary>
    ''' Returns the complement of the XDOC items merged above, that is, only the keys without "@".
    ''' The result is an empty dictionary when there is no XDOC storage.
    ''' </summary>
    Public Function GetStorageItemsXDOC() As Dictionary(Of String, StorageInfo.StorageItem)
      Dim result As New Dictionary(Of String, StorageInfo.StorageItem)
      Dim xdocStorage = Me.StorageXDOC
      If xdocStorage IsNot Nothing Then
        For Each key In xdocStorage.Keys(True)
          If Not key.Contains("@") Then result.Add(key, xdocStorage.Item(key))
        Next
      End If
      Return result
    End Function
    ''' <summary>
    ''' For example, Nothing becomes "". With toInvariant set, "PC1" becomes "pc1". "~ALL" becomes
    ''' "~" whatever the case setting. The user id level is called with toInvariant False, so "Bob"
    ''' stays "Bob".
    ''' </summary>
    Protected Function GetValidKey(rawKey As String, toInvariant As Boolean) As String
      Dim key = If(rawKey, String.Empty)
      If toInvariant Then key = key.ToLowerInvariant
      Return (If(key.StartsWith(csUnspecificCriteria), csUnspecificCriteria, key))
    End Function

    Public Sub Remove(userId As String, lanClient As String, lanDocument As String, workstation As String)
      Remove(ToStack(userId, lanClient, lanDocument, workstation))
    End Sub
    ''' <summary>
    ''' Follows exact keys only and does not fall back to "~", unlike Find. At the target node it
    ''' clears all storages. Each level returns True when its node is left with no storage and no
    ''' children, so the parent prunes it and empty branches disappear upward. This method consumes
    ''' the stack.
    ''' </summary>
    Protected Function Remove(keys As Stack(Of String)) As Boolean
      If keys Is Nothing OrElse keys.Count = 0 Then
        _storageDOVE = Nothing
        _storageIdXDOC = Nothing
        _storageXDOC = Nothing
      Else
        Dim key = keys.Pop()
        Dim lockTaken As Boolean = False
        Try
          _service.BeginCriticalSection(lockTaken)
          If _children.ContainsKey(key) Then
            If _children.Item(key).Remove(keys) Then
              _children.Remove(key)
            End If
          End If
        Finally
          If lockTaken Then _service.EndCriticalSection()
        End Try
      End If
      Return (Me.StorageXDOC Is Nothing AndAlso _storageDOVE Is Nothing AndAlso _children.Count = 0)
    End Function

    ''' <summary>
    ''' The context picks the order in which storages are tried. The DOVE contexts try DOVE first
    ''' and then XDOC, "PO.XDOC" tries XDOC only, and any other context, including Nothing, tries
    ''' XDOC first and then DOVE. The first result that is not Nothing is returned.
    ''' </summary>
    Public Function SplitPath(serverName As String, driveOrRepositoryId As String, path As String,
                              Optional context As String = Nothing,
                              Optional fnGetRank As Func(Of StorageInfo.StorageItem, Integer) = Nothing) As Tuple(Of StorageInfo.StorageItem, String)
      Dim xdocStorage = Me.StorageXDOC
      Select Case context
        Case "P6.DOVE", "P6.DOVEMASK", "PW.DOVE"
          Return If(_storageDOVE.SplitPath(serverName, driveOrRepositoryId, path, fnGetRank),
                    If(xdocStorage Is Nothing, Nothing, xdocStorage.SplitPath(serverName, driveOrRepositoryId, path, fnGetRank)))
        Case "PO.XDOC"
          Return If(xdocStorage Is Nothing, Nothing, xdocStorage.SplitPath(serverName, driveOrRepositoryId, path, fnGetRank))
        Case Else
          Return If(If(xdocStorage Is Nothing, Nothing, xdocStorage.SplitPath(serverName, driveOrRepositoryId, path, fnGetRank)),
                    _storageDOVE.SplitPath(serverName, driveOrRepositoryId, path, fnGetRank))
      End Select
    End Function

    Default Public ReadOnly Property StorageItem(s495PKey As String) As StorageInfo.StorageItem
      Get
        Dim xdocStorage = Me.StorageXDOC
        Return If(xdocStorage Is Nothing, Nothing, xdocStorage.Item(s495PKey))
      End Get
    End Property
    ''' <summary>
    ''' An empty second key reads DOVE by the first key. Otherwise the method reads XDOC under the
    ''' composite key, so ("A","B") looks up "A@B".
    ''' </summary>
    Default Public ReadOnly Property StorageItem(k495PKey As String, reinPKey As String) As StorageInfo.StorageItem
      Get
        If String.IsNullOrEmpty(reinPKey) Then
          Return _storageDOVE.Item(k495PKey)
        Else
          Dim xdocStorage = Me.StorageXDOC
          Return If(xdocStorage Is Nothing, Nothing, xdocStorage.Item(k495PKey & "@" & reinPKey))
        End If
      End Get
    End Property
    ''' <summary>
    ''' Loads the storage once per id from the StorageInfo service. It stays Nothing while the id is
    ''' empty, and a Nothing result is retried on the next read.
    ''' </summary>
    Protected ReadOnly Property StorageXDOC As StorageInfo
      Get
        If _storageXDOC Is Nothing AndAlso Not String.IsNullOrEmpty(_storageIdXDOC) Then
          _storageXDOC = StorageInfo.Service._singleton.StorageInfo(Me.Firm, _storageIdXDOC)
        End If
        Return (_storageXDOC)
      End Get
    End Property

    ''' <summary>
    ''' Pushes in reverse, so values(0) ends up on top and is popped first. It applies the same
    ''' normalization as Add, so that stack keys match the dictionary keys. A Nothing array yields
    ''' Nothing, which Find and Remove treat as an empty stack.
    ''' </summary>
    Protected Function ToStack(ParamArray values As String()) As Stack(Of String)
      If values Is Nothing Then
        Return Nothing
      Else
        Dim result As New Stack(Of String)(values.Length)
        For k = values.Length - 1 To 0 Step -1
          result.Push(GetValidKey(values(k), k <> 0))
        Next
        Return result
      End If
    End Function
    Public Overrides Function ToString() As String
      Return String.Format("UserPathInfo(firm:='{0}', userId:='{1}', lanClient:='{2}', lanDocument:='{3}', workstation:='{4}')", Me.Firm, Me.UserId, Me.LanClient, Me.LanDocument, Me.Workstation)
    End Function

    ''' <summary>
    ''' Caches one root node per firm. A single lock object guards both the cache and every tree
    ''' mutation made through BeginCriticalSection.
    ''' </summary>
    Public Class Service
      Private _cachedUserPathInfos As New Dictionary(Of String, UserPathInfo)
      Protected _syncObject As New Object
      ''' <summary>
      ''' The prefix is a new random value each time the type is initialized, and every cache key is
      ''' this prefix followed by the firm.
      ''' </summary>
      Protected Shared ReadOnly _cacheIdentifierPrefix As String = Guid.NewGuid.ToString("N")
      Protected Friend Shared _singleton As Service = New Service

      Protected Sub New()
      End Sub

      ''' <summary>
      ''' Callers pass False and call EndCriticalSection in a Finally block only when the flag has
      ''' become True.
      ''' </summary>
      Public Sub BeginCriticalSection(ByRef lockTaken As Boolean)
        Monitor.Enter(_syncObject, lockTaken)
      End Sub
      ''' <summary>
      ''' The getter returns Nothing for an unknown key, and the setter inserts or replaces.
      ''' </summary>
      Default Protected Overridable Property CachedUserPathInfo(cacheKey As String) As UserPathInfo
        Get
          SyncLock _syncObject
            Return If(_cachedUserPathInfos.ContainsKey(cacheKey),
                      _cachedUserPathInfos.Item(cacheKey),
                      Nothing)
          End SyncLock
        End Get
        Set(value As UserPathInfo)
          SyncLock _syncObject
            If _cachedUserPathInfos.ContainsKey(cacheKey) Then
              _cachedUserPathInfos.Item(cacheKey) = value
            Else
              _cachedUserPathInfos.Add(cacheKey, value)
            End If
          End SyncLock
        End Set
      End Property
      Protected Shared ReadOnly Property CacheKey(firm As String) As String
        Get
          Return _cacheIdentifierPrefix & firm
        End Get
      End Property
      Public Overridable Sub ClearCache()
        SyncLock _syncObject
          _cachedUserPathInfos.Clear()
        End SyncLock
      End Sub

      Protected Friend Overridable Function CreateUserPathInfo(firm As String, lanDocuments As HashSet(Of String), lanDocumentKeys As HashSet(Of String), ParamArray criteriaKeys() As String) As UserPathInfo
        Return New UserPathInfo(Me, firm, lanDocuments, lanDocumentKeys, criteriaKeys)
      End Function

      ''' <summary>
      ''' Any exception from Monitor.Exit, for example when the calling thread does not hold the
      ''' lock, is ignored.
      ''' </summary>
      Public Sub EndCriticalSection()
        Try
          Monitor.Exit(_syncObject)
        Catch
        End Try
      End Sub

      ''' <summary>
      ''' Loads or builds the firm's root first. Any exception during the export gives Nothing.
      ''' </summary>
      Public Function Export(firm As String, userId As String, lanClient As String, workstation As String, sessionId As String) As Byte()
        Try
          Return SerializationHelper.Export(UserPathInfo(firm), userId, lanClient, workstation, sessionId)
        Catch : Return Nothing
        End Try
      End Function
      ''' <summary>
      ''' The base returns Nothing, so a root built by this class starts empty. Derived services
      ''' supply a DataSet with a "USERPATH" table.
      ''' </summary>
      Protected Overridable Function GetCurrentUserPathData(firm As String) As DataSet
        Return Nothing
      End Function
      Public Function GetLanDocuments(firm As String, Optional ordered As Boolean = False, Optional selector As Func(Of String, Boolean) = Nothing) As String()
        Return UserPathInfo(firm).GetLanDocuments(ordered, selector)
      End Function

      Public Sub Import(exportedData As Byte(), sessionId As String)
        SerializationHelper.Import(exportedData, sessionId)
      End Sub

      ''' <summary>
      ''' The next access to this firm rebuilds its root through GetCurrentUserPathData.
      ''' </summary>
      Public Overridable Function Remove(firm As String) As Boolean
        SyncLock _syncObject
          Return _cachedUserPathInfos.Remove(CacheKey(firm))
        End SyncLock
      End Function
      Public Sub Remove(firm As String, userId As String, lanClient As String, lanDocument As String, workstation As String)
        SyncLock _syncObject
          Dim uInfo = UserPathInfo(firm)
          If uInfo IsNot Nothing Then uInfo.Remove(userId, lanClient, lanDocument, workstation)
        End SyncLock
      End Sub

      Public Shared ReadOnly Property Singleton As Service
        Get
          Return _singleton
        End Get
      End Property

      ''' <summary>
      ''' If the root is not cached yet, it is first built from GetCurrentUserPathData, and these
      ''' rows are then added on top.
      ''' </summary>
      Public Sub UpdateUserPathInfos(firm As String, dtUserPath As DataTable)
        UpdateUserPathInfos(firm, UserPathInfo(firm), New HashSet(Of String), dtUserPath)
      End Sub
      ''' <summary>
      ''' Each row creates or reuses a leaf and gives it a fresh DOVE storage under a new random id.
      ''' A later row with the same criteria therefore replaces the storage of an earlier one. Full
      ''' access applies when PO5DOCDIRECT is true or the LAN client equals "SVR" ignoring case, and
      ''' it selects the item type "file" instead of "svrFile".
      ''' </summary>
      Protected Overridable Sub UpdateUserPathInfos(firm As String, userPathInfo As UserPathInfo, initializedUserPathInfos As HashSet(Of String), dtUserPath As DataTable)
        SyncLock _syncObject
          If dtUserPath IsNot Nothing Then
            ' Captures either an upper-case drive root or a UNC prefix with an optional share, and
            ' puts the rest in Path. For example, "\\srv\share\docs\a" gives Unc "\\srv\share" and
            ' Path "docs\a", and "C:\data\x" gives Drive "C:\" and Path "data\x".
            Dim pathRegex As New Regex("((?<Drive>[A-Z]\:\\)|(?<Unc>\\\\[^\\]+(\\[^\\]+)?)\\?)((?<Path>[\s\S]*))?",
                                       RegexOptions.ExplicitCapture Or RegexOptions.Singleline)
            For Each row As DataRow In dtUserPath.Rows
              Dim lanClient As String = DataFacade.ColValue(row, "LANCLIENT", Nothing, DataRowVersion.Current)
              Dim lanDocument As String = DataFacade.ColValue(row, "LANDOCUMENT", Nothing, DataRowVersion.Current)
              Dim fullAccess = CBool(DataFacade.ColValue(row, "PO5DOCDIRECT", Nothing, DataRowVersion.Current)) OrElse (String.Compare(lanClient, "SVR", True) = 0)
              Dim ber As New Bereich(3, CStr(DataFacade.ColValue(row, "PATHBER", Nothing, DataRowVersion.Current)))
              With userPathInfo.Add(DataFacade.ColValue(row, "USERID", Nothing, DataRowVersion.Current), lanClient, lanDocument, DataFacade.ColValue(row, "WORKSTATION", Nothing, DataRowVersion.Current), DataFacade.ColValue(row, "STORAGEID", Nothing, DataRowVersion.Current))
                ._storageDOVE = StorageInfo.Service._singleton.CreateStorageInfo(firm, Guid.NewGuid.ToString("N"), "P6.DOVE", lanDocument)
                Dim fileType = If(fullAccess, "file", "svrFile")
                For k = 0 To ber.Count - 1
                  Try
                    Dim itemPath As String = ber.Item(k)
                    If Not String.IsNullOrEmpty(itemPath) Then
                      ' GetFullPath resolves relative and dotted segments before matching, and it
                      ' throws on invalid paths, which the Catch below handles. A path that does
                      ' not match adds no item.
                      Dim pathMatch = pathRegex.Match(Path.GetFullPath(itemPath))
                      If pathMatch IsNot Nothing AndAlso pathMatch.Success Then
                        ._storageDOVE.Item = New StorageInfo.StorageItem(firm, ber.ItemId(k), fileType,
                                                                         pathMatch.Groups("Unc").Value, pathMatch.Groups("Drive").Value, pathMatch.Groups("Path").Value,
                                                                         Nothing, Nothing, Nothing, 0, False)
                      End If
                    End If
                  Catch
                    ' When a path throws, restricted entries are still registered without a
                    ' location, while full-access entries are skipped.
                    If Not fullAccess Then
                      ._storageDOVE.Item = New StorageInfo.StorageItem(firm, ber.ItemId(k), fileType, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 0, False)
                    End If
                  End Try
                Next
              End With
            Next
          End If
        End SyncLock
      End Sub

      ''' <summary>
      ''' Builds the root on first use and stores it in the cache before filling it, so it stays
      ''' cached even if filling stops partway.
      ''' </summary>
      Protected ReadOnly Property UserPathInfo(firm As String) As UserPathInfo
        Get
          SyncLock _syncObject
            Dim key = CacheKey(firm)
            Dim upi = CachedUserPathInfo(key)
            If upi Is Nothing Then
              Dim keys = GetCurrentUserPathData(firm)
              Dim dtUserPath As DataTable = If(keys Is Nothing, Nothing, keys.Tables("USERPATH"))
              upi = CreateUserPathInfo(firm, New HashSet(Of String), New HashSet(Of String))
              CachedUserPathInfo(key) = upi
              UpdateUserPathInfos(firm, upi, New HashSet(Of String), dtUserPath)
            End If
            Return upi
          End SyncLock
        End Get
      End Property
      Public ReadOnly Property UserPathInfo(firm As String, userId As String, lanClient As String, lanDocument As String, workstation As String) As UserPathInfo
        Get
          Return UserPathInfo(firm).Find(userId, lanClient, lanDocument, workstation)
        End Get
      End Property

      <Serializable>
      Private Class SerializationHelper
        Implements ISerializable

        Private Sub New()
        End Sub
        ''' <summary>
        ''' Field initializers run before this body, so both sets exist when CopyTo fills them.
        ''' </summary>
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
          CopyTo(info, "StorageInfos", _storageInfos)
          CopyTo(info, "UserPathInfos", _userPathInfos)
        End Sub

        ''' <summary>
        ''' Writes a count followed by the entries "Name[0]", "Name[1]" and so on, which CopyTo
        ''' reads back in the same layout. A count of zero adds nothing.
        ''' </summary>
        Private Sub AddValue(Of T)(info As SerializationInfo, name As String, source As HashSet(Of T))
          Dim values = source.ToArray
          info.AddValue(name & "Count", values.Length)
          For k = 0 To values.Length - 1
            info.AddValue(name & "[" & k & "]", values(k), GetType(T))
          Next
        End Sub
        Private Sub CopyTo(Of T)(info As SerializationInfo, name As String, destination As HashSet(Of T))
          Dim c = info.GetInt32(name & "Count")
          If c > 0 Then
            For k = 0 To c - 1
              destination.Add(CType(info.GetValue(name & "[" & k & "]", GetType(T)), T))
            Next
          End If
        End Sub
        Private Sub GetObjectData(info As SerializationInfo, context As StreamingContext) Implements ISerializable.GetObjectData
          AddValue(info, "StorageInfos", _storageInfos)
          AddValue(info, "UserPathInfos", _userPathInfos)
        End Sub

        Public Shared Function Export(userPathInfo As UserPathInfo, userId As String, lanClient As String, workstation As String, sessionId As String) As Byte()
          Dim sh As New SerializationHelper
          Return (sh.Export(userPathInfo, userId, lanClient, workstation, If(String.IsNullOrEmpty(sessionId), Nothing, SessionManager.SessionSetting(sessionId))))
        End Function
        ''' <summary>
        ''' For each lower-cased document key, this finds the best node for the given user, client
        ''' and workstation, using wildcard fallback, and collects it with its XDOC storage. Nodes
        ''' do not override Equals here, so a node matched by several documents is kept once.
        ''' Nothing is returned when no node is found or when encryption reports failure.
        ''' </summary>
        Private Function Export(userPathInfo As UserPathInfo, userId As String, lanClient As String, workstation As String, settings As SessionSetting) As Byte()
          For Each lanDocument As String In userPathInfo._lanDocumentKeys
            Dim upi = userPathInfo.Find(userId, lanClient, lanDocument, workstation)
            If upi IsNot Nothing Then
              Dim storage = upi.StorageXDOC
              _userPathInfos.Add(upi)
              If storage IsNot Nothing Then _storageInfos.Add(storage)
            End If
          Next
          If _userPathInfos.Count > 0 Then
            Dim f As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
            Using ms As New MemoryStream
              f.Serialize(ms, Me)
              If settings IsNot Nothing AndAlso settings.CryptoMode Then
                Using cms As New MemoryStream
                  ' Serialize leaves the position at the end, so the stream is rewound before
                  ' encrypting.
                  ms.Position = 0
                  Return If(settings.CryptoProvider.EncryptStream(ms, cms), cms.ToArray(), Nothing)
                End Using
              Else
                Return ms.ToArray()
              End If
            End Using
          End If
          Return Nothing
        End Function
        ''' <summary>
        ''' If decryption reports failure, the stream is emptied and nothing is imported. Any
        ''' exception ends the import silently, and the storages and nodes already applied stay
        ''' applied.
        ''' </summary>
        Public Shared Sub Import(exportedData As Byte(), sessionId As String)
          Try
            If exportedData IsNot Nothing AndAlso exportedData.Length > 0 Then
              Dim settings = If(String.IsNullOrEmpty(sessionId), Nothing, SessionManager.SessionSetting(sessionId))
              Using ms As New MemoryStream(exportedData)
                ms.Position = 0
                If settings IsNot Nothing AndAlso settings.CryptoMode Then
                  Using cms As New MemoryStream
                    If settings.CryptoProvider.DecryptStream(ms, cms) Then
                      ' The decrypted bytes replace the original content, so the rest of the
                      ' method reads one stream whether or not it was encrypted.
                      ms.SetLength(0)
                      cms.Position = 0
                      cms.CopyTo(ms)
                      ms.Position = 0
                    Else
                      ms.SetLength(0)
                    End If
                  End Using
                End If
                If ms.Length > 0 Then
                  Dim f As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
                  f.Binder = New ImportTypeBinder()
                  Dim sh As SerializationHelper = DirectCast(f.Deserialize(ms), SerializationHelper)
                  ' Storages are replaced before nodes are re-added. Imported items overwrite the
                  ' local items of the same firm and key, and the lazy XDOC lookup on each node
                  ' then finds the new content.
                  For Each si In sh._storageInfos
                    With StorageInfo.Service._singleton.StorageInfo(si.Firm, si.PKey)
                      .ClearItems()
                      For Each item As StorageInfo.StorageItem In si.Items
                        .Item = item
                      Next
                    End With
                  Next
                  For Each sh_upi In sh._userPathInfos
                    With sh_upi
                      ' Re-adds the node under the local firm root, loading that root if needed,
                      ' with the node's criteria and XDOC id, then attaches the imported DOVE
                      ' storage to the resulting leaf.
                      Service._singleton.UserPathInfo(.Firm).Add(.UserId, .LanClient, .LanDocument, .Workstation, ._storageIdXDOC)._storageDOVE = ._storageDOVE
                    End With
                  Next
                End If
              End Using
            End If
          Catch
          End Try
        End Sub

        Private _storageInfos As New HashSet(Of StorageInfo)
        Private _userPathInfos As New HashSet(Of UserPathInfo)

        ' Restricts the types read by Import to those written by Export
        Private NotInheritable Class ImportTypeBinder
          Inherits SerializationBinder
          ''' <summary>
          ''' Only SerializationHelper, StorageItem, types derived from UserPathInfo or StorageInfo,
          ''' primitives and String resolve. Every other name, and any type that cannot be loaded,
          ''' throws, and Import's Catch turns that into a silent no-op.
          ''' </summary>
          Public Overrides Function BindToType(assemblyName As String, typeName As String) As Type
            Dim t As Type = Type.GetType(typeName & ", " & assemblyName, False)
            If t IsNot Nothing AndAlso
               (t Is GetType(SerializationHelper) OrElse
                GetType(UserPathInfo).IsAssignableFrom(t) OrElse
                GetType(StorageInfo).IsAssignableFrom(t) OrElse
                t Is GetType(StorageInfo.StorageItem) OrElse
                t.IsPrimitive OrElse
                t Is GetType(String)) Then
              Return t
            End If
            Throw New SerializationException("Unexpected type in user path data: " & typeName)
          End Function
        End Class
      End Class
    End Class

  End Class
End Namespace
