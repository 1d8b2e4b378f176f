Namespace Communication.IO

	''' <summary>
	''' Holds one storage definition of a firm and its items. Reads and writes through Item share
	''' the owning Service's lock.
	''' </summary>
	<Serializable>
	Public Class StorageInfo
		Implements System.Runtime.Serialization.ISerializable

		Public ReadOnly Description As String
		Public ReadOnly Firm As String
		Public ReadOnly LanDocuments As String
		Public ReadOnly PKey As String
		Private ReadOnly _service As Service

#Region "Smart Client Cache"
		''' <summary>
		''' Additional cache that can be used by smart-clients.
		''' </summary>
		''' <remarks></remarks>
		Private Class Directory

#Region "Fields"
			''' <summary>
			''' Key used to identify this <see cref="Directory"/> instance in the <see cref="_children"/> 
			''' dictionary of its parent. Used to remove orphaned instances.
			''' </summary>
			''' <remarks></remarks>
			Private ReadOnly _childKey As String

			''' <summary>
			''' Sub-directories of this <see cref="Directory"/>
			''' </summary>
			''' <remarks></remarks>
			Private ReadOnly _children As Dictionary(Of String, Directory)

			''' <summary>
			''' Items residing directly in this directory (i.e. without a subfolder delimiter).
			''' </summary>
			''' <remarks></remarks>
			Private ReadOnly _items As HashSet(Of StorageItem)

			''' <summary>
			''' Reference to the parent directory.
			''' </summary>
			''' <remarks></remarks>
			Private ReadOnly _parent As Directory
#End Region

#Region "Constructors"
			''' <summary>
			''' Creates a new root <see cref="Directory"/> instance.
			''' </summary>
			''' <remarks></remarks>
			Public Sub New()
				_children = New Dictionary(Of String, Directory)(StringComparer.InvariantCultureIgnoreCase)
				_items = New HashSet(Of StorageItem)()
			End Sub

			''' <summary>
			''' Creates a new <see cref="Directory"/> instance.
			''' </summary>
			''' <param name="parent"></param>
			''' <param name="childKey"></param>
			''' <remarks></remarks>
			Private Sub New(ByVal parent As Directory, ByVal childKey As String)
				_children = New Dictionary(Of String, Directory)(StringComparer.InvariantCultureIgnoreCase)
				_items = New HashSet(Of StorageItem)()
				_parent = parent
				_childKey = childKey
				' Registering in the parent here is what links the node into the tree. Add relies
				' on this and never inserts the child itself.
				_parent._children(childKey) = Me
			End Sub
#End Region

#Region "Methods"

			''' <summary>
			''' Adds the specified <paramref name="item"/> to this <see cref="Directory"/> instance.
			''' </summary>
			''' <param name="item"></param>
			''' <remarks></remarks>
			Public Sub Add(ByVal item As StorageItem)
				If item IsNot Nothing Then
					Dim current As Directory = Me
					Dim childDict As Directory = Nothing
					For Each directoryKey As String In GetPathFragments(item.ServerName, item.DriveOrRepositoryId, item.Path)
						If Not current._children.TryGetValue(directoryKey, childDict) Then
							childDict = New Directory(current, directoryKey)
						End If
						current = childDict
					Next
					' Several items with the same server, drive and path share one node. The set
					' ignores an item already present.
					current._items.Add(item)
				End If
			End Sub

			''' <summary>
			''' Removes all items from this <see cref="Directory"/> instance.
			''' </summary>
			''' <remarks></remarks>
			Public Sub Clear()
				_children.Clear()
				_items.Clear()
			End Sub

			''' <summary>
			''' Removes the specified <paramref name="item"/> from this <see cref="Directory"/> instance.
			''' </summary>
			''' <param name="item"></param>
			''' <remarks></remarks>
			Public Sub RemoveItem(ByVal item As StorageItem)
				If item IsNot Nothing Then
					Dim current As Directory = Me
					Dim childDict As Directory = Nothing
					For Each directoryKey As String In GetPathFragments(item.ServerName, item.DriveOrRepositoryId, item.Path)
						If Not current._children.TryGetValue(directoryKey, childDict) Then
							' A path not present in the tree means the item was never added, so
							' nothing changes.
							Return
						End If
						current = childDict
					Next
					current._items.Remove(item)
					' Prunes nodes left with neither items nor children. It walks up until it
					' reaches a non-empty node or the root, which is never removed.
					Do While current IsNot Me AndAlso current._items.Count = 0 AndAlso current._children.Count = 0
						current._parent._children.Remove(current._childKey)
						current = current._parent
					Loop
				End If
			End Sub

			''' <summary>
			''' Retrieves the longest possible match between an internal path in the <see cref="StorageInfo"/> system,
			''' as specified by the <paramref name="serverName"/>, <paramref name="driveOrRepositoryId"/> and 
			''' <paramref name="path"/> arguments, and the repository path used internally in the <see cref="StorageInfo"/>
			''' system.
			''' </summary>
			''' <param name="serverName">The name of the server that is the host of the provided <paramref name="path"/>.</param>
			''' <param name="driveOrRepositoryId">The name of a local drive letter or a <see cref="StorageItem.Protocol">cmis protocol</see> repository id.</param>
			''' <param name="path">Specifies the path of a file or directory.</param>
			''' <returns>A <see cref="Tuple"/> whose <see cref="Tuple.Item1">Item1</see> property will contain the 
			''' <see cref="StorageItem"/> of the longest match (if any) and whose <see cref="Tuple.Item2">Item2</see>
			''' property will contain the remaining fragment (if any).<para></para>
			''' Remark that either one or both of the <see cref="Tuple"/> properties may be <c>Nothing</c>.</returns>
			''' <remarks></remarks>
			Public Function SplitPath(ByVal serverName As String, ByVal driveOrRepositoryId As String, ByVal path As String, ByVal fnGetRank As Func(Of StorageItem, Integer)) As Tuple(Of StorageItem, String)
				Dim current As Directory = Me
				Dim dir As Directory = Nothing
				Dim list As New List(Of String)()
				Dim enumerator As IEnumerator(Of String) = GetPathFragments(serverName, driveOrRepositoryId, path).GetEnumerator()
				' Uses "/" only when the path is non-empty and has no backslash. Mixed or empty
				' paths get "\".
				Dim delimiter As String = If(Not String.IsNullOrEmpty(path) AndAlso path.IndexOf("\"c) = -1, "/", "\")
				Do While enumerator.MoveNext()
					Dim currentKey As String = enumerator.Current
					' Descends while fragments match. The first unmatched fragment starts the
					' remainder.
					If current._children.TryGetValue(currentKey, dir) Then
						current = dir
					Else
						list.Add(currentKey)
						Exit Do
					End If
				Loop
				' Only the deepest matched node is considered. If it holds no items, the result is
				' Nothing even when an ancestor holds some.
				If current._items.Count > 0 Then
					Do While enumerator.MoveNext()
						list.Add(enumerator.Current)
					Loop
					' The highest rank wins. With no fnGetRank all items rank 0, and the pick
					' follows HashSet enumeration order.
					Dim si As StorageItem = current._items.Select(Function(currentItem) currentItem).OrderByDescending(Function(currentItem) If(fnGetRank Is Nothing, 0, fnGetRank.Invoke(currentItem))).FirstOrDefault()
					' When every fragment matched, the remainder is an empty string. For example,
					' items at srv/D/docs and path "docs/a/b" give that item plus "a/b".
					Return New Tuple(Of StorageItem, String)(si, String.Join(delimiter, list))
				End If
				Return Nothing
			End Function

			Private Iterator Function GetPathFragments(ByVal serverName As String, ByVal driveOrRepositoryId As String, ByVal path As String) As IEnumerable(Of String)
				Yield If(serverName, String.Empty)
				Yield If(driveOrRepositoryId, String.Empty)
				' Both separators split, and empty or blank segments are dropped. Server "srv",
				' drive "D" and path "\docs//a\" give "srv", "D", "docs", "a". A Nothing server or
				' drive becomes an empty key, so at least two fragments are always yielded.
				For Each pathFragment As String In If(path, String.Empty).Split({"\"c, "/"c})
					If Not String.IsNullOrWhiteSpace(pathFragment) Then
						Yield pathFragment
					End If
				Next
			End Function
#End Region
		End Class
#End Region

		Public Class Service
			''' <summary>
			''' A fresh GUID is drawn each time the type is initialized, so cache keys differ from
			''' one process run to the next.
			''' </summary>
			Protected Shared ReadOnly _cacheIdentifierPrefix As String = Guid.NewGuid().ToString("N")
			''' <summary>
			''' Deserialized StorageInfo instances bind to whatever this field holds at that time,
			''' not to the service that serialized them.
			''' </summary>
			Protected Friend Shared _singleton As New Service()

			Private _cachedStorageInfos As New Dictionary(Of String, Dictionary(Of String, StorageInfo))
			Protected _syncObject As New Object()

#Region "Constructors"

			Protected Sub New()
				' nop
			End Sub
#End Region

#Region "Caching"
			''' <summary>
			''' Provides access to the cached storages of the specified <paramref name="cacheKey"/>. When
			''' called writable, the cached storages of the specified <paramref name="cacheKey"/> will be
			''' replaced by the specified content.
			''' </summary>
			''' <param name="cacheKey">The cache key.</param>
			''' <value>Provides access to the cached storage(s).</value>
			''' <returns>Where the specified <paramref name="cacheKey"/> is not found, <c>Nothing</c> will
			''' be returned.</returns>
			''' <remarks></remarks>
			Default Protected Overridable Property CachedStorageInfos(ByVal cacheKey As String) As Dictionary(Of String, StorageInfo)
				Get
					SyncLock (_syncObject)
						Dim result As Dictionary(Of String, StorageInfo) = Nothing
						Return If(_cachedStorageInfos.TryGetValue(cacheKey, result), result, Nothing)
					End SyncLock
				End Get
				Set(ByVal value As Dictionary(Of String, StorageInfo))
					SyncLock (_syncObject)
						_cachedStorageInfos(cacheKey) = value
					End SyncLock
				End Set
			End Property

			''' <summary>
			''' Clears all storage info caches.
			''' </summary>
			''' <remarks>This method can be appropriate when establishing a new user session.</remarks>
			Public Overridable Sub ClearCache()
				SyncLock (_syncObject)
					_cachedStorageInfos.Clear()
				End SyncLock
			End Sub

			Protected Overridable Function GetCurrentStorageData(ByVal firm As String) As DataSet
				' The base returns no data, so the firm's cache stays empty apart from
				' placeholders. Overrides supply tables named STOR, STORST01 and S495. A table
				' missing from the DataSet reads as Nothing and is skipped.
				Return Nothing
			End Function

			''' <summary>
			''' Retrieves the storage infos for the specified <paramref name="firm"/> from the cache. If the
			''' cached item does not exist, it will be created.
			''' </summary>
			''' <param name="firm">The firm whose storage infos should be retrieved.</param>
			''' <returns>A dictionary containing the storage infos.</returns>
			''' <remarks></remarks>
			Protected Function GetOrCreateStorageInfos(ByVal firm As String) As Dictionary(Of String, StorageInfo)
				SyncLock _syncObject
					Dim key As String = CacheKey(firm)
					Dim result As Dictionary(Of String, StorageInfo) = CachedStorageInfos(
					key)
					' A cached dictionary, even an empty one, is reused until ClearCache or
					' Remove(firm) drops it.
					If result Is Nothing Then
						Dim ds As DataSet = GetCurrentStorageData(firm)
						Dim dtUserPswd As DataTable = If(ds Is Nothing, Nothing, ds.Tables("STOR"))
						Dim dtUserPswdST06 As DataTable = If(ds Is Nothing, Nothing, ds.Tables("STORST01"))
						Dim dtS495 As DataTable = If(ds Is Nothing, Nothing, ds.Tables("S495"))
						result = New Dictionary(Of String, StorageInfo)()
						' The empty dictionary is registered before it is filled. A nested lookup
						' for the same firm on this thread (the lock is reentrant) then finds it
						' instead of loading the data again.
						CachedStorageInfos(key) = result
						UpdateStorageInfos(firm, result, New HashSet(Of String)(), dtUserPswd, dtUserPswdST06, dtS495)
						' remark that all storageInfos that are not initialized here will be (re-)initialized in StorageInfo(firm, storageId)
					End If
					Return result
				End SyncLock
			End Function


			''' <summary>
			''' Retrieves the firm-specific cache-key for the requested <paramref name="firm"/>.
			''' </summary>
			''' <param name="firm">The firm whose <see cref="StorageInfo"/> dictionary should be cached.</param>
			''' <returns>The cache-key that will be used to access a <see cref="StorageInfo"/> dictionary.</returns>
			''' <remarks></remarks>
			Protected Shared ReadOnly Property CacheKey(ByVal firm As String) As String
				Get
					' The prefix is 32 hex digits, so the key is those digits followed by the
					' firm. A Nothing firm yields the bare prefix.
					Return _cacheIdentifierPrefix & firm
				End Get
			End Property
