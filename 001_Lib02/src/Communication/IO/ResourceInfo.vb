' Describes one stored resource (firm, context, keys, object ids, storage location, MIME type and
' weakly held content) and keeps recently used descriptions in a shared cache. Instances are built
' from DataSets, DataRows, a {Key:Value} synopsis string or explicit values, with ReadFromDOVE and
' ReadFromXDOC turning each context's column layout into the same fields. The nested
' ResourceInfoCollectionImpl keys entries by firm, context and pKey in three nested dictionaries.
' It also chains them from oldest to newest use through each instance's _previous and _next
' fields, and evicts by capacity and expiration. Its list and dictionaries change only while the
' lock on the top dictionary is held. Shared helpers build query descriptors, SELECT and UPDATE
' text for the supported contexts and write object id, name and references back into DataSets,
' while Copy clones an instance through the constructor marked CopyConstructorAttribute.
Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Text.RegularExpressions
Imports System.Xml
Imports Lib04.Common
Imports Lib04.Query
Imports Lib04.Serialization


Namespace Communication.IO


  ''' <summary>
  ''' Firm, context and pKey form the cache key, objectId and originalObjectId the visible id after
  ''' and before a pending change, and lan and logicalRepositoryId the storage location. The content
  ''' is held only through _dbObject, which is not serialized, while _next, _previous and
  ''' _expirationDate are maintained by the cache.
  ''' </summary>
  <Serializable()>
  Public Class ResourceInfo
    Implements ISerializable

    ''' <summary>
    ''' Diese Klasse kann verwendet werden, um Exemplare der Klasse <see cref="ResourceInfo"/> im Cache zu halten.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Class ResourceInfoCollectionImpl

      ''' <summary>
      ''' Maximale Anzahl von <see cref="ResourceInfo"/>-Objekten, die im Cache verfügbar sind (Default=1000)
      ''' </summary>
      ''' <remarks>
      ''' Bei Setzen auf einen Wert kleiner 0 wird <see cref="DefaultCapacity"/> gesetzt,
      ''' bei Setzen auf 0 wird der Cache ungültig gemacht.
      ''' </remarks>
      Public Shared Property Capacity() As Integer
        Get
          Return _capacity
        End Get
        Set(ByVal value As Integer)
          ' Negative values fall back to DefaultCapacity, so setting -5 leaves a capacity of 1000;
          ' zero is kept and disables the cache.
          If value < 0 Then
            value = DefaultCapacity
          End If
          ' An unchanged value returns without locking; a changed one is stored first and then
          ' enforced under the cache lock.
          If _capacity <> value Then
            _capacity = value
            SyncLock _resourceInfos
              ' Zero empties the whole cache at once, and Add refuses every entry while the
              ' capacity stays zero.
              If value = 0 Then
                ClearCore()
              Else
                ' Shrinking evicts least recently used entries from the head of the list, e.g.
                ' lowering the capacity to 600 with 750 entries cached removes the 150 oldest.
                While _count > _capacity
                  RemoveCore(_oldestInfo)
                End While
              End If
            End SyncLock
          End If
        End Set
      End Property
      ''' <summary>
      ''' Fallback used by the Capacity setter for negative values; it equals the initial value of
      ''' _capacity.
      ''' </summary>
      Public Const DefaultCapacity As Integer = 1000
      Private Shared _capacity As Integer = 1000

      ''' <summary>
      ''' Ten minutes; also the fallback for ExpirationTime when a non-positive span is set.
      ''' </summary>
      Public Shared ReadOnly DefaultExpirationTime As New System.TimeSpan(0, 10, 0)

      ''' <summary>
      ''' Die Ablaufzeit von zuletzt im Cache referenzierten <see cref="ResourceInfo"/>-Objekten (Default=10 Minuten).
      ''' </summary>
      ''' <remarks>Bei Setzen auf einen Wert kleiner oder gleich 0 wird <see cref="DefaultExpirationTime"/> gesetzt</remarks>
      Public Shared Property ExpirationTime() As System.TimeSpan
        Get
          Return _expirationTime
        End Get
        Set(ByVal value As System.TimeSpan)
          ' TotalMinutes is fractional, so any positive span is accepted (30 seconds gives 0.5),
          ' while zero or a negative span restores ten minutes. The value is read when an entry is
          ' added or touched, so changing it does not move expiration dates already set.
          _expirationTime = If(value.TotalMinutes > 0, value, DefaultExpirationTime)
        End Set
      End Property
      Private Shared _expirationTime As System.TimeSpan = DefaultExpirationTime

      ''' <summary>
      ''' Fügt einen Eintrag vom Typ <see cref="ResourceInfo"/> als zuletzt benutzt in den internen Cache.
      ''' Bei Überschreiten der maximalen Cachegröße werden der oder die am wenigsten kürzlich benutzten Einträge aus dem Cache entfernt.
      ''' </summary>
      ''' <param name="info"></param>
      ''' <returns>False, wenn info = Nothing, info._firm, info._context = Nothing oder String.Empty, Cache inaktiviert (d. h. Capacityy=0) war.</returns>
      Public Shared Function Add(ByVal info As ResourceInfo) As Boolean
        ' An entry without firm or context could never be found again, because ResourceInfoCore
        ' returns Nothing for empty keys, so it is refused like any entry while the capacity is
        ' zero.
        If info Is Nothing OrElse
           String.IsNullOrEmpty(info._firm) OrElse
           String.IsNullOrEmpty(info._context) OrElse
           _capacity = 0 Then

          Return False
        End If

        ' The top-level dictionary doubles as the lock object for the list, the count and all
        ' nested dictionaries; every Core member expects the caller to hold it.
        SyncLock _resourceInfos

          ' Einen ggf. bereits vorhandenen Cache-Eintrag mit gleichem Key entfernen:
          RemoveCore(ResourceInfoCore(info._firm, info._context, info._pKey))

          ' Evicts from the head while the cache is full (>= so the new entry fits) or the oldest
          ' entry has expired, e.g. with capacity 2 holding A (oldest) and B, adding C removes A
          ' first. Expiry is checked only at the head, so an expired entry behind a live one stays
          ' until it reaches the head or is looked up.
          While _oldestInfo IsNot Nothing AndAlso (_count >= _capacity OrElse _oldestInfo._expirationDate < Date.UtcNow)
            RemoveCore(_oldestInfo)
          End While

          ' Set right before linking, so every entry expires ExpirationTime after its last add or
          ' lookup.
          info._expirationDate = Date.UtcNow.Add(ExpirationTime)
          AddCore(info)

          Return True

        End SyncLock

      End Function

      ''' <summary>
      ''' Fügt einen Eintrag vom Typ <see cref="ResourceInfo"/> als zuletzt benutzt in den internen Cache.
      ''' Bei Überschreiten der maximalen Cachegröße werden der oder die am wenigsten kürzlich benutzten Einträge aus dem Cache entfernt.
      ''' </summary>
      ''' <param name="info">Info zur Aufnahme in den Cache</param>
      ''' <param name="gcProtectionBag">Optionale Liste, in die das "Protection-Objekt" von <paramref name="info"/> (<see cref="ResourceInfo.DBObject"/>) aufgenommen wird.</param>
      ''' <returns>False, wenn Argument = Nothing, kein oder kein nicht leeres Info._firm oder Info._context existiert bzw. der Cache inaktiviert (d. h. Capacityy=0 gesetzt) ist.</returns>
      Public Shared Function Add(ByVal info As ResourceInfo, ByVal gcProtectionBag As ArrayList) As Boolean
        ' Only a successfully cached info's content goes into the bag; the array from DBObject is
        ' a strong reference, so the content stays alive as long as the caller keeps the bag. When
        ' there is no content, Nothing is added.
        If Add(info) Then
          If gcProtectionBag IsNot Nothing Then
            gcProtectionBag.Add(info.DBObject)
          End If
          Return True
        Else
          Return False
        End If
      End Function

      ''' <summary>
      ''' Nimmt ein Exemplar von <see cref="ResourceInfo"/> in den Cache auf.
      ''' </summary>
      ''' <param name="firm"></param>
      ''' <param name="context"></param>
      ''' <param name="ds">Ein DataSet</param>
      ''' <remarks>Siehe <see cref="Add(ResourceInfo, ArrayList)"/>. Speziell wird das DB-Objekt der daraus erzeugten <see cref="ResourceInfo"/> in <paramref name="gcProtectionBag"/> aufgenommen.</remarks>
      Public Shared Sub Add(ByVal firm As String, ByVal context As String, ByVal ds As DataSet, Optional ByVal gcProtectionBag As ArrayList = Nothing)
        ' The success flag is discarded; an unknown context or a DataSet without the expected
        ' table leaves the context empty, and Add then refuses the instance.
        Add(New ResourceInfo(firm, context, ds), gcProtectionBag)
      End Sub

      ''' <summary>
      ''' Appends at the newest end of the list and registers the entry in the key dictionaries; the
      ''' caller holds the lock and must already have removed any entry with the same firm, context
      ''' and pKey.
      ''' </summary>
      Private Shared Sub AddCore(ByVal info As ResourceInfo)
        info._next = Nothing
        info._previous = _newestInfo
        ' An empty list makes the new entry both head and tail, and the count restarts at 1.
        If _newestInfo Is Nothing Then
          _oldestInfo = info
          _count = 1
        Else
          _newestInfo._next = info
          _count += 1
        End If
        _newestInfo = info
        ' Dictionary.Add throws on a duplicate pKey, which is why Add removes an existing entry
        ' for the same key beforehand.
        ResourceInfosCore(info._firm, info._context).Add(info._pKey, info)
      End Sub

      ''' <summary>
      ''' Entfernt alle Einträge aus dem Cache
      ''' </summary>
      Public Shared Sub Clear()
        ' Taking the lock keeps concurrent lookups from seeing a half-cleared list.
        SyncLock _resourceInfos
          Call ClearCore()
        End SyncLock
      End Sub

      ''' <summary>
      ''' Resets head, tail and count together with every firm dictionary, so list and dictionaries
      ''' stay consistent; the caller holds the lock.
      ''' </summary>
      Private Shared Sub ClearCore()
        _count = 0
        _oldestInfo = Nothing
        _newestInfo = Nothing
        _resourceInfos.Clear()
      End Sub

      ''' <summary>
      ''' Entfernt alle Einträge im Cache, die zu einer angegebenen Firm gehören
      ''' </summary>
      ''' <param name="firm"></param>
      Public Shared Sub Clear(ByVal firm As String)

        ' A Nothing or empty firm is ignored, which also keeps the dictionary lookup below from
        ' receiving a Nothing key.
        If Not String.IsNullOrEmpty(firm) Then

          SyncLock _resourceInfos

            If _resourceInfos.ContainsKey(firm) Then

              ' Entries are copied into a list first because RemoveCore deletes from the very
              ' dictionaries being enumerated, which would break the enumeration.
              Dim resourceInfoElems As New List(Of ResourceInfo)
              For Each resourceInfosPerContext As Dictionary(Of String, ResourceInfo) In _resourceInfos(firm).Values
                resourceInfoElems.AddRange(resourceInfosPerContext.Values)
              Next

              For i As Integer = 0 To resourceInfoElems.Count - 1
                RemoveCore(resourceInfoElems(i))
              Next

            End If

          End SyncLock

        End If

      End Sub

      ''' <summary>
      ''' Ermittelt, ob <paramref name="info"/> (noch) im Cache abgelegt ist.
      ''' </summary>
      ''' <param name="info"></param>
      ''' <value>False, wenn <paramref name="info"/> = Nothing, <paramref name="info"/> nicht (mehr) im Cache gehalten wird</value>
      Public Shared ReadOnly Property Contains(ByVal info As ResourceInfo) As Boolean
        Get
          ' Compares by reference, so a different instance with the same key reports False. The
          ' lookup can evict as a side effect: an expired entry, or one whose content was
          ' collected, is removed and reported as not contained.
          If info Is Nothing Then
            Return False
          End If

          SyncLock _resourceInfos
            Return (info Is ResourceInfoCore(info._firm, info._context, info._pKey))
          End SyncLock

        End Get
      End Property

      ''' <summary>
      ''' Variant for callers that already hold the cache lock; a Nothing argument yields False.
      ''' </summary>
      Private Shared ReadOnly Property ContainsCore(ByVal info As ResourceInfo) As Boolean
        Get
          Return (info IsNot Nothing AndAlso info Is ResourceInfoCore(info._firm, info._context, info._pKey))
        End Get
      End Property

      ''' <summary>
      ''' Gibt die Anzahl aller Einträge im Cache aus
      ''' </summary>
      ''' <value></value>
      ''' <remarks>
      '''   <para>
      '''   Diese Eigenschaft ist ausschliesslich für Diagnosezwecke vorgesehen.
      '''   </para>
      ''' </remarks>
      Public Shared ReadOnly Property Count() As Integer
        Get
          ' Read without the lock, so the value may be stale while another thread changes the
          ' cache.
          Return _count
        End Get
      End Property

      ''' <summary>
      ''' Entfernt <paramref name="info"/> falls noch im Cache enthalten.
      ''' </summary>
      ''' <param name="info"></param>
      ''' <remarks>
      '''   <para>
      '''   Der Cache wird explizit ungültig gemacht und ist danach leer, falls
      '''   <list type="bullet">
      '''     <item><paramref name="info"/> der einzige Eintrag im Cache war</item>
      '''   </list>
      '''   </para>
      ''' </remarks>
      Public Shared Sub Remove(ByVal info As ResourceInfo)
        ' Removes only if the cached entry for the key is this very instance, so a stale copy
        ' cannot evict a newer entry stored under the same key. Because of the lookup, an expired
        ' entry is removed together with all older ones.
        SyncLock _resourceInfos
          If info IsNot Nothing AndAlso ResourceInfoCore(info._firm, info._context, info._pKey) Is info Then
            RemoveCore(info)
          End If
        End SyncLock
      End Sub

      ''' <summary>
      ''' Entfernt die genau durch <paramref name="firm"/>, <paramref name="context"/> und <paramref name="pkey"/> identifizierte ResourceInfo, falls im Cache enthalten.
      ''' </summary>
      ''' <param name="firm"></param>
      ''' <param name="context"></param>
      ''' <param name="pkey"></param>
      ''' <remarks>
      ''' Siehe auch <see cref="Remove(ResourceInfo)"/> 
      ''' </remarks>
      Public Shared Sub Remove(ByVal firm As String, ByVal context As String, ByVal pkey As String)
        ' Looks the key up directly, without the expiration and content checks of
        ' ResourceInfoCore, so even an expired entry is removed. Dictionary keys may not be
        ' Nothing, so a Nothing firm, context or pkey makes ContainsKey throw.
        SyncLock _resourceInfos
          If _resourceInfos.ContainsKey(firm) Then
            Dim contextDict As Dictionary(Of String, Dictionary(Of String, ResourceInfo)) = _resourceInfos(firm)
            If contextDict.ContainsKey(context) Then
              Dim pKeyDict As Dictionary(Of String, ResourceInfo) = contextDict(context)
              If pKeyDict.ContainsKey(pkey) Then
                RemoveCore(pKeyDict(pkey))
              End If
            End If
          End If
        End SyncLock
      End Sub

      ''' <summary>
      ''' Ersetzt den Eintrag zu <paramref name="firm"/>, <paramref name="context"/>, pkey(<paramref name="data"/>) mit einer frischen Instanz von <see cref="ResourceInfo"/>, erzeugt auf der Basis von <paramref name="data"/>.
      ''' </summary>
      ''' <param name="firm"></param>
      ''' <param name="context"></param>
      ''' <param name="data"></param>
      Public Shared Sub Replace(ByVal firm As String, ByVal context As String, ByVal data As DataSet)
        ' The pKey is taken from the first column of the first row of the first table, so data
        ' must hold at least one row. Remove and Add take the lock separately, so another thread
        ' can briefly see the key absent in between.
        Remove(firm, context, CStr(data.Tables(0).Rows(0)(0)))
        Add(New ResourceInfo(firm, context, data))
      End Sub


      ''' <summary>
      ''' Unlinks the entry by joining its neighbours, moving head or tail when it sat at an end,
      ''' then drops it from its pKey dictionary; the caller holds the lock and passes an entry that
      ''' is in the list.
      ''' </summary>
      Private Shared Sub RemoveCore(ByVal info As ResourceInfo)
        If info IsNot Nothing Then
          If _count > 1 Then
            If info._previous Is Nothing Then
              _oldestInfo = info._next
            Else
              info._previous._next = info._next
            End If
            If info._next Is Nothing Then
              _newestInfo = info._previous
            Else
              info._next._previous = info._previous
            End If
            ResourceInfosCore(info._firm, info._context).Remove(info._pKey)
            _count -= 1
          Else
            ' With a single entry left, removing it means clearing the whole cache, which resets
            ' head, tail, count and dictionaries in one step.
            ClearCore()
          End If
        End If
      End Sub

      ''' <summary>
      ''' Liefert die ResourceInfo eines gegebenen Objekts, sofern im Cache. Wird die Info im Falle vorhandener DB-Objekte tatsächlich zurückgeliefert heisst das eine
      ''' Sicherheit, dass ein dieses DB-Object nicht weg-garbage-collected werden kann.
      ''' Sollte kein Eintrag im Cache gefunden werden, wird er versucht, via <paramref name="getObject"/> zu vollständigen.
      ''' </summary>
      ''' <param name="firm"></param>
      ''' <param name="context"></param>
      ''' <param name="pKey"></param>
      ''' <param name="getObject">Optionale Funktion, die, sofern gegeben und ein Eintrag zu <paramref name="firm"/>/<paramref name="context"/>/<paramref name="pKey"/> nicht im Cache gefunden werden wird, das Objekt
      ''' besorgt. Ist danach ein Eintrag im Cache, ist er dann auch der Rückgabewert. Ist er das (immer noch) nicht, ist die Rückgabe Nothing.</param>
      ''' <returns>Ein Eintrag, sofern vorhanden und - wenn aufgrund von <paramref name="getObject"/> angefordert - erfolgreich gelesen. Ansonsten Nothing.</returns>
      ''' <remarks>
      '''   <para>
      '''   Vor Rückgabe des Ergebnisses wird es durch Aufnahme im Cache als zuletzt benutzt ausgezeichnet.
      '''   </para>
      ''' </remarks>
      Public Shared ReadOnly Property ResourceInfo(ByVal firm As String, ByVal context As String, ByVal pKey As String, ByVal gcProtectionBag As ArrayList, Optional ByVal getObject As ResourceProvider.GetObjectCallback = Nothing) As ResourceInfo
        Get

          ' The first lookup runs under the lock, but the callback below runs outside it, so a
          ' slow read does not block other cache users.
          Dim ri As ResourceInfo
          SyncLock _resourceInfos
            ri = ResourceInfoCore(firm, context, pKey, gcProtectionBag)
          End SyncLock

          ' The callback is used only on a miss; its DataSet becomes a ResourceInfo that is added,
          ' with its content put into the bag when caching succeeds.
          Dim objectNeedsToGetAdded As Boolean = (ri Is Nothing AndAlso getObject IsNot Nothing)
          If objectNeedsToGetAdded Then
            Add(firm, context, getObject.Invoke(firm, context, pKey), gcProtectionBag)
          End If

          SyncLock _resourceInfos

            ' Looked up again after a fresh add, or when the instance found earlier was evicted or
            ' replaced by another thread in between; ContainsCore(Nothing) is False, so a miss is
            ' also retried once.
            If objectNeedsToGetAdded OrElse Not ContainsCore(ri) Then
              ri = ResourceInfoCore(firm, context, pKey, gcProtectionBag)
            End If

            ' A hit moves to the newest end and its expiration is renewed; a Nothing result passes
            ' through unchanged.
            SetNewestInfoCore(ri)

            Return ri

          End SyncLock

        End Get
      End Property

      Public Shared ReadOnly Property ResourceInfo(ByVal firm As String, ByVal objectTypeId As ObjectTypeId.Resource, ByVal objectId As String, ByVal gcProtectionBag As ArrayList, ByVal getResourceInfo As ResourceProvider.GetResourceInfo) As ResourceInfo
        Get

          ' Same flow as the overload above, with the resource type converted to its context
          ' string for the key and a callback that returns a finished ResourceInfo instead of a
          ' DataSet.
          Dim ri As ResourceInfo
          SyncLock _resourceInfos
            ri = ResourceInfoCore(firm, CType(objectTypeId, ObjectTypeId), objectId, gcProtectionBag)
          End SyncLock

          ' AndAlso short-circuits: the callback runs only on a miss, and the flag is True only if
          ' Add accepted the result, so a returned Nothing or an instance with an empty context
          ' leaves it False.
          Dim objectNeedsToGetAdded As Boolean = (ri Is Nothing AndAlso getResourceInfo IsNot Nothing AndAlso Add(getResourceInfo.Invoke(firm, objectTypeId, objectId), gcProtectionBag))

          SyncLock _resourceInfos

            If objectNeedsToGetAdded OrElse Not ContainsCore(ri) Then
              ri = ResourceInfoCore(firm, CType(objectTypeId, ObjectTypeId), objectId, gcProtectionBag)
            End If

            SetNewestInfoCore(ri)

            Return ri

          End SyncLock

        End Get
      End Property

      ''' <summary>
      ''' Finds an entry by key and validates it: expired entries and those whose content was
      ''' collected are removed and reported as Nothing, and for live content the strong array
      ''' reference goes into the bag. The caller holds the lock.
      ''' </summary>
      Private Shared ReadOnly Property ResourceInfoCore(ByVal firm As String, ByVal context As String, ByVal pKey As String, Optional ByVal gcProtectionBag As ArrayList = Nothing) As ResourceInfo
        Get

          If String.IsNullOrEmpty(firm) OrElse String.IsNullOrEmpty(context) Then
            Return Nothing
          End If

          ' A Nothing pKey is looked up as the empty string, the value constructors store for a
          ' missing pKey.
          If pKey Is Nothing Then
            pKey = String.Empty
          End If

          ' ResourceInfosCore creates the firm and context dictionaries when absent, so even a
          ' miss leaves empty dictionaries for that firm and context behind.
          Dim resourceInfos As Dictionary(Of String, ResourceInfo) = ResourceInfosCore(firm, context)
          Dim ri As ResourceInfo = If(resourceInfos.ContainsKey(pKey), resourceInfos.Item(pKey), Nothing)

          If ri IsNot Nothing Then

            ' Invalidierung des Eintrags, falls das DB-Objekt (einmal vorhanden war und) garbage-collected wurde:
            Dim dbObject As Byte() = ri.DBObject
            ' Invalidierung der ältesten Einträge bis einschliesslich dieses Eintrags, falls dessen Ablaufzeit erreicht ist:
            If ri._expirationDate < DateTime.UtcNow Then
              ' Every entry older than the expired one is removed with it, from the head up to and
              ' including ri. E.g. with A, B, C from oldest and B looked up after expiring, A and
              ' B are removed, C stays, and Nothing is returned.
              While _oldestInfo IsNot Nothing
                Dim oldestInfo As ResourceInfo = _oldestInfo
                RemoveCore(oldestInfo)
                If oldestInfo Is ri Then
                  Return Nothing
                End If
              End While
            ElseIf ri._dbObject IsNot Nothing Then
              ' The content was read into a local before these checks, so the array cannot be
              ' collected between the test and being added to the bag; a weak reference that
              ' exists but has lost its target invalidates the entry.
              If dbObject Is Nothing Then
                RemoveCore(ri)
                Return Nothing
              End If
              ' Adding the local strong reference keeps the content alive as long as the caller
              ' holds the bag.
              If gcProtectionBag IsNot Nothing Then
                gcProtectionBag.Add(dbObject)
              End If
            End If

          End If

          Return ri

        End Get
      End Property

      ''' <summary>
      ''' Get-or-create for the pKey dictionary of one firm and context; the caller holds the lock,
      ''' and a Nothing firm or context makes the dictionary calls throw.
      ''' </summary>
      Private Shared ReadOnly Property ResourceInfosCore(ByVal firm As String, ByVal context As String) As Dictionary(Of String, ResourceInfo)
        Get
          Dim contextInfos As Dictionary(Of String, Dictionary(Of String, ResourceInfo))
          If _resourceInfos.ContainsKey(firm) Then
            contextInfos = _resourceInfos.Item(firm)
          Else
            contextInfos = New Dictionary(Of String, Dictionary(Of String, ResourceInfo))
            _resourceInfos.Add(firm, contextInfos)
          End If
          Dim res As Dictionary(Of String, ResourceInfo)
          If contextInfos.ContainsKey(context) Then
            res = contextInfos.Item(context)
          Else
            res = New Dictionary(Of String, ResourceInfo)
            contextInfos.Add(context, res)
          End If
          Return res
        End Get
      End Property

      ''' <summary>
      ''' Moves a linked entry to the newest end and renews its expiration; the caller holds the
      ''' lock and passes an entry in the list, so _newestInfo is not Nothing here.
      ''' </summary>
      Private Shared Sub SetNewestInfoCore(ByVal info As ResourceInfo)
        If info IsNot Nothing Then
          If info IsNot _newestInfo Then
            ' Unlinks the entry from its neighbours; when it was the head, its successor becomes
            ' the new head.
            If info._previous IsNot Nothing Then
              info._previous._next = info._next
            Else
              _oldestInfo = info._next
            End If
            If info._next IsNot Nothing Then
              info._next._previous = info._previous
            End If
            ' Reattaches it after the current tail, which is a different entry because the newest
            ' case was skipped above.
            info._previous = _newestInfo
            info._next = Nothing
            _newestInfo._next = info
            _newestInfo = info
          End If
          ' Runs for the newest entry too, so every successful lookup extends the lifetime by
          ' ExpirationTime.
          info._expirationDate = Date.UtcNow.Add(ExpirationTime)
        End If
      End Sub

      ''' <summary>
      ''' Liste aller ResourceInfos, pro Firm und Context geschlüsselt.
      ''' </summary>
      Private Shared _resourceInfos As New Dictionary(Of String, Dictionary(Of String, Dictionary(Of String, ResourceInfo)))()

      ''' <summary>
      ''' Verweist auf den vom aktuellen Zeitpunkt aus gesehen letzten ResourceInfo-Eintrag im Cache (oder Nothing, wenn der Cache leer ist).
      ''' </summary>
      Private Shared _newestInfo As ResourceInfo

      ''' <summary>
      ''' Verweist auf den vom aktuellen Zeitpunkt aus gesehen ersten ResourceInfo-Eintrag im Cache (oder Nothing, wenn der Cache leer ist).
      ''' </summary>
      Private Shared _oldestInfo As ResourceInfo

      ''' <summary>
      ''' Die Anzahl der ResourceInfos im Cache
      ''' </summary>
      Private Shared _count As Integer = 0

    End Class

    ''' <summary>
    ''' Restores the fields written by GetObjectData; content, cache links, expiration date and
    ''' extended properties are not in the stream, so a deserialized instance has no content and is
    ''' not linked into the cache.
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)

      Dim o As New SerializationInfoHelper(info)

      _firm = o.GetString("Firm")
      _context = o.GetString("Context")
      _pKey = o.GetString("PKey")
      _originalPKey = o.GetString("OriginalPKey")
      _objectId = o.GetString("ObjectId")
      _originalObjectId = o.GetString("OriginalObjectId")
      _name = o.GetString("Name")
      _lan = o.GetString("LAN")
      _logicalRepositoryId = o.GetString("LogicalRepositoryId")
      _container = o.GetString("Container")
      _mimeType = o.GetString("MimeType")
      _isVersionSeriesId = o.GetBoolean("IsVersionSeriesId")
      _isNewDocument = o.GetBoolean("IsNewDocument")
      ' Versions are read back from the keys AllVersions[0] to AllVersions[n-1]; a stored length
      ' of 0 leaves _allVersions as Nothing.
      Dim allVersionsLength As Integer = o.GetInt32("AllVersionsLength")
      If allVersionsLength > 0 Then
        _allVersions = CType(Array.CreateInstance(GetType(ResourceInfo), allVersionsLength), ResourceInfo())
        For i As Integer = 0 To allVersionsLength - 1
          _allVersions(i) = CType(o.GetValue("AllVersions[" & i & "]", GetType(ResourceInfo)), ResourceInfo)
        Next
      End If
      o = Nothing

    End Sub

    ''' <summary>
    ''' Private but implementing ISerializable, so it is reached through the interface only; each
    ''' name written here must be read back with the same spelling by the deserialization
    ''' constructor.
    ''' </summary>
    Private Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext) Implements ISerializable.GetObjectData
      info.AddValue("Firm", _firm)
      info.AddValue("Context", _context)
      info.AddValue("PKey", _pKey)
      info.AddValue("OriginalPKey", _originalPKey)
      info.AddValue("ObjectId", _objectId)
      info.AddValue("OriginalObjectId", _originalObjectId)
      info.AddValue("Name", _name)
      info.AddValue("LAN", _lan)
      info.AddValue("LogicalRepositoryId", _logicalRepositoryId)
      info.AddValue("Container", _container)
      info.AddValue("MimeType", _mimeType)
      info.AddValue("IsVersionSeriesId", _isVersionSeriesId)
      info.AddValue("IsNewDocument", _isNewDocument)
      ' Nothing and an empty array both store a length of 0, so both come back as Nothing. Each
      ' version is stored as a ResourceInfo and so is serialized through this same method.
      Dim allVersionsLength As Integer = If(_allVersions Is Nothing, 0, _allVersions.Length)
      info.AddValue("AllVersionsLength", allVersionsLength)
      For i As Integer = 0 To allVersionsLength - 1
        info.AddValue("AllVersions[" & i & "]", _allVersions(i), GetType(ResourceInfo))
      Next
    End Sub

    ''' <summary>
    ''' Picks the first row of the table that belongs to the context and reads it through
    ''' ReadFromDOVE or ReadFromXDOC. An unknown context or a missing or empty table leaves
    ''' everything but the firm unset, including the context.
    ''' </summary>
    Public Sub New(ByVal firm As String, ByVal context As String, ByVal ds As DataSet)
      Dim resourceRow As DataRow
      ' Returns Nothing both for a missing table and for one without rows, so each case below
      ' needs a single check; it captures ds and runs only after ds was checked.
      Dim getFirstRow As Func(Of String, DataRow) =
        Function(tableName As String)
          Dim dt As DataTable = ds.Tables.Item(tableName)
          Return If(dt IsNot Nothing AndAlso dt.Rows.Count <> 0, dt.Rows(0), Nothing)
        End Function
      _firm = firm
      If ds IsNot Nothing Then
        ' The firm's default LAN is used when the row carries no location value.
        Dim defaultLAN As String = ResourceProvider.DefaultLAN(firm)
        Select Case context
          Case "P6.DOVE"
            resourceRow = getFirstRow("DOVE")
            If resourceRow IsNot Nothing Then
              ReadFromDOVE(resourceRow, context, defaultLAN)
            End If

          Case "P6.DOVEMASK"
            ' P6.DOVEMASK prefers the DOVE table and falls back to DOVEMASK only when DOVE is
            ' missing or empty.
            resourceRow = If(getFirstRow("DOVE"), getFirstRow("DOVEMASK"))
            If resourceRow IsNot Nothing Then
              ReadFromDOVE(resourceRow, context, defaultLAN)
            End If

          Case "PO.XDOC"
            resourceRow = getFirstRow("XDOC")
            If resourceRow IsNot Nothing Then
              ReadFromXDOC(resourceRow, defaultLAN)
            End If

          Case "PW.DOVE"
            ' PW.DOVE rows live in P5DOVE but are read with the same DOVE column layout.
            resourceRow = getFirstRow("P5DOVE")
            If resourceRow IsNot Nothing Then
              ReadFromDOVE(resourceRow, context, defaultLAN)
            End If

        End Select
      End If
    End Sub

    ''' <summary>
    ''' Like the DataSet constructor, but the caller supplies the row, so no table is chosen; the
    ''' three DOVE contexts share one reader.
    ''' </summary>
    Public Sub New(ByVal firm As String, ByVal context As String, ByVal row As DataRow)
      _firm = firm
      If row IsNot Nothing Then
        Dim defaultLAN As String = ResourceProvider.DefaultLAN(firm)
        Select Case context
          Case "P6.DOVE", "PW.DOVE", "P6.DOVEMASK"
            ReadFromDOVE(row, context, defaultLAN)
          Case "PO.XDOC"
            ReadFromXDOC(row, defaultLAN)
        End Select
      End If
    End Sub

    ''' <summary>
    ''' Ctor based on a row of a DataTable created from the List-Function
    ''' </summary>
    ''' <param name="listRow"></param>
    ''' <remarks>
    ''' The setting of values in relation to the current database and content is done via ReadFromLIST - Method
    ''' </remarks>
    Public Sub New(ByVal firm As String, ByVal listRow As DataRow)
      _firm = firm
      If listRow IsNot Nothing Then
        ' The context comes from the row's own Context column, the constant column that
        ' CreateSelectExpression and CreateQueryDescriptor both add.
        ReadFromLIST(listRow, ResourceProvider.DefaultLAN(firm))
      End If
    End Sub

    ''' <summary>
    ''' Parses a synopsis of the form {Key: Value}{Key: Value} into a one-row table, renames its
    ''' short keys to the context's column names and reads it like a list row. Input that does not
    ''' match the pattern as a whole leaves only the firm set.
    ''' </summary>
    Public Sub New(ByVal firm As String, ByVal resourceInfo As String)
      ' The whole string must consist of brace groups; a key is a run without colon or whitespace,
      ' and a value runs to the next closing brace, may span lines and keeps trailing blanks, e.g.
      ' "{PKey: A1 }" gives key PKey and value "A1 ".
      Dim regExSynopsis As New Regex(
        "\A(\s*\{(?<Key>[^:\s]+)\s*:\s*(?<Value>[^\}]*)\}\s*)+\Z",
        RegexOptions.IgnoreCase Or RegexOptions.Singleline)

      ' Nothing is matched as an empty string, which fails because at least one group is required.
      Dim synopsisMatch As Match = regExSynopsis.Match(If(resourceInfo, String.Empty))

      _firm = firm

      If synopsisMatch IsNot Nothing AndAlso synopsisMatch.Success Then
        Dim dt As New DataTable
        Dim row As DataRow = dt.NewRow

        ' Each repetition of the group adds exactly one Key and one Value capture, so both
        ' collections line up by index.
        Dim keyCaptures As CaptureCollection = synopsisMatch.Groups.Item("Key").Captures
        Dim valueCaptures As CaptureCollection = synopsisMatch.Groups.Item("Value").Captures
        For idx As Integer = 0 To keyCaptures.Count - 1
          Dim key As String = keyCaptures.Item(idx).Value
          ' A column is created for each new key; column lookup falls back to case-insensitive
          ' matching, so a repeated key, even in other casing, overwrites the earlier value.
          row(If(dt.Columns.Item(key), dt.Columns.Add(key))) = valueCaptures.Item(idx).Value
        Next
        dt.Rows.Add(row)
        dt.AcceptChanges()

        ' A missing or empty Context defaults to PO.XDOC and is written back, because ReadFromLIST
        ' takes the context from the row.
        Dim context As String = NVL(row, "Context", "PO.XDOC")
        row(If(dt.Columns.Item("Context"), dt.Columns.Add("Context"))) = context
        Dim mappingDict As Dictionary(Of String, String)

        ' STOR and LAN map to STORAGE and LAN for PO.XDOC but to VERZID and STORELOC for the DOVE
        ' layout, e.g. "{Context:P6.DOVE}{PKey:7}{STOR:R1}{REINPKey:K}" ends with columns PKEY,
        ' VERZID and REINPKEY, which ReadFromDOVE turns into pKey 7 and repository R1@K.
        If context = "PO.XDOC" Then
          mappingDict = New Dictionary(Of String, String) From {
            {"PKey", "PKEY"},
            {"STOR", "STORAGE"},
            {"LAN", "LAN"},
            {"CONT", "CONTAINER"},
            {"RESN", "RESOURCENAME"},
            {"ORGN", "ORIGINALFILENAME"}
          }
        Else
          mappingDict = New Dictionary(Of String, String) From {
            {"PKey", "PKEY"},
            {"STOR", "VERZID"},
            {"REINPKey", "REINPKEY"},
            {"LAN", "STORELOC"},
            {"CONT", "CONTAINER"},
            {"RESN", "VERBDATEI"}
          }
        End If
        ' Renaming keeps the values in place; keys without a mapping keep their names and are read
        ' only if they already match a column the reader uses.
        For Each kvp As KeyValuePair(Of String, String) In mappingDict
          Dim column As DataColumn = dt.Columns.Item(kvp.Key)
          If column IsNot Nothing Then
            column.ColumnName = kvp.Value
          End If
        Next

        ReadFromLIST(row, ResourceProvider.DefaultLAN(firm))

      End If

    End Sub

    ''' <summary>
    ''' A Nothing pKey becomes the empty string, the original pKey equals the pKey, and
    ''' isNewDocument stays False.
    ''' </summary>
    Public Sub New(ByVal firm As String, ByVal context As String, ByVal pKey As String, ByVal objectId As String, ByVal originalObjectId As String, ByVal isVersionSeriesId As Boolean, ByVal name As String, ByVal lan As String, ByVal logicalRepositoryId As String, ByVal container As String, ByVal mimeType As String, Optional ByVal dbObject As Byte() = Nothing)
      _firm = firm
      _context = context
      _pKey = If(pKey, String.Empty)
      _originalPKey = _pKey
      _objectId = objectId
      ' An empty originalObjectId means unchanged, so it falls back to objectId.
      _originalObjectId = If(String.IsNullOrEmpty(originalObjectId), objectId, originalObjectId)
      _isVersionSeriesId = isVersionSeriesId
      _name = name
      _lan = lan
      _logicalRepositoryId = logicalRepositoryId
      _container = container
      _mimeType = mimeType
      ' Without content _dbObject stays Nothing and DBObjectDefined reports False.
      If dbObject IsNot Nothing Then
        _dbObject = dbObject
      End If
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="ResourceInfo"/> class.
    ''' </summary>
    ''' <param name="firm">The firm.</param>
    ''' <param name="context">The context.</param>
    ''' <param name="pKey">The p key.</param>
    ''' <param name="objectId">The object identifier.</param>
    ''' <param name="originalObjectId">The original object identifier.</param>
    ''' <param name="isVersionSeriesId">if set to <c>true</c> [is version series identifier].</param>
    ''' <param name="name">The name.</param>
    ''' <param name="lan">The lan.</param>
    ''' <param name="logicalRepositoryId">The logical repository identifier.</param>
    ''' <param name="container">The container.</param>
    ''' <param name="mimeType">Type of the MIME.</param>
    ''' <param name="isNewDocument">Is new document</param>
    ''' <param name="dbObject">The db object.</param>
    Public Sub New(ByVal firm As String,
                   ByVal context As String,
                   ByVal pKey As String,
                   ByVal objectId As String,
                   ByVal originalObjectId As String,
                   ByVal isVersionSeriesId As Boolean,
                   ByVal name As String,
                   ByVal lan As String,
                   ByVal logicalRepositoryId As String,
                   ByVal container As String,
                   ByVal mimeType As String,
                   ByVal isNewDocument As Boolean,
                   Optional ByVal dbObject As Byte() = Nothing)

      _firm = firm
      _context = context
      _pKey = If(pKey, String.Empty)
      _originalPKey = _pKey
      _objectId = objectId
      _originalObjectId = If(String.IsNullOrEmpty(originalObjectId), objectId, originalObjectId)
      _isVersionSeriesId = isVersionSeriesId
      _name = name
      _lan = lan
      _logicalRepositoryId = logicalRepositoryId
      _container = container
      _mimeType = mimeType
      ' Differs from the overload above only in taking isNewDocument.
      _isNewDocument = isNewDocument
      If dbObject IsNot Nothing Then
        _dbObject = dbObject
      End If
    End Sub

    ''' <summary>
    ''' The static constructor maps each parameter of this constructor to the field of the same name
    ''' without underscore, so parameter and field names must stay in step for Copy to work.
    ''' </summary>
    <CopyConstructorAttribute>
    Public Sub New(ByVal firm As String,
                   ByVal context As String,
                   ByVal pKey As String,
                   ByVal originalPKey As String,
                   ByVal objectId As String,
                   ByVal originalObjectId As String,
                   ByVal isVersionSeriesId As Boolean,
                   ByVal name As String,
                   ByVal lan As String,
                   ByVal logicalRepositoryId As String,
                   ByVal container As String,
                   ByVal mimeType As String,
                   ByVal isNewDocument As Boolean,
                   Optional ByVal dbObject As Byte() = Nothing)

      _firm = firm
      _context = context
      _pKey = If(pKey, String.Empty)
      ' An empty originalPKey falls back to the already Nothing-safe pKey, the same pairing used
      ' for objectId and originalObjectId.
      _originalPKey = If(String.IsNullOrEmpty(originalPKey), _pKey, originalPKey)
      _objectId = objectId
      _originalObjectId = If(String.IsNullOrEmpty(originalObjectId), objectId, originalObjectId)
      _isVersionSeriesId = isVersionSeriesId
      _name = name
      _lan = lan
      _logicalRepositoryId = logicalRepositoryId
      _container = container
      _mimeType = mimeType
      _isNewDocument = isNewDocument
      If dbObject IsNot Nothing Then
        _dbObject = dbObject
      End If
    End Sub

    ''' <summary>
    ''' Creates a mutated version of the current ResourceInfo, overriding content of modifiable properties as specified by <paramref name="propertyOverrides" />.
    ''' The mutated version uses the same db object
    ''' </summary>
    ''' <param name="propertyOverrides">a dictionary of key value pairs, where key denotes a property (=field) name and value a value compatible to the data type of the property in the new <see cref="ResourceInfo" /></param>
    ''' <returns>a new instance of <see cref="ResourceInfo"/></returns>
    Public Function Copy(Optional ByVal propertyOverrides As Dictionary(Of String, Object) = Nothing) As ResourceInfo

      ' The argument array is sized by the number of mapped parameters, which equals the
      ' constructor's parameter count only while every parameter has a same-named field.
      Dim initParams As Object() = CType(Array.CreateInstance(GetType(Object), _ciCopyParameters.Count), Object())

      ' Each mapped parameter is filled from its field; when field and parameter types differ the
      ' map holds no FieldInfo, as for dbObject, whose field is a weak reference while the
      ' parameter is a byte array.
      For Each cpt In _ciCopyParameters.Values

        Dim idx As Integer = cpt.Item1.Position

        Dim fi As FieldInfo = cpt.Item2
        If fi IsNot Nothing Then
          initParams(idx) = fi.GetValue(Me)

        ElseIf String.Compare(cpt.Item1.Name, "dbObject", True) = 0 Then
          ' GC Protection für die serialisierte Darstellung des Objekts
          initParams(idx) = If(_dbObject Is Nothing, Nothing, _dbObject.Target)

        End If

      Next

      ' Override names are matched case-insensitively against parameter names, so "PKEY" and
      ' "pKey" address the same argument, and unknown names are ignored. A nonzero Count converts
      ' to True.
      If propertyOverrides IsNot Nothing AndAlso propertyOverrides.Count Then
        For Each kvp In propertyOverrides
          Dim cpt As Tuple(Of ParameterInfo, FieldInfo) = Nothing
          If _ciCopyParameters.TryGetValue(kvp.Key, cpt) Then
            Dim pi As ParameterInfo = cpt.Item1
            ' Parameter überschreiben:
            If kvp.Value Is Nothing OrElse kvp.Value.GetType Is pi.ParameterType Then
              ' Nothing or a value of exactly the parameter type is used as is; a Nothing
              ' originalPKey or originalObjectId then makes the constructor fall back to pKey or
              ' objectId.
              initParams(pi.Position) = kvp.Value
            Else
              Try
                ' Other values go through CTypeDynamic, e.g. 42 for pKey becomes "42" and "True"
                ' for isNewDocument becomes True; a failed conversion such as "maybe" for a
                ' Boolean keeps the copied value.
                initParams(pi.Position) = CTypeDynamic(kvp.Value, pi.ParameterType)
              Catch
                ' Overriding parameter's value is ignored if not convertible to the parameter' type 
              End Try
            End If
          End If
        Next
      End If

      ' _allVersions and the extended properties are not constructor parameters and are therefore
      ' not carried over to the copy.
      Return DirectCast(_ciCopy.Invoke(initParams), ResourceInfo)

    End Function

    ''' <summary>
    ''' The constructor marked with CopyConstructorAttribute, found once by the static constructor
    ''' and invoked by Copy.
    ''' </summary>
    Private Shared _ciCopy As ConstructorInfo
    ''' <summary>
    ''' Maps copy-constructor parameter names, ignoring case, to the parameter and to the matching
    ''' field, or to Nothing for the field when the types differ.
    ''' </summary>
    Private Shared _ciCopyParameters As Dictionary(Of String, Tuple(Of ParameterInfo, FieldInfo))

    ''' <summary>
    ''' Marker only; it carries no data and is looked up by type in the static constructor.
    ''' </summary>
    Private Class CopyConstructorAttribute
      Inherits Attribute
    End Class

    ''' <summary>
    ''' Runs once before the type is first used and prepares the reflection data for Copy.
    ''' </summary>
    Shared Sub New()
      Dim dictFields As New Dictionary(Of String, FieldInfo)(StringComparer.InvariantCultureIgnoreCase)
      For Each fi In GetType(ResourceInfo).GetFields(BindingFlags.Instance Or BindingFlags.NonPublic)
        ' Only underscore-prefixed instance fields are considered, keyed without the underscore,
        ' e.g. _originalPKey under originalPKey; lookups ignore case.
        If fi.Name.StartsWith("_") Then
          dictFields(fi.Name.Substring(1)) = fi
        End If
      Next

      For Each ci In GetType(ResourceInfo).GetConstructors()

        Dim attrs As Object() = ci.GetCustomAttributes(GetType(CopyConstructorAttribute), False)
        If attrs IsNot Nothing AndAlso attrs.Length Then
          Dim cpis As ParameterInfo() = ci.GetParameters()
          Dim fi As FieldInfo = Nothing
          ' Each marked constructor replaces the previous one and its map, so exactly one
          ' constructor should carry the attribute.
          _ciCopy = ci
          _ciCopyParameters = New Dictionary(Of String, Tuple(Of ParameterInfo, FieldInfo))(StringComparer.InvariantCultureIgnoreCase)
          For i As Integer = 0 To cpis.Length - 1
            Dim idx As Integer = i
            Dim cpi As ParameterInfo = cpis(i)
            If dictFields.TryGetValue(cpi.Name, fi) Then
              ' A FieldInfo is kept only when its type equals the parameter type exactly;
              ' otherwise Copy has to supply the value itself, as it does for dbObject.
              _ciCopyParameters.Add(cpi.Name, New Tuple(Of ParameterInfo, FieldInfo)(cpi, If(fi.FieldType Is cpi.ParameterType, fi, Nothing)))
            End If
          Next
        End If
      Next

    End Sub

    Public Property AllVersions() As ResourceInfo()
      Get
        Return _allVersions
      End Get
      Set(ByVal value As ResourceInfo())
        If value Is Nothing Then
          _allVersions = value
        Else
          ' Nothing is stored as is, while an array has its Nothing elements dropped, e.g. {a,
          ' Nothing, b} is stored as {a, b}.
          _allVersions = (From version In value Where version IsNot Nothing Select version).ToArray()
        End If
      End Set
    End Property

    Public ReadOnly Property Container() As String
      Get
        Return _container
      End Get
    End Property

    Public ReadOnly Property Context() As String
      Get
        Return _context
      End Get
    End Property

    ''' <summary>
    ''' Produces a main element with one Item per pair, each holding an Identifier and a Value
    ''' element; InnerText escapes XML-special characters, and Nothing yields just the empty main
    ''' element.
    ''' </summary>
    Private Shared Function CreateLFldParameterExpression(ByVal parameters As Dictionary(Of String, String)) As String
      Dim doc As New XmlDocument()
      doc.PreserveWhitespace = False
      doc.LoadXml("<main />")
      Dim root As XmlNode
      If parameters IsNot Nothing Then
        root = doc.DocumentElement
        For Each kvp As KeyValuePair(Of String, String) In parameters
          Dim item As XmlNode = root.AppendChild(doc.CreateElement("Item"))
          Dim node As XmlNode = item.AppendChild(doc.CreateElement("Identifier"))
          node.InnerText = kvp.Key
          node = item.AppendChild(doc.CreateElement("Value"))
          node.InnerText = kvp.Value
        Next
      End If
      Return doc.OuterXml
    End Function

    ''' <summary>
    ''' Builds a query on the type's table listing PKEY first, then the context as a constant column
    ''' and the context's property columns, optionally filtered to one pKey. Nothing or an
    ''' unsupported context yields Nothing.
    ''' </summary>
    Public Shared Function CreateQueryDescriptor(ByVal firm As String, ByVal resourceType As ObjectTypeId.Resource, Optional pKey As String = Nothing) As QueryDescriptor
      If resourceType Is Nothing Then
        Return Nothing
      End If

      Dim cnfFilterItems As New List(Of FilterItemDescriptor)
      Dim cnfListItems As New List(Of ListItemDescriptor)

      ' The resource type is converted to its context string, which also forms the {T:...} table
      ' and {A:...} alias placeholders, e.g. {T:PO.XDOC}.
      Dim ResourceTypeAsFieldValue As String = CType(resourceType, ObjectTypeId)
      Dim tableExpression As String = "{T:" & ResourceTypeAsFieldValue & "}"
      Dim aliasExpression As String = "{A:" & ResourceTypeAsFieldValue & "}"
      ' Both lists are handed to the descriptor before anything is added to them.
      Dim descriptor As New QueryDescriptor(firm, CType(resourceType, ObjectTypeId), cnfFilterItems, Nothing, True, cnfListItems, tableExpression, Nothing, Nothing, False)

      ' PKEY immer an Listenposition 1, damit GetTree (SelectQuery GetSelectStatement / .. / ExecuteQuery) den PKEY für die Referenz-/psInstructions-Ermittlung nutzen kann
      cnfListItems.Add(New ListItemDescriptor("02300", CreateLFldParameterExpression(New Dictionary(Of String, String) From {{"TS0", aliasExpression}}), "PKEY"))
      ' The context column carries the resource type as a constant, so rows read back can be
      ' dispatched by ReadFromLIST.
      cnfListItems.Add(New ListItemDescriptor("187425b99cf54aae9b85c4d0d2a33653", CreateLFldParameterExpression(New Dictionary(Of String, String) From {{"Constant", ResourceTypeAsFieldValue}}), "Context"))

      ' The property columns are those read by ReadFromDOVE and ReadFromXDOC respectively; the
      ' three DOVE contexts share one set, and each column uses the same list item identifier.
      Select Case ResourceTypeAsFieldValue
        Case "P6.DOVE",
             "P6.DOVEMASK",
             "PW.DOVE"

          Dim resourceProperties As String() =
            {
             "CONTAINER",
             "DOMEART",
             "REINPKEY",
             "STORELOC",
             "VERBDATEI",
             "VERZID"
            }
          For Each resourceProperty In resourceProperties
            cnfListItems.Add(New ListItemDescriptor("37a72c2f1bbe45eca9668ebc86bac52a", CreateLFldParameterExpression(New Dictionary(Of String, String) From {{"TS0", aliasExpression}, {"FieldName", resourceProperty}}), resourceProperty))
          Next

        Case "PO.XDOC"
          Dim resourceProperties As String() =
            {
             "CONTAINER",
             "DOCTYPE",
             "LAN",
             "ORIGINALFILENAME",
             "RESOURCENAME",
             "STORAGE"
            }
          For Each resourceProperty In resourceProperties
            cnfListItems.Add(New ListItemDescriptor("37a72c2f1bbe45eca9668ebc86bac52a", CreateLFldParameterExpression(New Dictionary(Of String, String) From {{"TS0", aliasExpression}, {"FieldName", resourceProperty}}), resourceProperty))
          Next

        Case Else
          ' Unsupported contexts yield Nothing.
          descriptor = Nothing

      End Select

      ' An empty pKey lists all resources of the type; otherwise an exact-match filter on PKEY
      ' narrows it to one.
      If Not String.IsNullOrEmpty(pKey) Then
        cnfFilterItems.Add(New FilterItemDescriptor("NONE.PKEYEXACT", "A", New Dictionary(Of String, String) From {{"VALUE", pKey}}))
      End If

      Return descriptor
    End Function

    ''' <summary>
    ''' Builds SQL text selecting the resource columns of the type's table, each prefixed with the
    ''' alias placeholder, optionally adding editor and modification-date columns under
    ''' caller-chosen names. Nothing or an unsupported context yields Nothing.
    ''' </summary>
    Public Shared Function CreateSelectExpression(ByVal resourceType As ObjectTypeId.Resource, Optional ByVal lastModifiedByColumnName As String = Nothing, Optional ByVal lastModificationDateColumnName As String = Nothing) As String
      If resourceType Is Nothing Then
        Return Nothing
      End If

      Dim ResourceTypeAsFieldValue As String = CType(resourceType, ObjectTypeId)
      Dim tableExpression As String = "{T:" & ResourceTypeAsFieldValue & "}"
      Dim aliasExpression As String = "{A:" & ResourceTypeAsFieldValue & "}."

      Dim resourceProperties As List(Of String)

      Select Case ResourceTypeAsFieldValue
        Case "P6.DOVE",
             "P6.DOVEMASK",
             "PW.DOVE"
          ' The constant context column comes second so rows read back carry the resource type, as
          ' ReadFromLIST expects.
          resourceProperties = New List(Of String)(
            {
             "PKEY",
             "'" & ResourceTypeAsFieldValue & "' As Context",
             "CONTAINER",
             "DOMEART",
             "REINPKEY",
             "STORELOC",
             "VERBDATEI",
             "VERZID"
            })
          ' For the DOVE contexts the extra columns are USERÄN1 and DATUMÄN1, renamed to the
          ' caller's names without quoting.
          If Not String.IsNullOrEmpty(lastModifiedByColumnName) Then
            resourceProperties.Add("USERÄN1 As " & lastModifiedByColumnName)
          End If
          If Not String.IsNullOrEmpty(lastModificationDateColumnName) Then
            resourceProperties.Add("DATUMÄN1 As " & lastModificationDateColumnName)
          End If

        Case "PO.XDOC"
          resourceProperties = New List(Of String)(
            {
              "PKEY",
              "'" & ResourceTypeAsFieldValue & "' As Context",
              "CONTAINER",
              "DOCTYPE",
              "LAN",
              "ORIGINALFILENAME",
              "RESOURCENAME",
              "STORAGE"
            })

          If Not String.IsNullOrEmpty(lastModifiedByColumnName) Then
            ' For PO.XDOC both values are extracted from USERDATAENIDBER, the date converted from
            ' YYYYMMDD text, and the caller's names are quoted.
            resourceProperties.Add("BerEl(SplitIdBer(USERDATAENIDBER, 6, 0, '¤', 1), 1) As """ & lastModifiedByColumnName & """")
          End If
          If Not String.IsNullOrEmpty(lastModificationDateColumnName) Then
            resourceProperties.Add("To_Date(BerEl(SplitIdBer(USERDATAENIDBER, 6, 1, '¤', 1), 1), 'YYYYMMDD') As """ & lastModificationDateColumnName & """")
          End If

        Case Else
          Return Nothing
      End Select

      ' Every column is prefixed with the alias and placed on its own line, e.g. "Select
      ' {A:PO.XDOC}.PKEY," followed by the other columns and "From {T:PO.XDOC}".
      Return "Select " & aliasExpression & String.Join("," & vbLf & "       " & aliasExpression, resourceProperties) & vbLf & "From " & tableExpression
    End Function

    ''' <summary>
    ''' Builds an UPDATE for the row with the given pKey, either with values inlined as literals
    ''' (parameters is Nothing) or with named placeholders whose values go into parameters. Returns
    ''' Nothing for a missing type or pKey, for types other than P6.DOVE, P6.DOVEMASK and PO.XDOC,
    ''' and when nothing is to be set.
    ''' </summary>
    Public Shared Function CreateUpdateExpression(ByVal resourceType As ObjectTypeId.Resource, ByVal pKey As String, ByVal objectId As String, ByVal creationDate As Date, ByVal lastModificationDate As Date, ByVal lastModifiedBy As String, Optional ByVal parameters As System.Collections.Hashtable = Nothing) As String
      If resourceType Is Nothing OrElse String.IsNullOrEmpty(pKey) Then
        Return Nothing
      End If

      Dim ResourceTypeAsFieldValue As String = CType(resourceType, ObjectTypeId)
      Dim tableExpression As String = "{T:" & ResourceTypeAsFieldValue & "}"
      Dim aliasExpression As String = "{A:" & ResourceTypeAsFieldValue & "}."

      Dim assignments As New List(Of String)

      Select Case ResourceTypeAsFieldValue

        Case "P6.DOVE", "P6.DOVEMASK"
          ' A Date equal to Nothing, i.e. Date.MinValue, means not given; the day-only text is
          ' compared only when a date is given.
          Dim lastModificationDateWithoutTime As String = If(lastModificationDate = Nothing, String.Empty, Format(lastModificationDate, "dd.MM.yyyy"))
          Dim whereElement As String
          Const lastModifiedByField As String = "EDITUSRÄN1"
          Const lastModificationDateField As String = "EDITDATÄN1"
          Const lastModifiedByField2 As String = "EDITUSRÄN2"
          Const lastModificationDateField2 As String = "EDITDATÄN2"
          Const lastModifiedByField3 As String = "EDITUSRÄN3"
          Const lastModificationDateField3 As String = "EDITDATÄN3"
          ' Slots 1 to 3 hold the last three editors and edit dates, newest in slot 1, and are
          ' shifted by the Case expressions built below.
          Dim lastModificationDateFields As String() = {lastModificationDateField, lastModificationDateField2, lastModificationDateField3}
          Dim lastModifiedByFields As String() = {lastModifiedByField, lastModifiedByField2, lastModifiedByField3}

          If parameters Is Nothing Then
            ' Quotes are doubled for the literal form, and Nothing becomes empty so the checks
            ' below treat it as no editor.
            lastModifiedBy = If(lastModifiedBy, String.Empty).Replace("'", "''")
            ' NVL maps NULL to '¬' on both sides so that an empty stored editor or date matches an
            ' empty new one; the condition holds when slot 1 already has the same editor on the
            ' same day.
            whereElement = String.Format("NVL({0}, '¬') = NVL('{1}', '¬') And NVL(To_Char({2}, 'DD.MM.YYYY'), '¬') = NVL('{3}', '¬')",
                                         lastModifiedByField, lastModifiedBy, lastModificationDateField, lastModificationDateWithoutTime)

            If creationDate <> Nothing Then
              assignments.Add(String.Format("{0} = {1}", "TXTDATUMZU", GetDateExpression(creationDate)))
            End If
            If lastModificationDate <> Nothing Then
              assignments.Add(String.Format("{0} = {1}", "TXTDATUMÄN", GetDateExpression(lastModificationDate)))
              ' Editor slot 1 is overwritten only when an editor is given, and then always
              ' together with its date.
              If Not String.IsNullOrEmpty(lastModifiedBy) Then
                assignments.Add(String.Format("{0} = {1}", lastModificationDateField, GetDateExpression(lastModificationDate)))
                assignments.Add(String.Format("{0} = {1}", lastModifiedByField, "'" & lastModifiedBy & "'"))
              End If
            End If
            If Not String.IsNullOrEmpty(objectId) Then
              assignments.Add(String.Format("{0} = {1}", "VERBDATEI", "'" & objectId.Replace("'", "''") & "'"))
            End If

          Else
            ' Same condition as the literal form, but the new editor and day come from the
            ' :lastModifiedBy and :lastModificationDateWithoutTime placeholders.
            whereElement = String.Format("NVL({0}, '¬') = NVL(:{1}, '¬') And NVL(To_Char({2}, 'DD.MM.YYYY'), '¬') = NVL(:{3}, '¬')",
                                         lastModifiedByField, "lastModifiedBy", lastModificationDateField, "lastModificationDateWithoutTime")

            If creationDate <> Nothing Then
              assignments.Add(String.Format("{0} = {1}", "TXTDATUMZU", ":creationDate"))
              parameters.Item("creationDate") = creationDate
            End If
            If lastModificationDate <> Nothing Then
              assignments.Add(String.Format("{0} = {1}", "TXTDATUMÄN", ":lastModificationDate"))
              parameters.Item("lastModificationDate") = lastModificationDate
              If Not String.IsNullOrEmpty(lastModifiedBy) Then
                assignments.Add(String.Format("{0} = {1}", lastModificationDateField, ":lastModificationDate"))
                assignments.Add(String.Format("{0} = {1}", lastModifiedByField, ":lastModifiedBy"))
                ' The two placeholders used by whereElement are stored exactly when the shift
                ' below is generated, the only case that references them.
                parameters.Item("lastModificationDateWithoutTime") = lastModificationDateWithoutTime
                parameters.Item("lastModifiedBy") = If(lastModifiedBy, String.Empty)
              End If
            End If
            If Not String.IsNullOrEmpty(objectId) Then
              assignments.Add(String.Format("{0} = {1}", "VERBDATEI", ":objectId"))
              parameters.Item("objectId") = objectId
            End If

            parameters.Item("pKey") = pKey

          End If

          ' SQL evaluates all right-hand sides with the row's values before the update, so each
          ' slot takes the previous slot's old value unless the same editor was already recorded
          ' that day. E.g. slot 1 holds editor A and B edits: slot 2 gets A's entry and slot 3 the
          ' old slot 2; if A edits again that day, slots 2 and 3 keep their values.
          If lastModificationDate <> Nothing AndAlso Not String.IsNullOrEmpty(lastModifiedBy) Then
            For Each values As String() In {lastModificationDateFields, lastModifiedByFields}
              Dim lastIdx As Integer = values.Length - 1
              For idx As Integer = 1 To lastIdx
                assignments.Add(String.Format("{0} = {1}",
                                              values(idx),
                                              String.Format("Case When {0} Then {1} Else {2} End",
                                                            whereElement,
                                                            values(idx),
                                                            values(idx - 1))))
              Next
            Next
          End If

        ' PO.XDOC keeps no editor history; only the document date and the resource name can be
        ' set, and creationDate and lastModifiedBy are ignored.
        Case "PO.XDOC"
          If parameters Is Nothing Then
            If lastModificationDate <> Nothing Then
              assignments.Add(String.Format("{0} = {1}", "DOCDATE", GetDateExpression(lastModificationDate)))
            End If
            If Not String.IsNullOrEmpty(objectId) Then
              assignments.Add(String.Format("{0} = {1}", "RESOURCENAME", "'" & objectId.Replace("'", "''") & "'"))
            End If
          Else
            If lastModificationDate <> Nothing Then
              assignments.Add(String.Format("{0} = {1}", "DOCDATE", ":lastModificationDate"))
              parameters.Item("lastModificationDate") = lastModificationDate
            End If
            If Not String.IsNullOrEmpty(objectId) Then
              assignments.Add(String.Format("{0} = {1}", "RESOURCENAME", ":objectId"))
              parameters.Item("objectId") = objectId
            End If
            parameters.Item("pKey") = pKey
          End If

        Case Else
          Return Nothing

      End Select

      ' Nothing is returned when there is nothing to set, e.g. PO.XDOC with neither a date nor an
      ' objectId.
      If assignments.Count = 0 Then
        Return Nothing
      End If

      ' The PKEY condition uses a quoted literal with doubled quotes, or the :pKey placeholder
      ' stored above.
      Return "Update " & tableExpression & vbLf &
             "Set " & aliasExpression & String.Join("," & vbLf & "    " & aliasExpression, assignments) & vbLf &
             "Where " & aliasExpression & "PKEY = " & If(parameters Is Nothing, "'" & pKey.Replace("'", "''") & "'", ":pKey")
    End Function

    ''' <summary>
    ''' Same statements as the Hashtable overload, but with fixed names p0 to p4 appended to a list
    ''' of name/value pairs; a Nothing list falls back to the literal form.
    ''' </summary>
    Public Shared Function CreateUpdateExpression(ByVal resourceType As ObjectTypeId.Resource,
                                                  ByVal pKey As String,
                                                  ByVal objectId As String,
                                                  ByVal creationDate As Date,
                                                  ByVal lastModificationDate As Date,
                                                  ByVal lastModifiedBy As String,
                                                  ByVal parameters As List(Of ValueTuple(Of String, Object))) As String
      If resourceType Is Nothing OrElse String.IsNullOrEmpty(pKey) Then
        Return Nothing
      End If

      If parameters Is Nothing Then
        Return CreateUpdateExpression(resourceType, pKey, objectId, creationDate, lastModificationDate, lastModifiedBy)
      End If

      Dim ResourceTypeAsFieldValue As String = CType(resourceType, ObjectTypeId)
      Dim tableExpression As String = "{T:" & ResourceTypeAsFieldValue & "}"
      Dim aliasExpression As String = "{A:" & ResourceTypeAsFieldValue & "}."

      Dim assignments As New List(Of String)

      Select Case ResourceTypeAsFieldValue

        Case "P6.DOVE", "P6.DOVEMASK"
          Dim lastModificationDateWithoutTime As String = If(lastModificationDate = Nothing, String.Empty, Format(lastModificationDate, "dd.MM.yyyy"))
          Dim whereElement As String
          Const lastModifiedByField As String = "EDITUSRÄN1"
          Const lastModificationDateField As String = "EDITDATÄN1"
          Const lastModifiedByField2 As String = "EDITUSRÄN2"
          Const lastModificationDateField2 As String = "EDITDATÄN2"
          Const lastModifiedByField3 As String = "EDITUSRÄN3"
          Const lastModificationDateField3 As String = "EDITDATÄN3"
          Dim lastModificationDateFields As String() = {lastModificationDateField, lastModificationDateField2, lastModificationDateField3}
          Dim lastModifiedByFields As String() = {lastModifiedByField, lastModifiedByField2, lastModifiedByField3}

          ' Each name stands for one value rather than a running number, so p3 can appear without
          ' p2 when no editor is given.
          If creationDate <> Nothing Then
            assignments.Add(String.Format("{0} = {1}", "TXTDATUMZU", ":p0"))
            parameters.Add(New ValueTuple(Of String, Object)("p0", creationDate))
          End If
          If lastModificationDate <> Nothing Then
            assignments.Add(String.Format("{0} = {1}", "TXTDATUMÄN", ":p1"))
            parameters.Add(New ValueTuple(Of String, Object)("p1", lastModificationDate))
            If Not String.IsNullOrEmpty(lastModifiedBy) Then
              ' The edit-date slot reuses :p1 and the editor :p2, so one list entry serves several
              ' placeholders.
              assignments.Add(String.Format("{0} = {1}", lastModificationDateField, ":p1"))
              assignments.Add(String.Format("{0} = {1}", lastModifiedByField, ":p2"))
              parameters.Add(New ValueTuple(Of String, Object)("p2", lastModifiedBy))
            End If
          End If
          If Not String.IsNullOrEmpty(objectId) Then
            assignments.Add(String.Format("{0} = {1}", "VERBDATEI", ":p3"))
            parameters.Add(New ValueTuple(Of String, Object)("p3", objectId))
          End If

          ' whereElement is built only here, the one place it is used, and :p4 carries the
          ' day-only text.
          If lastModificationDate <> Nothing AndAlso Not String.IsNullOrEmpty(lastModifiedBy) Then
            parameters.Add(New ValueTuple(Of String, Object)("p4", lastModificationDateWithoutTime))
            whereElement = String.Format("NVL({0}, '¬') = NVL(:p2, '¬') And NVL(To_Char({1}, 'DD.MM.YYYY'), '¬') = NVL(:p4, '¬')",
                                         lastModifiedByField, lastModificationDateField)

            For Each values As String() In {lastModificationDateFields, lastModifiedByFields}
              Dim lastIdx As Integer = values.Length - 1
              For idx As Integer = 1 To lastIdx
                assignments.Add(String.Format("{0} = {1}",
                                              values(idx),
                                              String.Format("Case When {0} Then {1} Else {2} End",
                                                            whereElement,
                                                            values(idx),
                                                            values(idx - 1))))
              Next
            Next

          End If

          parameters.Add(New ValueTuple(Of String, Object)("pKey", pKey))

        ' In this branch p0 and p1 hold the document date and the resource name, not the values
        ' they hold for DOVE.
        Case "PO.XDOC"
          If lastModificationDate <> Nothing Then
            assignments.Add(String.Format("{0} = {1}", "DOCDATE", ":p0"))
            parameters.Add(New ValueTuple(Of String, Object)("p0", lastModificationDate))
          End If
          If Not String.IsNullOrEmpty(objectId) Then
            assignments.Add(String.Format("{0} = {1}", "RESOURCENAME", ":p1"))
            parameters.Add(New ValueTuple(Of String, Object)("p1", objectId))
          End If
          parameters.Add(New ValueTuple(Of String, Object)("pKey", pKey))

        Case Else
          Return Nothing

      End Select

      If assignments.Count = 0 Then
        Return Nothing
      End If

      ' Every supported branch appended the pKey entry, so :pKey is always bound.
      Return "Update " & tableExpression & vbLf &
             "Set " & aliasExpression & String.Join("," & vbLf & "    " & aliasExpression, assignments) & vbLf &
             "Where " & aliasExpression & "PKEY" & " = " & ":pKey"
    End Function

    ''' <summary>
    ''' Nothing when no content was assigned or the weakly held array has been collected; callers
    ''' that need the content must keep the returned reference.
    ''' </summary>
    Public ReadOnly Property DBObject() As Byte()
      Get
        Return If(_dbObject Is Nothing, Nothing, _dbObject.Target)
      End Get
    End Property

    ''' <summary>
    ''' True once content was assigned, even if the array has since been collected; the cache uses
    ''' the same test to detect lost content.
    ''' </summary>
    Public ReadOnly Property DBObjectDefined() As Boolean
      Get
        Return _dbObject IsNot Nothing
      End Get
    End Property

    ''' <summary>
    ''' Reading returns Nothing for an empty name or unknown key; writing adds or replaces the value
    ''' and ignores an empty name.
    ''' </summary>
    Default Public Overridable Property ExtendedProperty(ByVal propertyName As String) As Object
      Get
        Return If(Not String.IsNullOrEmpty(propertyName) AndAlso _extendedProperties.ContainsKey(propertyName), _extendedProperties.Item(propertyName), Nothing)
      End Get
      Set(ByVal value As Object)
        Try
          If Not String.IsNullOrEmpty(propertyName) Then
            _extendedProperties.Item(propertyName) = value
          End If
        Catch ex As Exception
          _extendedProperties.Add(propertyName, value)
        End Try
      End Set
    End Property

    ''' <summary>
    ''' Setzt einen Wert in einer Spalte einer Zeile.
    ''' </summary>
    ''' <param name="row"></param>
    ''' <param name="columnName"></param>
    ''' <param name="value"></param>
    ''' <remarks>
    ''' Ist keine Spalte mit Namen <paramref name="columnName"/> vorhanden, wird der Versuch unternommen, den ersten Eintrag in einem via DataRelation über Spalte "REFPKEY" verbundenen
    ''' DataTable, dessen Name <paramref name="columnName"/> entspricht, zu finden. Kann ein solcher Eintrag nicht gefunden werden, wird ein neuer Datensatz in dieser Tabelle erzeugt
    ''' und der Inhalt dort abgelegt.
    ''' </remarks>
    Private Shared Sub Fill(ByVal row As DataRow, ByVal columnName As String, ByVal value As Object)
      ' Writes through GetCell with row creation enabled, so a value whose column lives in a
      ' nested child table creates that child row when needed.
      Dim cell As Tuple(Of DataRow, DataColumn) = GetCell(row, columnName, True)
      If cell IsNot Nothing Then
        cell.Item1.Item(cell.Item2) = value
      End If
    End Sub

    Public ReadOnly Property Firm() As String
      Get
        Return _firm
      End Get
    End Property

    ''' <summary>
    ''' Gibt ein Tupel der durch einem Spaltennamen adressierten Zelle zurück.
    ''' </summary>
    ''' <param name="row"></param>
    ''' <param name="columnName"></param>
    ''' <returns>Ein Tupel aus Zeile und Spalte, sofern eine Spalte durch <paramref name="columnName"/> addressiert werden kann, ansonsten Nothing.</returns>
    ''' <remarks>
    ''' Ist keine Spalte mit Namen <paramref name="columnName"/> vorhanden, wird der Versuch unternommen, den ersten Eintrag in einem via DataRelation über Spalte "REFPKEY" verbundenen
    ''' DataTable, dessen Name <paramref name="columnName"/> entspricht, zu finden. Kann ein solcher Eintrag nicht gefunden werden, wird optional ein neuer Datensatz in dieser Tabelle erzeugt.
    ''' </remarks>
    Private Shared Function GetCell(ByVal row As DataRow, ByVal columnName As String, ByVal ensureRow As Boolean) As Tuple(Of DataRow, DataColumn)
      ' Resolves columnName first as a column of the row's own table; only when none exists is a
      ' DataSet table of that name, nested under the row's table, used through its VALUEDB column.
      Dim table As DataTable = row.Table
      Dim column As DataColumn = table.Columns(columnName)
      If column IsNot Nothing Then
        Return New Tuple(Of DataRow, DataColumn)(row, column)
      End If
      Dim ds As DataSet = table.DataSet, refTable As DataTable = If(ds Is Nothing, Nothing, ds.Tables(columnName))
      If refTable IsNot Nothing Then
        For Each rel As DataRelation In refTable.ParentRelations
          ' Only nested relations whose parent is the row's table qualify, and the first such
          ' relation decides.
          If rel.Nested AndAlso rel.ParentTable Is table Then
            Dim rels As DataRow() = row.GetChildRows(rel)
            If rels IsNot Nothing AndAlso rels.Length Then
              ' The first child row is used, and VALUEDB is added to the child table if it is not
              ' there yet.
              Return New Tuple(Of DataRow, DataColumn)(rels(0), If(refTable.Columns("VALUEDB"), refTable.Columns.Add("VALUEDB")))
            ElseIf ensureRow Then
              ' A new child row gets a fresh 32-character GUID as PKEY and the parent's PKEY as
              ' REFPKEY, so the child table needs both columns.
              Dim rowNew As DataRow = refTable.NewRow
              rowNew("PKEY") = Guid.NewGuid.ToString("N")
              rowNew("REFPKEY") = row("PKEY")
              refTable.Rows.Add(rowNew)
              Return New Tuple(Of DataRow, DataColumn)(rowNew, If(refTable.Columns("VALUEDB"), refTable.Columns.Add("VALUEDB")))
            End If
          End If
        Next
      End If
      Return Nothing
    End Function

    ''' <summary>
    ''' Ermittelt zu einem gegebenen <paramref name="resourceType"/> ein <see cref="DBMapping"/> und cacht das ermittelte Mapping.
    ''' </summary>
    ''' <param name="resourceType"></param>
    ''' <returns>Das Mapping oder Nothing, wenn <paramref name="resourceType"/> nicht gegeben.</returns>
    Public Shared Function GetDBMapping(ByVal resourceType As ObjectTypeId.Resource) As DBMapping
      ' Nothing for a missing type; otherwise one DBMapping per context string, created on first
      ' request and reused.
      If resourceType Is Nothing Then
        Return Nothing
      End If

      ' The Static local is created once and shared by all calls; the SyncLock makes check and
      ' insert one step.
      Static cache As New Dictionary(Of String, DBMapping)
      Dim key As String = CType(resourceType, ObjectTypeId)

      SyncLock cache
        If cache.ContainsKey(key) Then
          Return cache(key)
        Else
          Dim mapping As New DBMapping(CType(resourceType, ObjectTypeId))
          cache.Add(key, mapping)
          Return mapping
        End If
      End SyncLock
    End Function

    ''' <summary>
    ''' Nothing, i.e. Date.MinValue, becomes To_Date(NULL, ...), which sets the column to NULL;
    ''' other dates are inlined as day.month.year with 24-hour time.
    ''' </summary>
    Private Shared Function GetDateExpression(ByVal [date] As Date) As String
      If [date] = Nothing Then
        Return String.Format("To_Date({0}, 'DD.MM.YYYY HH24:MI:SS')", "NULL")
      End If
      Return String.Format("To_Date('{0}', 'DD.MM.YYYY HH24:MI:SS')", Format([date], "dd.MM.yyyy HH:mm:ss"))
    End Function

    ''' <summary>
    ''' Beschreibt, wie die generischen Properties von ResourceInfo-Instanzen in bzw. aus Datentabellen des jeweiligen Contexts übersetzt werden.
    ''' </summary>
    Public Class DBMapping

      Public ReadOnly PKeyFieldName As String = "PKEY"

      Public ReadOnly Context As String

      Public ReadOnly MainTableName As String

      Public ReadOnly ContainerFieldName As String
      Public ReadOnly CreationDateFieldName As String

      Public ReadOnly LanFieldName As String

      Public ReadOnly LastModificationDateFieldName As String
      Public ReadOnly LastModifiedByFieldName As String

      ''' <summary>
      ''' Turns a logical repository id into the column values it is stored in; Nothing for unknown
      ''' contexts.
      ''' </summary>
      Private ReadOnly _fnGetLogicalRepositoryIdFieldNames As Func(Of String, Dictionary(Of String, String))

      ''' <summary>
      ''' Inverse of the composition in ReadFromDOVE: "R1" gives {VERZID: R1} and "R1@K7" gives
      ''' {VERZID: R1, REINPKEY: K7}; parts after a second @ are dropped, and Nothing gives {VERZID:
      ''' Nothing}.
      ''' </summary>
      Public Shared Function GetLogicalRepositoryIdFieldMappingFromDOVE(ByVal logicalRepositoryId As String) As Dictionary(Of String, String)
        Dim keys() As String = (If(logicalRepositoryId, String.Empty)).Split("@"c)
        If keys.Length = 1 Then
          Return New Dictionary(Of String, String) From {{"VERZID", logicalRepositoryId}}
        End If
        Return New Dictionary(Of String, String) From {{"VERZID", keys(0)}, {"REINPKEY", keys(1)}}
      End Function

      ''' <summary>
      ''' PO.XDOC keeps the whole id in the STORAGE column.
      ''' </summary>
      Private Shared Function GetLogicalRepositoryIdFieldMappingFromXDoc(ByVal logicalRepositoryId As String) As Dictionary(Of String, String)
        Return New Dictionary(Of String, String) From {{"STORAGE", logicalRepositoryId}}
      End Function

      ''' <summary>
      ''' Fills the field names for a context; names not assigned stay Nothing, e.g. PO.XDOC has no
      ''' creation-date or editor field.
      ''' </summary>
      Public Sub New(ByVal context As String)

        Me.Context = context

        Select Case context
          Case "P6.DOVE", "P6.DOVEMASK"
            MainTableName = "DOVE"

          Case "PW.DOVE"
            MainTableName = "P5DOVE"

          Case "PO.XDOC"
            MainTableName = "XDOC"
            ContainerFieldName = "CONTAINER"
            LanFieldName = "LAN"
            LastModificationDateFieldName = "DOCDATE"
            _fnGetLogicalRepositoryIdFieldNames = AddressOf GetLogicalRepositoryIdFieldMappingFromXDoc
            NameFieldName = "ORIGINALFILENAME"
            ObjectIdFieldName = "RESOURCENAME"
            ' PO.XDOC returns here so the DOVE defaults below are not applied.
            Return

          Case Else
            ' Unknown contexts keep only Context and PKeyFieldName; MainTableName and all other
            ' names stay Nothing and the indexer returns Nothing.
            Return
        End Select

        ' Shared by P6.DOVE, P6.DOVEMASK and PW.DOVE, which differ only in their main table.
        ContainerFieldName = "CONTAINER"
        CreationDateFieldName = "TXTDATUMZU"
        LanFieldName = "STORELOC"
        LastModificationDateFieldName = "TXTDATUMÄN"
        LastModifiedByFieldName = "EDITUSRÄN1"
        _fnGetLogicalRepositoryIdFieldNames = AddressOf GetLogicalRepositoryIdFieldMappingFromDOVE
        NameFieldName = "ORIGINALFILENAME"
        ObjectIdFieldName = "VERBDATEI"

      End Sub

      Default Public ReadOnly Property LogicalRepositoryIdFieldNames(ByVal logicalRepositoryId As String) As Dictionary(Of String, String)
        Get
          Return If(_fnGetLogicalRepositoryIdFieldNames Is Nothing, Nothing, _fnGetLogicalRepositoryIdFieldNames(logicalRepositoryId))
        End Get
      End Property

      Public ReadOnly NameFieldName As String
      Public ReadOnly ObjectIdFieldName As String

    End Class

    ''' <summary>
    ''' Returns the first MIME type found for the file names in order, or Nothing; names without a
    ''' dot or ending in a dot are skipped, and detector errors count as no match.
    ''' </summary>
    Public Shared Function GetFirstMimeTypesByExtension(ByVal ParamArray fileNames As String()) As String
      If fileNames IsNot Nothing Then
        Dim mtd As New MimetypeDetector.MimetypeDetector()
        For Each s As String In fileNames
          If Not String.IsNullOrEmpty(s) Then
            ' Only the text from the last dot on is used, dot included, e.g. "scan.tar.gz" is
            ' looked up as ".gz".
            Dim dotPosition As Integer = s.LastIndexOf("."c)
            If dotPosition >= 0 AndAlso dotPosition + 1 < s.Length Then
              Try
                Dim mimetypes As List(Of MimetypeDetector.MimeType) = mtd.GetMimeTypesByExtension(s.Substring(dotPosition))
                If mimetypes IsNot Nothing AndAlso mimetypes.Count > 0 Then
                  Return mimetypes(0).Mimetype
                End If
              Catch
              End Try
            End If
          End If
        Next
      End If
      Return Nothing
    End Function

    ''' <summary>
    ''' Resolves the storage item for this resource from the user's path configuration for its firm
    ''' and LAN; missing configuration is returned as an ArgumentException rather than thrown.
    ''' </summary>
    Public Function GetStorageItem(ByVal userId As String, ByVal lanClient As String, ByVal workstation As String) As Lib02.Common.Generic.Response(Of StorageInfo.StorageItem)
      Dim pathInfo As UserPathInfo = UserPathInfo.Service._singleton.UserPathInfo(Firm, userId, lanClient, LAN, workstation)
      If pathInfo Is Nothing Then
        Return New ArgumentException(String.Format("Unable to find UserPath-informations for following user and location: userId: '{0}', lanClient: '{1}', lanDocument: '{2}', workstation: '{3}'" & vbCrLf &
                                     "Check configuration in context '{4}' of firm {5}.", userId, lanClient, LAN, workstation, "PS.USERPATH", Firm))
      End If

      ' Contexts other than PO.XDOC whose repository id has no @ part use the two-argument indexer
      ' with Nothing; PO.XDOC and ids such as R1@K7 use the one-argument form.
      Dim item As StorageInfo.StorageItem = If(String.Compare(_context, "PO.XDOC", True) <> 0 AndAlso Not _logicalRepositoryId.Contains("@"), pathInfo(_logicalRepositoryId, Nothing), pathInfo(_logicalRepositoryId))
      If item Is Nothing Then
        Return New ArgumentException(String.Format("Unable to find Storage-informations for storageId '{0}' in {1} (Firm={2})", _logicalRepositoryId, pathInfo.ToString, pathInfo.Firm))
      End If

      Return item
    End Function

    ''' <summary>
    ''' Is true during the first call to rsStore
    ''' </summary>
    ''' <value></value>
    Public Property IsNewDocument() As Boolean
      Get
        Return _isNewDocument
      End Get
      Friend Set(ByVal value As Boolean)
        _isNewDocument = value
      End Set
    End Property

    Public ReadOnly Property IsVersionSeriesId() As Boolean
      Get
        Return _isVersionSeriesId
      End Get
    End Property

    Public ReadOnly Property LAN() As String
      Get
        Return _lan
      End Get
    End Property

    Public ReadOnly Property LogicalRepositoryId() As String
      Get
        Return _logicalRepositoryId
      End Get
    End Property

    ''' <summary>
    ''' An explicit MIME type wins; a Nothing field derives the type from the extension of the name
    ''' or object id, while an empty string disables that and yields Nothing.
    ''' </summary>
    Public Property MimeType() As String
      Get
        Return If(String.IsNullOrEmpty(_mimeType),
                  If(_mimeType Is Nothing,
                     GetFirstMimeTypesByExtension({_name, _objectId}),
                     Nothing),
                  _mimeType)
      End Get
      Set(value As String)
        _mimeType = value
      End Set
    End Property

    ''' <summary>
    ''' Indicates if the call to rsStore or, for instance, ErzeugeDOMEPaar / ErzeugeVersionForDOME requires a file copy even if settings like filesize, lastmodifieddate or lastmodifiedby haven't changed
    ''' </summary>
    ''' <param name="arg"></param>
    ''' <returns></returns>
    ''' <remarks>Returns false when arg = Nothing; returns true if one of firm, context, pKey, originalPKey, objectId, originalObjectId, lan, logicalRepositoryId or container differs</remarks>
    Public Function MoveRequired(ByVal arg As ResourceInfo) As Boolean

      ' Compares nine identity and location fields case-insensitively; a difference only in
      ' casing, or between Nothing and an empty string, needs no move.
      If arg Is Nothing Then
        Return False
      End If

      With arg
        ' Chr(8) separates the fields so that text shifted between neighbours still differs, e.g.
        ' pKey "ab" with originalPKey "c" against "a" and "bc".
        Return 0 <> String.Compare(String.Join(Chr(8), {_firm, _context, _pKey, _originalPKey, _objectId, _originalObjectId, _lan, _logicalRepositoryId, _container}),
                                   String.Join(Chr(8), {._firm, ._context, ._pKey, ._originalPKey, ._objectId, ._originalObjectId, ._lan, ._logicalRepositoryId, ._container}),
                                   True)
      End With

    End Function

    ''' <summary>
    ''' Falls back to the object id when no name was read or given.
    ''' </summary>
    Public ReadOnly Property Name() As String
      Get
        Return If(String.IsNullOrEmpty(_name), _objectId, _name)
      End Get
    End Property

    ''' <summary>
    ''' Liest den Inhalt des durch <paramref name="columnName"/> adressierten Feldes <paramref name="row"></paramref>. 
    ''' Bei fehlendem Inhalt wird <paramref name="insteadOfDbNull"/> geliefert.
    ''' </summary>
    ''' <param name="row">Der DataRow, der den Spalten-Values entnommen wird</param>
    ''' <param name="columnName">Der spaltenname des Werts im DataRow</param>
    ''' <param name="insteadOfDbNull">Der Wert, der anstelle von Dbnull geliefert werden soll</param>
    ''' <param name="dataRowVersion"></param>
    ''' <returns>Der durch <paramref name="columnName"/> adressierte Inhalt von <paramref name="row"/>.</returns>
    Private Shared Function NVL(ByVal row As DataRow, ByVal columnName As String, Optional ByVal insteadOfDbNull As String = "", Optional ByVal dataRowVersion As DataRowVersion = DataRowVersion.Current) As String
      ' Resolves the cell through GetCell without creating rows, so a nested child table's VALUEDB
      ' can be read too; a missing cell or an empty value gives insteadOfDbNull.
      Dim cell As Tuple(Of DataRow, DataColumn) = GetCell(row, columnName, False)
      Dim s As String = CStr(If(cell Is Nothing, Nothing, DataFacade.ColValue(cell.Item1, cell.Item2, Nothing, dataRowVersion)))
      ' E.g. NVL(row, "STORELOC", "L1") returns "L1" when the column is absent or empty.
      Return If(String.IsNullOrEmpty(s), insteadOfDbNull, s)
    End Function

    Public ReadOnly Property ObjectId() As String
      Get
        Return _objectId
      End Get
    End Property

    Public ReadOnly Property OriginalObjectId() As String
      Get
        Return _originalObjectId
      End Get
    End Property

    Public ReadOnly Property OriginalPKey As String
      Get
        Return _originalPKey
      End Get
    End Property

    Public ReadOnly Property PKey() As String
      Get
        Return _pKey
      End Get
    End Property

    ''' <summary>
    ''' Reads the DOVE layout shared by P6.DOVE, P6.DOVEMASK and PW.DOVE; the context comes from the
    ''' caller because the columns do not tell the three apart.
    ''' </summary>
    Private Sub ReadFromDOVE(ByVal row As DataRow, ByVal context As String, ByVal defaultLAN As String)
      ' REINPKEY is read from the row itself, not through GetCell, so only a direct column counts.
      Dim reinPKey As String = CStr(DataFacade.ColValue(row, "REINPKEY", Nothing, DataRowVersion.Current))

      _pKey = NVL(row, "PKEY")
      _context = context
      _container = NVL(row, "CONTAINER")
      _lan = NVL(row, "STORELOC", defaultLAN)
      ' The repository id joins VERZID and REINPKEY as VERZID@REINPKEY, e.g. R1 and K7 give R1@K7,
      ' which DBMapping splits back the same way; without REINPKEY it is VERZID alone.
      _logicalRepositoryId = NVL(row, "VERZID") & If(String.IsNullOrEmpty(reinPKey), Nothing, "@" & reinPKey)
      _objectId = NVL(row, "VERBDATEI")

      _name = NVL(row, "ORIGINALFILENAME")

      ' For a row with pending changes the originals come from the Original row version, so a
      ' renamed object keeps its old id for MoveRequired; otherwise, or when empty, they equal the
      ' current values.
      If row.RowState = DataRowState.Modified Then
        _originalObjectId = NVL(row, "VERBDATEI", Nothing, DataRowVersion.Original)
        _originalPKey = NVL(row, "PKEY", Nothing, DataRowVersion.Original)
      End If
      If String.IsNullOrEmpty(_originalObjectId) Then
        _originalObjectId = _objectId
      End If
      If String.IsNullOrEmpty(_originalPKey) Then
        _originalPKey = _pKey
      End If

      _isVersionSeriesId = True
    End Sub

    ''' <summary>
    ''' Contexts other than the DOVE ones and PO.XDOC leave the instance with only its firm.
    ''' </summary>
    Private Sub ReadFromLIST(ByVal row As DataRow, ByVal defaultLAN As String)
      Dim context As String = NVL(row, "Context")
      Select Case context
        Case "P6.DOVE", "P6.DOVEMASK", "PW.DOVE"
          ReadFromDOVE(row, context, defaultLAN)
        Case "PO.XDOC"
          ReadFromXDOC(row, defaultLAN)
      End Select
    End Sub

    ''' <summary>
    ''' Reads the PO.XDOC layout and, when present, the content from DOCOBJECT in the first row of a
    ''' nested XDOCST01 child table.
    ''' </summary>
    Private Sub ReadFromXDOC(ByVal row As DataRow, ByVal defaultLAN As String)

      _pKey = NVL(row, "PKEY")

      _context = "PO.XDOC"
      _container = NVL(row, "CONTAINER")
      _lan = NVL(row, "LAN", defaultLAN)
      _logicalRepositoryId = NVL(row, "STORAGE")
      _name = NVL(row, "ORIGINALFILENAME")
      _objectId = NVL(row, "RESOURCENAME")

      If row.RowState = DataRowState.Modified Then
        _originalObjectId = NVL(row, "RESOURCENAME", Nothing, DataRowVersion.Original)
        _originalPKey = NVL(row, "PKEY", Nothing, DataRowVersion.Original)
      End If
      If String.IsNullOrEmpty(_originalObjectId) Then
        _originalObjectId = _objectId
      End If
      If String.IsNullOrEmpty(_originalPKey) Then
        _originalPKey = _pKey
      End If

      _isVersionSeriesId = True

      ' Only nested relations from this row's table count; the first with child rows decides, and
      ' one without child rows resets the content to Nothing before the next is tried.
      Dim tbl As DataTable = row.Table
      Dim ds As DataSet = tbl.DataSet, dt As DataTable = If(ds Is Nothing, Nothing, ds.Tables.Item("XDOCST01"))
      If dt IsNot Nothing Then
        For Each rel As DataRelation In dt.ParentRelations
          If rel.Nested AndAlso rel.ParentTable Is tbl Then
            Dim rows As DataRow() = row.GetChildRows(rel)
            If rows IsNot Nothing AndAlso rows.Length Then
              Dim docObject As Byte() = TryCast(DataFacade.ColValue(rows(0), "DOCOBJECT", Nothing, DataRowVersion.Current), Byte())
              If docObject IsNot Nothing Then
                _dbObject = docObject
              Else
                _dbObject = Nothing
              End If
              Exit For
            End If
            _dbObject = Nothing
          End If
        Next
      End If
    End Sub

    ''' <summary>
    ''' Aligns the reference rows of mainRow with dataReferences without deleting any: references
    ''' already present are skipped, and missing ones fill an id-less row of the same context, then
    ''' a row with neither context nor id, and only then a new row.
    ''' </summary>
    Private Shared Sub UpdateDataReferences(ByVal mainRow As DataRow, ByVal dtReferences As DataTable, ByVal refContextColumnName As String, ByVal refIdColumnName As String, ByVal dataReferences As DataReference())
      ' No references or no reference table means nothing to do.
      Dim lastIdx As Integer = If(dataReferences Is Nothing OrElse dtReferences Is Nothing, 0, dataReferences.Length)
      If lastIdx <= 0 Then
        Return
      End If

      Dim pKey As String = NVL(mainRow, "PKEY")
      Dim dict As New Dictionary(Of String, Queue(Of DataRow))
      Dim hash As New Dictionary(Of String, HashSet(Of String))

      ' First pass over the rows tied to mainRow by REFPKEY: rows without id are queued per
      ' context as reusable slots, rows with id and context are recorded as present, and rows with
      ' an id but no context are left out of both.
      For idx As Integer = 0 To dtReferences.Rows.Count - 1
        Dim row As DataRow = dtReferences.Rows(idx)
        If String.Equals(pKey, NVL(row, "REFPKEY")) Then
          Dim refId As String = NVL(row, refIdColumnName)
          Dim refContext As String = NVL(row, refContextColumnName)
          If String.IsNullOrEmpty(refId) Then
            If Not dict.ContainsKey(refContext) Then
              dict.Add(refContext, New Queue(Of DataRow))
            End If
            dict(refContext).Enqueue(row)
          ElseIf Not String.IsNullOrEmpty(refContext) Then
            If Not hash.ContainsKey(refContext) Then
              hash.Add(refContext, New HashSet(Of String))
            End If
            hash(refContext).Add(refId)
          End If
        End If
      Next

      For idx As Integer = 0 To lastIdx - 1
        Dim dr As DataReference = dataReferences(idx)
        Dim refContext As String = If(dr Is Nothing, Nothing, dr.Context)
        If Not String.IsNullOrEmpty(refContext) Then
          If Not hash.ContainsKey(refContext) Then
            hash.Add(refContext, New HashSet(Of String))
          End If
          ' HashSet.Add returns False for a reference already present or already handled, so
          ' duplicates in dataReferences are written once.
          If hash(refContext).Add(dr.PKey) Then
            ' E.g. rows R1 (A, no id), R2 (no context, no id) and R3 (A, x) with references (A,
            ' x), (A, y), (B, z), (C, w): x is skipped, y fills R1, R2 becomes (B, z) and (C, w)
            ' gets a new row.
            If dict.ContainsKey(refContext) Then
              With dict(refContext)
                Fill(.Dequeue, refIdColumnName, dr.PKey)
                ' A drained queue is removed so later references of that context fall through to
                ' the next option.
                If .Count = 0 Then
                  dict.Remove(refContext)
                End If
              End With
            ElseIf dict.ContainsKey(String.Empty) Then
              With dict.Item(String.Empty)
                Dim row As DataRow = .Dequeue
                Fill(row, refContextColumnName, refContext)
                Fill(row, refIdColumnName, dr.PKey)
                If .Count = 0 Then
                  dict.Remove(String.Empty)
                End If
              End With
            Else
              Dim row As DataRow = dtReferences.NewRow
              row("PKEY") = Guid.NewGuid.ToString("N")
              row("REFPKEY") = pKey
              ' IDX is the row count before the row is added, placing it after the existing rows.
              row("IDX") = dtReferences.Rows.Count
              dtReferences.Rows.Add(row)
              ' Fill is used instead of plain assignment because the context and id columns may
              ' live in nested child tables.
              Fill(row, refContextColumnName, refContext)
              Fill(row, refIdColumnName, dr.PKey)
            End If
          End If
        End If
      Next
    End Sub

    ''' <summary>
    ''' Writes object id and name into a resource row and syncs its references; only values whose
    ''' HasValue is True are written, so an absent value leaves the column alone, and a column
    ''' missing from the table is skipped.
    ''' </summary>
    Public Shared Sub UpdatePropertiesInData(ByVal resourceType As ObjectTypeId.Resource, ByVal row As DataRow, ByVal objectId As Lib02.Common.Generic.Nullable(Of String), ByVal name As Lib02.Common.Generic.Nullable(Of String), ByVal ParamArray dataReferences As DataReference())
      Dim column As DataColumn
      Const ColName__VERBDATEI As String = "VERBDATEI"
      Const ColName__RESOURCENAME As String = "RESOURCENAME"

      Const ColName__ORIGINALFILENAME As String = "ORIGINALFILENAME"

      Dim tbl As DataTable = row.Table
      Dim dtReferences As DataTable
      Dim ds As DataSet = tbl.DataSet
      Dim typeName As String = CType(resourceType, ObjectTypeId)

      Select Case typeName

        Case "P6.DOVE", "P6.DOVEMASK"
          column = tbl.Columns.Item(ColName__VERBDATEI)
          If column IsNot Nothing AndAlso objectId.HasValue Then
            row(column) = objectId.Value
          End If

          column = tbl.Columns.Item(ColName__ORIGINALFILENAME)
          If column IsNot Nothing AndAlso name.HasValue Then
            row(column) = name.Value
          End If

          ' DOVE references live in the table named after the main table plus ST01, e.g. DOVEST01,
          ' with the context in ID and the referenced key in VALUE.
          dtReferences = If(ds Is Nothing OrElse dataReferences Is Nothing, Nothing, ds.Tables.Item(tbl.TableName & "ST01"))
          If dtReferences IsNot Nothing Then
            UpdateDataReferences(row, dtReferences, "ID", "VALUE", dataReferences)
          End If

        Case "PO.XDOC"
          column = tbl.Columns.Item(ColName__RESOURCENAME)
          If column IsNot Nothing AndAlso objectId.HasValue Then
            row(column) = objectId.Value
          End If

          column = tbl.Columns.Item(ColName__ORIGINALFILENAME)
          If column IsNot Nothing AndAlso name.HasValue Then
            row(column) = name.Value
          End If

          ' PO.XDOC references live in the table named after the main table plus ST02, e.g.
          ' XDOCST02, with REFCONTEXT and REFID columns.
          dtReferences = If(ds Is Nothing OrElse dataReferences Is Nothing, Nothing, ds.Tables.Item(tbl.TableName & "ST02"))
          If dtReferences IsNot Nothing Then
            UpdateDataReferences(row, dtReferences, "REFCONTEXT", "REFID", dataReferences)
          End If

        ' PW.DOVE and any other type leave the row unchanged.
        Case Else
      End Select

    End Sub

    ''' <summary>
    ''' Applies the row overload to every row of the type's main table; P6.DOVEMASK prefers DOVE
    ''' over DOVEMASK, and PW.DOVE or unknown types change nothing.
    ''' </summary>
    Public Shared Sub UpdatePropertiesInData(ByVal resourceType As ObjectTypeId.Resource, ByVal ds As DataSet, ByVal objectId As Lib02.Common.Generic.Nullable(Of String), ByVal name As Lib02.Common.Generic.Nullable(Of String), ByVal ParamArray dataReferences As DataReference())

      Dim tbl As DataTable
      Select Case CStr(CType(resourceType, ObjectTypeId))
        Case "P6.DOVE"
          tbl = ds.Tables.Item("DOVE")

        Case "P6.DOVEMASK"
          tbl = If(ds.Tables.Item("DOVE"), ds.Tables.Item("DOVEMASK"))

        Case "PO.XDOC"
          tbl = ds.Tables.Item("XDOC")

        Case Else
          tbl = Nothing

      End Select


      If tbl IsNot Nothing Then
        For Each row As DataRow In tbl.Rows
          ' Deleted rows are skipped because their current values can no longer be read or
          ' written.
          If row.RowState <> DataRowState.Deleted Then
            UpdatePropertiesInData(resourceType, row, objectId, name, dataReferences)
          End If
        Next
      End If

    End Sub

    ''' <summary>
    ''' Temporäre Daten des FileServers, die nicht nach Client serialisiert werden, daher nur als Variable gereicht werden:
    ''' </summary>
    Private _dbObject As Lib04.Common.Generic.WeakReference(Of Byte())

    ''' <summary>
    ''' Alle Versionen des aktuellen Dokuments
    ''' </summary>
    Private _allVersions() As ResourceInfo

    Private _firm As String
    ''' <summary>
    ''' DMS-Kontext der Dokumentklasse z. B. PO.XDOC, P6.DOVE, P6.DOVEMASK
    ''' </summary>
    Private _context As String
    ''' <summary>
    ''' Die ID der Instanz der Dokumentklasse
    ''' Ist das Objekt aus Sicht des DMS versionslos, muss pKey trotzdem gefüllt werden
    ''' </summary>
    Private _pKey As String
    ''' <summary>
    ''' pKey before a pending change of the row, or as given to the copy constructor; otherwise
    ''' equal to pKey.
    ''' </summary>
    Private _originalPKey As String
    ''' <summary>
    ''' Die objectId, wie sie nach außen sichtbar ist (z. B. VERBDATEI in P6.DOVE, RESOURCENAME in PO.XDOC)
    ''' </summary>
    Private _objectId As String
    ''' <summary>
    ''' Die ursprüngliche objectId
    ''' </summary>
    Private _originalObjectId As String
    ''' <summary>
    ''' Name der Resource
    ''' </summary>
    Private _name As String

    ''' <summary>
    ''' Speicherort-Code (LAN)
    ''' </summary>
    Private _lan As String
    ''' <summary>
    ''' Bei einem Remote-DMS kann die logicalRepositoryId anders lauten als im lokalen DMS
    ''' </summary>
    Private _logicalRepositoryId As String
    Private _container As String
    ''' <summary>
    ''' True für die erste Version des Objekts
    ''' </summary>
    Private _isVersionSeriesId As Boolean
    ''' <summary>
    ''' Serialized and copied, but settable only from within the assembly.
    ''' </summary>
    Private _isNewDocument As Boolean

    ''' <summary>
    ''' Neighbours in the cache's last-use list, towards newer and older entries; changed only by
    ''' ResourceInfoCollectionImpl under its lock.
    ''' </summary>
    Private _next As ResourceInfo
    Private _previous As ResourceInfo
    ''' <summary>
    ''' UTC time after which the cache treats the entry as expired; renewed by Add and by each
    ''' lookup.
    ''' </summary>
    Private _expirationDate As Date

    ''' <summary>
    ''' Erweiterungen für spezifische DMS-Systeme via Properties
    ''' </summary>
    Protected _extendedProperties As New Dictionary(Of String, Object)

    ''' <summary>
    ''' Nothing means derive from the file extension, while an empty string means no MIME type.
    ''' </summary>
    Private _mimeType As String = Nothing

  End Class

End Namespace