#End Region

#Region "ICSCacheManager Integration"
			''' <summary>
			''' Monitor.Enter is reentrant and requires lockTaken to be False on entry. Pair each
			''' call that set lockTaken with one EndCriticalSection.
			''' </summary>
			Public Sub BeginCriticalSection(ByRef lockTaken As Boolean)
				Threading.Monitor.Enter(_syncObject, lockTaken)
			End Sub

			Public Sub EndCriticalSection()
				Try
					' Exit throws SynchronizationLockException when this thread does not hold the
					' lock. That exception is discarded here.
					Threading.Monitor.Exit(_syncObject)
				Catch
				End Try
			End Sub

#End Region

#Region "Properties"
			''' <summary>
			''' Retrieves the <see cref="Service"/> singleton instance.
			''' </summary>
			''' <value></value>
			''' <returns></returns>
			''' <remarks></remarks>
			Public Shared ReadOnly Property Singleton As Service
				Get
					Return _singleton
				End Get
			End Property

#End Region

#Region "Methods"
			''' <summary>
			''' Creates a new <see cref="StorageInfo"/> instance. Useful when inheriting a 
			''' related but linked <see cref="Service"/>.
			''' </summary>
			''' <returns></returns>
			''' <remarks></remarks>
			Protected Friend Overridable Function CreateStorageInfo(ByVal firm As String, ByVal pKey As String, ByVal description As String, ByVal lanDocuments As String) As StorageInfo
				Return New StorageInfo(Me, firm, pKey, description, lanDocuments)
			End Function

			''' <summary>
			''' When overloaded in an inheriting class, this members exposes the primary
			''' storage protocol defined for the sepcified <paramref name="firm"/>.
			''' </summary>
			''' <param name="firm"></param>
			''' <returns></returns>
			''' <remarks></remarks>
			Protected Overridable Function RedirectProtocol(ByVal firm As String, ByVal context As String, ByVal protocolName As String, ByVal serverName As String) As String
				' The base keeps the protocol unchanged. UpdateStorageInfos passes "PO.XDOC" or
				' "P6.DOVE" as context.
				Return protocolName
			End Function

			Public Overridable Function Remove(ByVal firm As String) As Boolean
				SyncLock (_syncObject)
					Return _cachedStorageInfos.Remove(CacheKey(firm))
				End SyncLock
			End Function

			Public Function Remove(ByVal firm As String, ByVal storageId As String) As Boolean
				SyncLock (_syncObject)
					' May load the firm's data first if it is not cached yet.
					Dim result As Dictionary(Of String, StorageInfo) = GetOrCreateStorageInfos(firm)
					Return (result IsNot Nothing AndAlso result.Remove(storageId))
				End SyncLock
			End Function

			''' <summary>
			''' Retrieves the storage info associated with the specified <paramref name="storageId"/>. If the
			''' requested <paramref name="storageId"/> does not exist, it will be created and added to the
			''' storage infos of the specified <paramref name="firm"/>.
			''' </summary>
			''' <param name="firm"></param>
			''' <param name="storageId">The id of the requested storage.</param>
			''' <returns>The <see cref="StorageInfo"/> associated with the specified storage id.</returns>
			''' <remarks></remarks>
			Public ReadOnly Property StorageInfo(ByVal firm As String, ByVal storageId As String) As StorageInfo
				Get
					SyncLock (_syncObject)
						Dim result As Dictionary(Of String, StorageInfo) = GetOrCreateStorageInfos(firm)
						Dim info As StorageInfo = Nothing
						' An unknown id gets an empty placeholder, which a later
						' UpdateStorageInfos with a matching STOR row replaces. A Nothing id makes
						' the dictionary throw.
						If result.TryGetValue(storageId, info) = False Then
							info = CreateStorageInfo(firm, storageId, Nothing, Nothing)
							result.Add(storageId, info)
						End If
						Return info
					End SyncLock
				End Get
			End Property

			Public ReadOnly Property StorageInfos(ByVal firm As String) As Dictionary(Of String, StorageInfo)
				Get
					SyncLock _syncObject
						' Returns a new dictionary, so callers may change it without touching the
						' cache. The StorageInfo objects themselves are shared.
						Return GetOrCreateStorageInfos(firm).Select(Function(item) item).ToDictionary(Function(item) item.Key, Function(item) item.Value)
					End SyncLock
				End Get
			End Property

			''' <summary>
			''' Updates the storage infos for the specified <paramref name="firm"/> relating to the changes of the
			''' storage data.
			''' </summary>
			''' <param name="firm">The firm whose storage infos should be updated.</param>
			''' <param name="dtUserPswd">A <see cref="DataTable"/> containing the STOR master data information.</param>
			''' <param name="dtUserPswdST06">A <see cref="DataTable"/> containing the STORST01 storage item data information.</param>
			''' <param name="dtS495">A <see cref="DataTable"/> containing the user-specific storage redirection data information.</param>
			''' <remarks>When called multiple times relating to the same <paramref name="firm"/>, the sum of the
			''' specified <paramref name="dtUserPswd"/> and <paramref name="dtUserPswdST06"/> sets per call will be affected.</remarks>
			Public Sub UpdateStorageInfos(ByVal firm As String, Optional ByVal dtUserPswd As DataTable = Nothing, Optional ByVal dtUserPswdST06 As DataTable = Nothing, Optional ByVal dtS495 As DataTable = Nothing)
				UpdateStorageInfos(firm, GetOrCreateStorageInfos(firm), New HashSet(Of String)(), dtUserPswd, dtUserPswdST06, dtS495)
			End Sub

			''' <summary>
			''' Updates the storage infos for the specified <paramref name="firm"/> relating to the changes of the
			''' storage data.
			''' </summary>
			''' <param name="firm">The firm whose storage infos should be updated.</param>
			''' <param name="storageInfos">A dictionary containing the storage infos for the specified <paramref name="firm"/>.</param>
			''' <param name="initializedStorageInfos">A set that can be used to track initialized storage infos.</param>
			''' <param name="dtStor">A <see cref="DataTable"/> containing the STOR master data information.</param>
			''' <param name="dtStorST01">A <see cref="DataTable"/> containing the STORST01 storage item data information.</param>
			''' <param name="dtS495">A <see cref="DataTable"/> containing the user-specific storage redirection data information.</param>
			''' <remarks>When called multiple times relating to the same <paramref name="firm"/>, the sum of the
			''' <paramref name="dtStor"/>, <paramref name="dtStorST01"/> and <paramref name="dtS495"/> sets will be affected.</remarks>
			Protected Overridable Sub UpdateStorageInfos(ByVal firm As String,
				ByVal storageInfos As Dictionary(Of String, StorageInfo),
				ByVal initializedStorageInfos As HashSet(Of String), ByVal dtStor As DataTable, ByVal dtStorST01 As DataTable, ByVal dtS495 As DataTable)
				SyncLock (_syncObject)

					' Only S495 rows whose description contains "@" become redirects, keyed by
					' PKEY. A duplicate or Nothing PKEY makes ToDictionary throw. A missing table
					' counts as empty.
					Dim redirectStorages As Dictionary(Of String, String) = (From row As DataRow In (If(dtS495, New DataTable())).Rows
								Let currentPKey = CStr(DataFacade.ColValue(row, "PKEY", Nothing, DataRowVersion.Current))
								Let currentDescription = CStr(DataFacade.ColValue(row, "BEZEICHNUNG", Nothing, DataRowVersion.Current))
								Where Not String.IsNullOrEmpty(currentDescription) AndAlso currentDescription.Contains("@")
								Select New KeyValuePair(Of String, String)(currentPKey, currentDescription)).
								ToDictionary(Function(de) de.Key, Function(de) de.Value)

					If dtStor IsNot Nothing Then
						For Each row As DataRow In dtStor.Rows
							Dim pKey As String = CStr(DataFacade.ColValue(row, "PKEY", Nothing, DataRowVersion.Current))
							Dim description As String = CStr(DataFacade.ColValue(row, "BEZEICHNUNG", Nothing, DataRowVersion.Current))
							Dim lanDocuments As String = CStr(DataFacade.ColValue(row, "LANDOCUMENTS", Nothing, DataRowVersion.Current))
							' The new instance starts with no items. Marking its key keeps this
							' call's ST01 rows from clearing it again.
							initializedStorageInfos.Add(pKey)
							' This replaces any existing instance, so callers still holding the
							' previous StorageInfo keep the old object and its items.
							storageInfos(pKey) = CreateStorageInfo(firm, pKey, description, lanDocuments)
						Next
					End If
					If dtStorST01 IsNot Nothing Then
						For Each row As DataRow In dtStorST01.Rows
							Dim refPKey As String = CStr(DataFacade.ColValue(row, "REFPKEY", Nothing, DataRowVersion.Current))
							' A missing ID is stored under the empty key.
							Dim logicalRepositoryId As String = If(CStr(DataFacade.ColValue(row, "ID", Nothing, DataRowVersion.Current)), String.Empty)
							Dim info As StorageInfo = Nothing
							Dim protocolName As String = CStr(DataFacade.ColValue(row, "PROTOCOL", Nothing, DataRowVersion.Current))
							Dim serverName As String = CStr(DataFacade.ColValue(row, "SERVER", Nothing, DataRowVersion.Current))

							' CInt and CBool turn a Nothing column value into 0 and False.
							Dim newItem As New StorageItem(firm, logicalRepositoryId,
								RedirectProtocol(firm, "PO.XDOC", protocolName, serverName),
								serverName, CStr(DataFacade.ColValue(row, "DRIVE", Nothing, DataRowVersion.Current)),
								CStr(DataFacade.ColValue(row, "PATH", Nothing, DataRowVersion.Current)),
								CStr(DataFacade.ColValue(row, "DEFAULTLOGINUSER", Nothing, DataRowVersion.Current)),
								CStr(DataFacade.ColValue(row, "NEWFOLDERTYPEID", Nothing, DataRowVersion.Current)),
								CStr(DataFacade.ColValue(row, "NEWDOCUMENTTYPEID", Nothing, DataRowVersion.Current)),
								CInt(DataFacade.ColValue(row, "VENDORTYPE", Nothing, DataRowVersion.Current)),
								CBool(DataFacade.ColValue(row, "APPENDCONTENTSTREAMSUPPORT", Nothing, DataRowVersion.Current)))

							' An ST01 row whose REFPKEY has no STOR row gets a placeholder with a
							' Nothing description and LanDocuments.
							If storageInfos.TryGetValue(refPKey, info) = False Then
								info = CreateStorageInfo(firm, refPKey, Nothing, Nothing)
								storageInfos.Add(refPKey, info)
							End If
							' The first ST01 row for a storage in this call clears the items left
							' from an earlier call, so each call replaces a storage's items. Later
							' rows in the same call add to them.
							If initializedStorageInfos.Add(refPKey) Then
								info._items.Clear()
							End If
							' Rows with the same ID for one storage overwrite each other, and the
							' last row wins.
							info._items(logicalRepositoryId) = newItem

							' On a hit, TryGetValue overwrites logicalRepositoryId with the S495
							' description, so the copy is keyed by that description. For example,
							' ID "A1" with an S495 row PKEY "A1" and BEZEICHNUNG "A1@srv" yields
							' items "A1" and "A1@srv". On a miss the variable becomes Nothing, but
							' it is not read again in this iteration.
							If redirectStorages.TryGetValue(logicalRepositoryId, logicalRepositoryId) Then
								' An entry already present under the description key is kept and
								' is not overwritten by the copy.
								If info._items.ContainsKey(logicalRepositoryId) = False Then
									' The copy keeps server, drive and path, so it lands in the
									' same Directory node as the original. SplitPath's fnGetRank
									' then decides between the two.
									info._items(logicalRepositoryId) = newItem.Copy(New Dictionary(Of String, Object) From {
											{"protocol", RedirectProtocol(firm, "P6.DOVE", protocolName, serverName)},
											{"logicalRepositoryId", logicalRepositoryId}})
								End If
							End If
						Next
						' Runs only when an ST01 table was given, and covers every cached storage
						' of the firm, including ones not touched by this call. An ST01 row with
						' ID "SETUP" takes precedence over this default.
						For Each currentInfo As StorageInfo In storageInfos.Values
							If currentInfo._items.ContainsKey("SETUP") = False Then
								currentInfo._items("SETUP") = New StorageItem(firm, "SETUP",
									RedirectProtocol(firm, "PO.XDOC", "svrFile", Nothing),
									Nothing, ".", "ClientSetup", Nothing, Nothing, Nothing, 0, False)
							End If
						Next
					End If
				End SyncLock
			End Sub
#End Region
		End Class

#Region "Types"
		<Serializable>
		Public NotInheritable Class StorageItem
			Implements System.Runtime.Serialization.ISerializable

			Private _appendContentStreamSupported As Boolean
			Public ReadOnly DefaultLoginUserId As String
			Public ReadOnly DriveOrRepositoryId As String
			Public ReadOnly Firm As String
			Public ReadOnly LogicalRepositoryId As String
			Public ReadOnly NewDocumentTypeId As String
			Public ReadOnly NewFolderTypeId As String
			Public ReadOnly Path As String
			Public ReadOnly [Protocol] As String
			Public ReadOnly ServerName As String
			Public ReadOnly VendorType As Integer
			Dim _weakReferencedStorageConnector As System.WeakReference

#Region "Constructors"
			Public Sub New(ByVal firm As String, ByVal logicalRepositoryId As String, ByVal [protocol] As String, ByVal serverName As String, ByVal driveOrRepositoryId As String, ByVal path As String, ByVal defaultLoginUserId As String, ByVal newFolderTypeId As String, ByVal newDocumentTypeId As String, vendorType As Integer, appendContentStreamSupported As Boolean)
				Me.Firm = firm
				' LogicalRepositoryId is never Nothing. It is the key that items are stored under.
				Me.LogicalRepositoryId = If(logicalRepositoryId, String.Empty)
				Me.Protocol = [protocol]
				Me.ServerName = serverName
				Me.DriveOrRepositoryId = driveOrRepositoryId
				Me.Path = path
				Me.DefaultLoginUserId = defaultLoginUserId
				Me.NewFolderTypeId = newFolderTypeId
				Me.NewDocumentTypeId = newDocumentTypeId
				Me.VendorType = vendorType
				_appendContentStreamSupported = appendContentStreamSupported
			End Sub

			Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
				Me.New(info.GetString("Firm"), info.GetString("LogicalRepositoryId"), info.GetString("Protocol"), info.GetString("ServerName"), info.GetString("DriveOrRepositoryId"), info.GetString("Path"), info.GetString("DefaultLoginUserId"), info.GetString("NewFolderTypeId"), info.GetString("NewDocumentTypeId"), info.GetInt32("VendorType"), TryGetAppendContentStreamSupported(info))
			End Sub
#End Region

#Region "Methods"
			Public Function Copy(Optional ByVal propertyOverrides As Dictionary(Of String, Object) = Nothing) As StorageItem
				' Without overrides this is a field-by-field copy. The weak connector reference is
				' never carried over.
				If propertyOverrides Is Nothing OrElse propertyOverrides.Count = 0 Then
					Return New StorageItem(Firm, LogicalRepositoryId, [Protocol], ServerName, DriveOrRepositoryId, Path, DefaultLoginUserId, NewFolderTypeId, NewDocumentTypeId, VendorType, _appendContentStreamSupported)
				Else
					Dim copyFirm As String = Me.Firm
					Dim copyLogicalRepositoryId As String = Me.LogicalRepositoryId
					Dim copyProtocol As String = Me.Protocol
					Dim copyServerName As String = Me.ServerName
					Dim copyDriveOrRepositoryId As String = Me.DriveOrRepositoryId
					Dim copyPath As String = Me.Path
					Dim copyDefaultLoginUserId As String = Me.DefaultLoginUserId
					Dim copyNewFolderTypeId As String = Me.NewFolderTypeId
					Dim copyNewDocumentTypeId As String = Me.NewDocumentTypeId
					Dim copyVendorType As Integer = Me.VendorType
					Dim copyAppendContentStreamSupported As Boolean = _appendContentStreamSupported

					For Each item As KeyValuePair(Of String, Object) In propertyOverrides
						Try
							' Override keys match case-insensitively, and unknown keys are
							' ignored.
							Select Case item.Key.ToLowerInvariant()
								Case "firm"
									copyFirm = CStr(item.Value)
								Case "logicalrepositoryid"
									copyLogicalRepositoryId = CStr(item.Value)
								Case "protocol"
									copyProtocol = CStr(item.Value)
								Case "servername"
									copyServerName = CStr(item.Value)
								Case "driveorrepositoryid"
									copyDriveOrRepositoryId = CStr(item.Value)
								Case "path"
									copyPath = CStr(item.Value)
								Case "defaultloginuserid"
									copyDefaultLoginUserId = CStr(item.Value)
								Case "newfoldertypeid"
									copyNewFolderTypeId = CStr(item.Value)
								Case "newdocumenttypeid"
									copyNewDocumentTypeId = CStr(item.Value)
								Case "vendortype"
									copyVendorType = CInt(item.Value)
								Case "appendcontentstreamsupported"
									copyAppendContentStreamSupported = CBool(item.Value)
							End Select
						Catch
							'' nop
						End Try
					Next
					Return New StorageItem(copyFirm, copyLogicalRepositoryId, copyProtocol, copyServerName, copyDriveOrRepositoryId, copyPath, copyDefaultLoginUserId, copyNewFolderTypeId, copyNewDocumentTypeId, copyVendorType, copyAppendContentStreamSupported)
				End If
			End Function

			Private Shared Function TryGetAppendContentStreamSupported(info As System.Runtime.Serialization.SerializationInfo) As Boolean
				Try
					Return info.GetBoolean("AppendContentStreamSupported")
				Catch ex As Exception
					' Accepts the member name AppendContentStreamSupport when
					' AppendContentStreamSupported is absent. If neither exists, this call throws.
					Return info.GetBoolean("AppendContentStreamSupport")
				End Try
			End Function

			Private Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext) Implements System.Runtime.Serialization.ISerializable.GetObjectData
				info.AddValue("Firm", Me.Firm)
				info.AddValue("LogicalRepositoryId", Me.LogicalRepositoryId)
				info.AddValue("Protocol", Me.Protocol)
				info.AddValue("ServerName", Me.ServerName)
				info.AddValue("DriveOrRepositoryId", Me.DriveOrRepositoryId)
				info.AddValue("Path", Me.Path)
				info.AddValue("DefaultLoginUserId", Me.DefaultLoginUserId)
				info.AddValue("NewFolderTypeId", Me.NewFolderTypeId)
				info.AddValue("NewDocumentTypeId", Me.NewDocumentTypeId)
				info.AddValue("VendorType", Me.VendorType)
				' Always written under the AppendContentStreamSupported name.
				info.AddValue("AppendContentStreamSupported", _appendContentStreamSupported)
			End Sub

			''' <summary>
			''' Retrieves an indication whether the bound storage item supports AppendContentStream.
			''' </summary>
			''' <value></value>
			''' <returns></returns>
			''' <remarks></remarks>
			Public ReadOnly Property AppendContentStreamSupported As Boolean
				Get
					Return _appendContentStreamSupported
				End Get
			End Property

			''' <summary>
			''' Retrieves a storage item descritpion suitable to present to the user.
			''' </summary>
			''' <returns></returns>
			''' <remarks></remarks>
			Public Function GetDescription() As String
				Select Case Me.Protocol
					Case "cmisAtom", "cmisJson"
						' For example, repository "R1" on "srv" with path "/a" gives "R1@srv
						' internal path: /a".
						Return DriveOrRepositoryId & "@" & ServerName & If(String.IsNullOrEmpty(Path), "", " internal path: " & Path)
					Case "dbObj"
						Return "Database-Object"
					Case "file"
						If String.IsNullOrEmpty(Path) Then
							Return If(String.IsNullOrEmpty(DriveOrRepositoryId), ServerName, DriveOrRepositoryId)
						End If
						If Not String.IsNullOrEmpty(ServerName) Then
							' Path.Combine returns Path alone when Path is rooted, dropping the
							' server.
							Return System.IO.Path.Combine(ServerName, Path)
						End If
						If Not String.IsNullOrEmpty(DriveOrRepositoryId) Then
							Return System.IO.Path.Combine(DriveOrRepositoryId, Path)
						End If
						Return Path
					Case "httpFile"
						If String.IsNullOrEmpty(Path) Then
							Return ServerName
						End If
						If String.IsNullOrEmpty(ServerName) Then
							Return Path
						End If
						Return String.Join("/", New String() {ServerName.TrimEnd(New Char() {" "c, "/"c}), Path.TrimStart(New Char() {" "c, "/"c})})
					Case "svrFile"
						Return "via Server"
					Case Else
						Return "unknown protocol (" & ToString() & ")"
				End Select
			End Function

			Public Sub ResetAppendContentStreamSupport()
				_appendContentStreamSupported = False
			End Sub

			''' <summary>
			''' Overloads the core method to provide a readable description of the item.
			''' </summary>
			''' <returns></returns>
			''' <remarks></remarks>
			Public Overrides Function ToString() As String
				Dim fnFormat As Func(Of Object, String) = Function(value As Object)
															  If TypeOf value Is Integer Then
																  Return If(CInt(value) = 0, Nothing, CStr(CInt(value)))
															  Else
																  Return CStr(value)
															  End If
														  End Function
				' Lists the public fields declared on StorageItem, skipping empty strings and zero
				' integers, sorted by the joined text. An example is "DriveOrRepositoryId: D,
				' Firm: F1, Path: docs, Protocol: file". The private append flag is not listed.
				Return String.Join(", ", (From fi In Me.GetType().GetFields()
										  Select fi, value = fnFormat(fi.GetValue(Me))
										  Where Not String.IsNullOrEmpty(value) AndAlso fi.DeclaringType Is Me.GetType()
										  Let item = fi.Name & ": " & value
										  Select item
										  Order By item))
			End Function

			''' <summary>
			''' Held weakly, and neither serialized nor copied.
			''' </summary>
			Public Property WeakReferencedStorageConnector As Object
				Get
					Dim result As System.WeakReference = _weakReferencedStorageConnector
					' The target may be collected at any time, and then Nothing is returned.
					Return If(result Is Nothing, Nothing, result.Target)
				End Get
				Set(ByVal value As Object)
					If value Is Nothing Then
						_weakReferencedStorageConnector = Nothing
					Else
						_weakReferencedStorageConnector = New WeakReference(value)
					End If
				End Set
			End Property


#End Region
		End Class
#End Region

		''' <summary>
		''' Keeps the flat key map and the Directory tree in step. Every write goes through the Item
		''' setter or Clear.
		''' </summary>
		Private Class StorageItemCollection

#Region "Fields"
			Private ReadOnly _directory As New Directory()
			''' <summary>
			''' Keys compare case-sensitively here, unlike the case-insensitive Directory keys.
			''' </summary>
			Private ReadOnly _items As New Dictionary(Of String, StorageItem)()
#End Region

			Public Sub Clear()
				_items.Clear()
				_directory.Clear()
			End Sub

			''' <summary>
			''' A Nothing key answers False instead of throwing.
			''' </summary>
			Public Function ContainsKey(key As String) As Boolean
				Return key IsNot Nothing AndAlso _items.ContainsKey(key)
			End Function

			Default Public Property Item(ByVal key As String) As StorageItem
				Get
					Dim result As StorageItem = Nothing
					' A Nothing key makes TryGetValue throw. An unknown key returns Nothing.
					Return If(_items.TryGetValue(key, result), result, Nothing)
				End Get
				Set(ByVal value As StorageItem)
					' The old item, if any, leaves the tree before the new one enters. Assigning
					' Nothing removes the old item from the tree but leaves the key mapped to
					' Nothing.
					_directory.RemoveItem(Item(key))
					_directory.Add(value)
					_items(key) = value
				End Set
			End Property

			Public ReadOnly Property Items As StorageItem()
				Get
					Return _items.Values.ToArray()
				End Get
			End Property

			Public ReadOnly Property Keys(ByVal ordered As Boolean) As String()
				Get
					' Order By uses the default string comparer, which is culture-sensitive.
					Return If(ordered, (From key In _items.Keys Order By key).ToArray(),
										_items.Keys.ToArray())
				End Get
			End Property

			Public Function SplitPath(ByVal serverName As String, ByVal driveOrRepositoryId As String, ByVal path As String, ByVal fnGetRank As Func(Of StorageItem, Integer)) As Tuple(Of StorageItem, String)
				Return _directory.SplitPath(serverName, driveOrRepositoryId, path, fnGetRank)
			End Function
		End Class

		Protected Sub New(ByVal service As Service, ByVal firm As String, ByVal pKey As String, ByVal description As String, ByVal lanDocuments As String)
			MyBase.New()

			_service = service
			Me.Firm = firm
			Me.PKey = pKey
			Me.Description = description
			Me.LanDocuments = lanDocuments
		End Sub

		''' <summary>
		''' Called by the runtime when deserializing this instance. 
		''' </summary>
		''' <param name="info">The serialization data.</param>
		''' <param name="context">The streaming context.</param>
		''' <remarks></remarks>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' Items are re-added by LogicalRepositoryId. Every key set in this file equals the
			' item's LogicalRepositoryId, so the original keys come back.
			Me.New(Service._singleton, info.GetString("Firm"), info.GetString("PKey"), info.GetString("Description"), info.GetString("LanDocuments"))
			For Each itm As StorageItem In GetValue(Of StorageItem)(info, "Items")
				Item = itm
			Next
		End Sub

#Region "Methods"

		''' <summary>
		''' Called by the runtime to serialize this instance. 
		''' </summary>
		''' <param name="info">The serialization data.</param>
		''' <param name="context">The streaming context.</param>
		''' <remarks></remarks>
		Protected Overridable Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			info.AddValue("Firm", Me.Firm)
			info.AddValue("PKey", Me.PKey)
			info.AddValue("Description", Me.Description)
			info.AddValue("LanDocuments", Me.LanDocuments)
			AddValue(info, "Items", Me.Items)
		End Sub

		''' <summary>
		''' Called by the runtime to serialize this instance. 
		''' </summary>
		''' <param name="info">The serialization data.</param>
		''' <param name="context">The streaming context.</param>
		''' <remarks></remarks>
		Private Sub ISerializable_GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext) Implements System.Runtime.Serialization.ISerializable.GetObjectData
			GetObjectData(info, context)
		End Sub

		Private Sub AddValue(Of T)(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal name As String, ByVal array As T())
			' Stored as "ItemsCount" plus one entry per element. For example, two items give
			' "ItemsCount" = 2, "Items[0]" and "Items[1]".
			info.AddValue(name & "Count", array.Length)
			For i As Integer = 0 To array.Length - 1
				info.AddValue(name & "[" & i & "]", array(i), GetType(T))
			Next
		End Sub

		Private Function GetValue(Of T)(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal name As String) As T()
			Dim cnt As Integer = info.GetInt32(name & "Count")
			' A count of zero or less gives an empty array.
			If cnt > 0 Then
				Dim items() As T = DirectCast(Array.CreateInstance(GetType(T), cnt), T())
				For i As Integer = 0 To cnt - 1
					items(i) = CType(info.GetValue(name & "[" & i & "]", GetType(T)), T)
				Next
				Return items
			End If
			Return New T() {}
		End Function

		Public Sub ClearItems()
			Dim hasLock As Boolean = False
			Try
				_service.BeginCriticalSection(hasLock)
				_items.Clear()
			Finally
				If hasLock Then _service.EndCriticalSection()
			End Try
		End Sub
#End Region

#Region "Properties"

		''' <summary>
		''' Retrieves a <see cref="StorageItem"/> referenced by the specified <paramref name="identifier"/>.
		''' </summary>
		''' <param name="identifier">The repository identifier.</param>
		''' <value></value>
		''' <returns>Where the referenced <see cref="StorageItem"/> cannot be found, <c>Nothing</c> is returned.</returns>
		''' <remarks></remarks>
		Public ReadOnly Property Item(ByVal identifier As String) As StorageItem
			Get
				Dim id As String = If(identifier, String.Empty)
				Dim hasLock As Boolean = False
				Try
					_service.BeginCriticalSection(hasLock)
					' A Nothing identifier is read as the empty id.
					Return _items(id)
				Finally
					If hasLock Then _service.EndCriticalSection()
				End Try
			End Get
		End Property

		Public WriteOnly Property Item As StorageItem
			Set(ByVal value As StorageItem)
				' Nothing is ignored, so this setter cannot clear an entry.
				If value IsNot Nothing Then
					Dim hasLock As Boolean = False
					Try
						_service.BeginCriticalSection(hasLock)
						_items(value.LogicalRepositoryId) = value
					Finally
						If hasLock Then _service.EndCriticalSection()
					End Try
				End If
			End Set
		End Property


		Public ReadOnly Property Items As StorageItem()
			Get
				Dim hasLock As Boolean = False
				Try
					_service.BeginCriticalSection(hasLock)
					Return _items.Items
				Finally
					If hasLock Then _service.EndCriticalSection()
				End Try
			End Get
		End Property

		''' <summary>
		''' Retrieves the key-set of the known <see cref="StorageItem"/> items.
		''' </summary>
		''' <param name="ordered"></param>
		''' <value>Where not further specified, the keys will be returned in random order.</value>
		''' <returns>An array of <see cref="System.String"/> that contains all keys.</returns>
		''' <remarks></remarks>
		Public ReadOnly Property Keys(Optional ByVal ordered As Boolean = False) As String()
			Get
				Dim hasLock As Boolean = False
				Try
					_service.BeginCriticalSection(hasLock)
					Return _items.Keys(ordered)
				Finally
					If hasLock Then _service.EndCriticalSection()
				End Try
			End Get
		End Property

		''' <summary>
		''' Utility Function to split a path. Only for use with SmartClients.
		''' </summary>
		''' <param name="serverName">The name of the server that is the host of the provided <paramref name="path"/></param>
		''' <param name="driveOrRepositoryId">Specifies a local drive letter, a configuration name (for <see cref="StorageItem.Protocol"/> values of 
		''' "cmisAtom", "cmisJson", "dbObj" etc.), or a NetBios name</param>
		''' <param name="path">Specifies a path of a file or directory.</param>
		''' <remarks>This setup is practical and useful only where the composite path is whole.</remarks>
		Public Function SplitPath(ByVal serverName As String, ByVal driveOrRepositoryId As String, ByVal path As String, Optional ByVal fnGetRank As Func(Of StorageItem, Integer) = Nothing) As Tuple(Of StorageItem, String)
			Dim hasLock As Boolean = False
			Try
				_service.BeginCriticalSection(hasLock)
				Return _items.SplitPath(serverName, driveOrRepositoryId, path, fnGetRank)
			Finally
				If hasLock Then _service.EndCriticalSection()
			End Try
		End Function

#End Region

		Private ReadOnly _items As New StorageItemCollection()
	End Class

End Namespace
