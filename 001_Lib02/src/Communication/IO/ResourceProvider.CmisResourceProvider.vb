' Backs a resource provider with a CMIS repository. It finds documents by object id or
' version-series id, creates missing folder chains and new documents (optionally as checked-out
' private working copies), writes content, lists renditions and renames documents, keeping the
' shared ResourceInfo detail in step with what the repository reports. Almost every repository
' call goes through RepositoryRequest, which retries once against a refreshed repository after a
' Forbidden or Unauthorized failure. When no document is found, the result is the repository's
' LastException or else a FileNotFoundException for the detail's ObjectId. Document and folder
' types are looked up lazily and cached. A new document registers PWC-removed listeners, and
' OnPWCRemoved refreshes the detail and unregisters them; content upload is handed to
' CmisContentStreamWriter, which can send chunks and falls back to a single upload.
Imports System.Linq.Expressions
Imports System.Net
Imports BS.Cmis
Imports Lib02.Communication.Configuration
Imports Lib02.Communication.Helpers
Imports Lib02.Communication.IO.Helpers
Imports PatConstants

Namespace Communication.IO

  Partial Public Class ResourceProvider
    Implements IResourceProvider

    Partial Private Class CmisResourceProvider
      Inherits ResourceProviderImpl

      ''' <summary>
      ''' Target of every request; RepositoryRequest swaps in a freshly fetched repository after an
      ''' authorization failure, so later calls use the new instance.
      ''' </summary>
      Private _cmisRepository As CmisRepository

      ''' <summary>
      ''' Read by OnPWCRemoved to resolve the latest version once the working copy is gone, and set
      ''' back to Nothing at the end of every OnPWCRemoved call.
      ''' </summary>
      Private _lastCheckedOutDocument As CmisObjectModel.Client.CmisDocument

      ''' <summary>
      ''' Cache for NewDocumentType; it stays Nothing after a failed lookup, so the next access
      ''' tries the repository again.
      ''' </summary>
      Private _newDocumentType As CmisObjectModel.Client.CmisType

      ''' <summary>
      ''' Cache for NewFolderType, with the same retry-on-Nothing behaviour as the document type
      ''' cache.
      ''' </summary>
      Private _newFolderType As CmisObjectModel.Client.CmisType

      ''' <summary>
      ''' Handles filled by AddPWCRemovedListeners and handed back to RemovePWCRemovedListeners in
      ''' OnPWCRemoved so the same subscriptions are removed.
      ''' </summary>
      Private _onPWCRemovedListeners As CmisObjectModel.EventBus.WeakListener()

      ''' <summary>
      ''' streamId may hold several comma-separated ids; after loading, only renditions whose
      ''' StreamId matches one of them ordinally are kept. Example: "a,,b" splits to {"a","b"}, so
      ''' of renditions a, b and c only a and b remain.
      ''' </summary>
      Public Overrides Function GetRendition(Of TStream As System.IO.Stream)(ByVal streamId As String, ByVal streamFactory As Func(Of TStream)) As ContentStream
        Dim stream = Me.GetContentStreamCore(streamFactory, streamId)
        ' Missing or failed results are passed back as they are, without filtering.
        If stream Is Nothing OrElse stream.Failure IsNot Nothing Then
          Return stream
        End If
        If stream.Renditions IsNot Nothing Then
          stream.Renditions = (From rendition As ContentStream.Rendition In stream.Renditions
                               Where streamId.Split(New String() {","c}, StringSplitOptions.RemoveEmptyEntries).Any(Function(id As String) (String.CompareOrdinal(id, rendition.StreamId) = 0))
                               Select rendition).ToArray()
        End If
        Return stream
      End Function

      ''' <summary>
      ''' Asks the document for renditions matching renditionFilter with optional paging, and
      ''' attaches them to the stream built from the object itself.
      ''' </summary>
      Public Overrides Function GetRenditions(ByVal renditionFilter As String, Optional ByVal maxItems? As Long = Nothing, Optional ByVal skipCount? As Long = Nothing) As ContentStream
        Dim document = Me.GetDocument()
        If document IsNot Nothing Then
          Dim stream = Me.GetObject(document, MyBase._detail)
          ' When the filtered request gives Nothing, the renditions the object stream already
          ' carried are kept instead.
          stream.Renditions = If(Me.GetRenditions(document.GetRenditions(renditionFilter, maxItems, skipCount)), stream.Renditions)
          Return stream
        ElseIf DirectCast(Me._cmisRepository, CmisObjectModel.Client.CmisDataModelObject).LastException IsNot Nothing Then
          Return DirectCast(Me._cmisRepository, CmisObjectModel.Client.CmisDataModelObject).LastException
        Else
          Return New System.IO.FileNotFoundException(String.Concat("Object not found: ", MyBase._detail.ObjectId), MyBase._detail.ObjectId)
        End If
      End Function

      ''' <summary>
      ''' A Nothing document yields Nothing, which lets callers fall back with If(...).
      ''' </summary>
      Private Overloads Function GetRenditions(ByVal document As CmisObjectModel.Client.CmisDocument) As ContentStream.Rendition()
        If document Is Nothing Then
          Return Nothing
        Else
          Return Me.GetRenditions(document.Renditions)
        End If
      End Function

      ''' <summary>
      ''' Converts CMIS renditions, dropping Nothing entries; height, kind and width go into the
      ''' extra dictionary under those keys. A Nothing array gives Nothing, an empty one an empty
      ''' array.
      ''' </summary>
      Private Overloads Function GetRenditions(ByVal renditions() As CmisObjectModel.Core.cmisRenditionType) As ContentStream.Rendition()
        If renditions Is Nothing Then
          Return Nothing
        Else
          Return renditions.Where(Function(rendition As CmisObjectModel.Core.cmisRenditionType)
                                    Return rendition IsNot Nothing
                                  End Function).Select(Function(rendition As CmisObjectModel.Core.cmisRenditionType)
                                                         Return New ContentStream.Rendition(rendition.StreamId, rendition.Mimetype, rendition.Length, rendition.Title, New Dictionary(Of String, Object) From
                                                         {
                                                           {"height", rendition.Height},
                                                           {"kind", rendition.Kind},
                                                           {"width", rendition.Width}
                                                         })
                                                       End Function).ToArray()
        End If
      End Function

      ''' <summary>
      ''' Writes content into the document's private working copy and describes the result as one
      ''' finished chunk; a missing document is first created checked out.
      ''' </summary>
      Public Overrides Function SetContentStream(ByVal content As System.IO.Stream) As ContentStream
        Dim result As ContentStream

        Dim document = Me.GetDocument()
        ' Length is taken before the writer reads the content, so the result reports the size of
        ' the supplied stream. No content counts as 0; a stream that cannot seek has no Length, so
        ' -1 marks it and the result then reports the length the repository stored.
        Dim streamLength As Long = If(content Is Nothing, 0, If(content.CanSeek, content.Length, -1))
        ' A new document is created checked out so it is a working copy that can take content;
        ' CreateCmisDocument also updates the detail.
        If document Is Nothing Then
          document = Me.CreateCmisDocument(checkedOut:=True)
        End If
        If document IsNot Nothing Then
          ' Only a private working copy accepts content; an existing document that is not checked
          ' out gets the "Not checked out." exception.
          If document.IsPrivateWorkingCopy.HasValue AndAlso document.IsPrivateWorkingCopy.Value Then
            Dim writer = New CmisResourceProvider.CmisContentStreamWriter(Me, document, content)
            Dim failure = writer.SetContentStream()
            ' The detail is refreshed before the outcome is checked, so object id and name follow
            ' the repository even when writing failed; False skips version-series details.
            Me.RefreshResourceInfo(document, False)
            If failure Is Nothing Then
              ' The whole content is reported as a single final chunk starting at offset 0; a
              ' missing creation date becomes DateTime.MinValue.
              result = New ContentStream() With
              {
                  .ChunkOffset = 0,
                  .ChunkPosition = enumChunkPosition.ChunkTill,
                  .CreatedBy = CStr(document.CreatedBy),
                  .CreationDate = If(document.CreationDate.HasValue, document.CreationDate.Value.UtcDateTime, DateTime.MinValue)
              }
              ' The detail copy takes its name and, when present, mime type from the document.
              result.Detail = Me.UpdateDetail(document, MyBase._detail)
              Dim lastModified As DateTime = If(document.LastModificationDate.HasValue, document.LastModificationDate.Value.UtcDateTime, DateTime.MinValue)
              result.LastModificationDate = lastModified
              result.LastModifiedBy = CStr(document.LastModifiedBy)
              ' Example: a seekable 500-byte stream reports 500; a non-seekable one (-1) reports
              ' the document's stored length, itself -1 when the repository gives none.
              result.StreamLength = If(streamLength < 0, Me.GetContentStreamLength(document), streamLength)
              ' Each call gets a new random ticket written as 32 hex digits without hyphens.
              result.TransferTicket = Guid.NewGuid().ToString("N")
              Me.CopyProperties(result, document)
              Return result
            End If
            Return failure
          End If
          result = New ContentStream.ContentStreamException("Not checked out.")
          Return result
        ElseIf DirectCast(Me._cmisRepository, CmisObjectModel.Client.CmisDataModelObject).LastException IsNot Nothing Then
          Return DirectCast(Me._cmisRepository, CmisObjectModel.Client.CmisDataModelObject).LastException
        Else
          Return New System.IO.FileNotFoundException(String.Concat("Object not found: ", MyBase._detail.ObjectId), MyBase._detail.ObjectId)
        End If
      End Function

      ''' <summary>
      ''' Subscribes _onPWCRemoved for this document, keyed by service document URI, repository id
      ''' and object id, and keeps the handles in _onPWCRemovedListeners.
      ''' </summary>
      Private Sub AddPWCRemovedListeners(ByVal document As CmisObjectModel.Client.CmisDocument)
        CmisObjectModel.Common.CommonFunctions.AddPWCRemovedListeners(Me._onPWCRemoved, Me._onPWCRemovedListeners, DirectCast(Me._cmisRepository, CmisObjectModel.Client.CmisDataModelObject).Client.ServiceDocUri.AbsoluteUri, DirectCast(Me._cmisRepository, CmisObjectModel.Client.CmisDataModelObject).RepositoryInfo.RepositoryId, CStr(document.ObjectId))
      End Sub

      ''' <summary>
      ''' Copies the document's CMIS properties into the stream's extended properties keyed by
      ''' property definition id, in id order. A single value is stored as a scalar; any other
      ''' count, including zero, is stored as the array. Example: {"x"} gives "x", {1,2} gives the
      ''' array.
      ''' </summary>
      Private Sub CopyProperties(ByVal stream As ContentStream, ByVal document As CmisObjectModel.Client.CmisDocument)
        Dim objectValue As Object
        ' Nothing to copy when the object or its property lists are absent.
        If document.[Object] Is Nothing OrElse document.[Object].Properties Is Nothing OrElse document.[Object].Properties.Properties Is Nothing Then
          Return
        End If
        For Each cmisProperty As CmisObjectModel.Core.Properties.cmisProperty In (From prop As CmisObjectModel.Core.Properties.cmisProperty In document.[Object].Properties.Properties
                                                                                  Where Not String.IsNullOrEmpty(prop.PropertyDefinitionId)
                                                                                  Select prop
                                                                                  Order By prop.PropertyDefinitionId).ToArray()
          ' Properties whose Values is Nothing are skipped, unlike an empty array, which is
          ' stored.
          Dim values() As Object = cmisProperty.Values
          If values Is Nothing Then
            Continue For
          End If
          If values.Length <> 1 Then
            objectValue = values
          Else
            objectValue = values(0)
          End If
          stream.ExtendedProperty(cmisProperty.PropertyDefinitionId) = objectValue
        Next

      End Sub

      ''' <summary>
      ''' Returns Nothing, and leaves IsNewDocument False, when no folder, document type or
      ''' objectTypeId/name definition is available. Documents are created as a major version, or
      ''' as a private working copy when checkedOut is True.
      ''' Listeners are registered so the detail is refreshed when the working copy is removed.
      ''' </summary>
      Private Function CreateCmisDocument(Optional ByVal content As System.IO.Stream = Nothing, Optional ByVal checkedOut As Boolean = False) As CmisObjectModel.Client.CmisDocument
        Dim document As CmisObjectModel.Client.CmisDocument = Nothing
        ' Resolving the parent folder may create the whole missing folder chain before the
        ' document exists; each later step yields Nothing as soon as one lookup fails.
        Dim folder = Me.GetFolder(Me.GetParentFolderPaths())
        Dim documentType = If(folder Is Nothing, Nothing, Me.NewDocumentType)
        Dim item = If(documentType Is Nothing, Nothing, documentType.PropertyDefinitionsAsReadOnly("cmis:objectTypeId"))
        Dim pdt = If(item Is Nothing, Nothing, documentType.PropertyDefinitionsAsReadOnly("cmis:name"))
        If pdt IsNot Nothing Then
          Dim streamType As CmisObjectModel.Messaging.cmisContentStreamType
          ' Only two properties are sent: the chosen type's id as cmis:objectTypeId and the
          ' detail's Name as cmis:name.
          Dim propertiesType = New CmisObjectModel.Core.Collections.cmisPropertiesType(New CmisObjectModel.Core.Properties.cmisProperty() {item.CreateProperty(New Object() {documentType.Type.Id}),
                                                                                                                                           pdt.CreateProperty(New Object() {MyBase._detail.Name})})
          If content Is Nothing Then
            streamType = Nothing
          Else
            ' Content, when given, is uploaded under the detail's name and mime type with the
            ' create call.
            streamType = New CmisObjectModel.Messaging.cmisContentStreamType(content, MyBase._detail.Name, MyBase._detail.MimeType, False)
          End If
          document = Me.RepositoryRequest(Of CmisObjectModel.Client.CmisDocument)(
                      Function(repository As CmisRepository)
                        ' checkedOut selects the checked-out versioning state, giving a private
                        ' working copy; otherwise the document is created as a major version.
                        Return folder.CreateDocument(propertiesType, streamType, If(checkedOut, CmisObjectModel.Common.enumVersioningState.checkedout, CmisObjectModel.Common.enumVersioningState.major), Nothing, Nothing, Nothing, Nothing, Nothing)
                      End Function)
        End If
        If document IsNot Nothing Then
          Me.AddPWCRemovedListeners(document)
          Me.RefreshResourceInfo(document, True)
        End If
        MyBase._detail.IsNewDocument = document IsNot Nothing
        Return document
      End Function

      ''' <summary>
      ''' Gives -1 when the document cannot be found or reports no length.
      ''' </summary>
      Protected Friend Overrides Function GetContentStreamLength() As Long
        Return GetContentStreamLength(Me.GetDocument())
      End Function

      Private Overloads Function GetContentStreamLength(ByVal document As CmisObjectModel.Client.CmisDocument) As Long
        If document Is Nothing OrElse Not document.ContentStreamLength.HasValue Then
          Return -1
        End If
        Return document.ContentStreamLength.Value
      End Function

      ''' <summary>
      ''' Credentials are looked up under the storage item's DriveOrRepositoryId.
      ''' </summary>
      Protected Overrides Function GetCredentialsPath() As String
        Return Me._storageItem.DriveOrRepositoryId
      End Function

      Private Function GetDocument() As CmisObjectModel.Client.CmisDocument
        Return Me.GetDocument(MyBase._detail)
      End Function

      Private Function GetDocument(ByVal detail As ResourceInfo) As CmisObjectModel.Client.CmisDocument
        Return Me.GetDocument(detail.ObjectId, detail.IsVersionSeriesId)
      End Function

      ''' <summary>
      ''' A version-series id is resolved through GetDocumentByVersionSeriesId; a plain object id
      ''' goes through GetDocument.
      ''' </summary>
      Private Function GetDocument(ByVal objectId As String, ByVal isVersionSeriesId As Boolean) As CmisObjectModel.Client.CmisDocument
        If isVersionSeriesId Then
          Return Me.RepositoryRequest(Of CmisObjectModel.Client.CmisDocument)(Function(repository As CmisRepository) repository.GetDocumentByVersionSeriesId(objectId))
        Else
          Return Me.RepositoryRequest(Of CmisObjectModel.Client.CmisDocument)(Function(repository As CmisRepository) repository.GetDocument(objectId))
        End If
      End Function

      ''' <summary>
      ''' Pops the deepest path and returns the folder there, or Nothing when the object found is
      ''' not a folder. A missing folder is created inside its parent, which is resolved the same
      ''' way by recursion, consuming the stack. Example: with "/", "/a", "/a/b" and only "/a"
      ''' present, "/a/b" is missing, "/a" is found, and "b" is created in it.
      ''' </summary>
      Private Function GetFolder(ByVal parentFolderPaths As Stack(Of ResourceProvider.FolderInfo)) As CmisObjectModel.Client.CmisFolder
        Dim current = parentFolderPaths.Pop()
        Dim cmisObject = Me.RepositoryRequest(Of CmisObjectModel.Client.CmisObject)(Function(repository As CmisRepository) repository.GetFolder(CStr(current.Path)))
        If cmisObject Is Nothing Then
          Dim folderType = Me.NewFolderType
          Dim item = If(folderType Is Nothing, Nothing, folderType.PropertyDefinitionsAsReadOnly("cmis:objectTypeId"))
          Dim pdt = If(item Is Nothing, Nothing, folderType.PropertyDefinitionsAsReadOnly("cmis:name"))
          ' Parent resolution only runs when the folder type defines both cmis:objectTypeId and
          ' cmis:name, since both are needed to create the folder.
          Dim parentFolder = If(pdt Is Nothing, Nothing, Me.GetFolder(parentFolderPaths))
          If parentFolder Is Nothing Then
            Return Nothing
          End If
          Dim propertiesType = New CmisObjectModel.Core.Collections.cmisPropertiesType(New CmisObjectModel.Core.Properties.cmisProperty() {item.CreateProperty(New Object() {folderType.Type.Id}),
                                                                                                                                           pdt.CreateProperty(New Object() {current.Name})})
          Return Me.RepositoryRequest(Of CmisObjectModel.Client.CmisFolder)(Function(repository As CmisRepository)
                                                                              Return parentFolder.CreateFolder(propertiesType, Nothing)
                                                                            End Function)
        End If
        ' An existing non-folder object at the path gives Nothing rather than an error.
        Return TryCast(cmisObject, CmisObjectModel.Client.CmisFolder)

      End Function

      ''' <summary>
      ''' Builds a stack with root "/" at the bottom, then one entry per non-empty segment of the
      ''' storage item Path followed by the detail Container, splitting on both slash kinds.
      ''' Example: Path "base\docs" and Container "reports/q1" push "/base", "/base/docs",
      ''' "/base/docs/reports", "/base/docs/reports/q1", so the deepest folder is on top.
      ''' </summary>
      Private Function GetParentFolderPaths() As Stack(Of ResourceProvider.FolderInfo)
        Dim stack As New Stack(Of ResourceProvider.FolderInfo)()
        stack.Push(New ResourceProvider.FolderInfo(Nothing, "/"))
        For Each part As String In {Me._storageItem.Path, MyBase._detail.Container}
          If Not String.IsNullOrEmpty(part) Then
            Dim strArrays As String() = part.Split(New Char() {"\"c, "/"c})
            For k As Integer = 0 To strArrays.Length - 1
              Dim str As String = strArrays(k)
              If Not String.IsNullOrEmpty(str) Then
                ' With only the root present, joining onto its path "/" would give "//", so the
                ' first segment is prefixed directly.
                If stack.Count = 1 Then
                  stack.Push(New ResourceProvider.FolderInfo(str, String.Concat("/", str)))
                Else
                  stack.Push(New ResourceProvider.FolderInfo(str, String.Concat(stack.Peek().Path, "/", str)))
                End If
              End If
            Next

          End If
        Next
        Return stack
      End Function

      ''' <summary>
      ''' The base service wins; the repository is returned only when the base has nothing and the
      ''' repository is of the requested type.
      ''' </summary>
      Public Overrides Function GetService(Of TService As Class)() As TService
        Dim objValue As TService = MyBase.GetService(Of TService)()
        If objValue Is Nothing AndAlso TypeOf Me._cmisRepository Is TService Then
          objValue = TryCast(Me._cmisRepository, TService)
        End If
        Return objValue
      End Function

      ''' <summary>
      ''' Falls back to the detail's ObjectId when the document is missing or has an empty
      ''' version-series id.
      ''' </summary>
      Protected Overrides Function GetVersionSeriesId() As String
        Dim document = Me.GetDocument()
        Dim value = If(document Is Nothing, Nothing, document.VersionSeriesId.Value)
        Return If(String.IsNullOrEmpty(value), MyBase._detail.ObjectId, value)
      End Function

      ''' <summary>
      ''' Getter: a stored state other than notCheckedOut is returned as is, and so is everything
      ''' when the application type is notCheckedOut. Otherwise the repository is asked, and if the
      ''' document is a working copy the application type is stored for the detail and returned.
      ''' </summary>
      Default Public Overrides Property IsPrivateWorkingCopy(ByVal detail As ResourceInfo) As enumPrivateWorkingCopy
        Get
          Dim synchronization As enumPrivateWorkingCopy = MyBase.IsPrivateWorkingCopy(detail)
          If synchronization <> enumPrivateWorkingCopy.notCheckedOut OrElse ResourceProvider._applicationType = enumPrivateWorkingCopy.notCheckedOut Then
            Return synchronization
          End If
          Dim document = Me.GetDocument(detail)
          Dim documentIsPwc As Boolean = document IsNot Nothing AndAlso document.IsPrivateWorkingCopy.HasValue AndAlso document.IsPrivateWorkingCopy.Value
          If Not documentIsPwc Then
            Return synchronization
          End If
          MyBase.IsPrivateWorkingCopy(detail) = ResourceProvider._applicationType
          Return ResourceProvider._applicationType
        End Get
        Set(ByVal value As enumPrivateWorkingCopy)
          MyBase.IsPrivateWorkingCopy(detail) = value
        End Set
      End Property

      ''' <summary>
      ''' Uses the configured document type id, or "cmis:document" when none is set, and falls back
      ''' to "cmis:document" when the configured type cannot be found.
      ''' </summary>
      Private ReadOnly Property NewDocumentType() As CmisObjectModel.Client.CmisType
        Get
          If Me._newDocumentType Is Nothing Then
            Dim typeId = If(String.IsNullOrEmpty(Me._storageItem.NewDocumentTypeId), "cmis:document", Me._storageItem.NewDocumentTypeId)
            Me._newDocumentType = Me.RepositoryRequest(Of CmisObjectModel.Client.CmisType)(Function(repository As CmisRepository) repository.GetTypeDefinition(typeId))
            If Me._newDocumentType Is Nothing AndAlso String.Compare(typeId, "cmis:document") <> 0 Then
              Me._newDocumentType = Me._cmisRepository.GetTypeDefinition("cmis:document")
            End If
          End If
          Return Me._newDocumentType
        End Get
      End Property

      ''' <summary>
      ''' Same lookup as NewDocumentType, with "cmis:folder" as default and fallback.
      ''' </summary>
      Private ReadOnly Property NewFolderType() As CmisObjectModel.Client.CmisType
        Get
          If Me._newFolderType Is Nothing Then
            Dim typeId = If(String.IsNullOrEmpty(Me._storageItem.NewFolderTypeId), "cmis:folder", Me._storageItem.NewFolderTypeId)
            Me._newFolderType = Me.RepositoryRequest(Of CmisObjectModel.Client.CmisType)(Function(repository As CmisRepository) repository.GetTypeDefinition(typeId))
            If Me._newFolderType Is Nothing AndAlso String.Compare(typeId, "cmis:folder") <> 0 Then
              Me._newFolderType = Me._cmisRepository.GetTypeDefinition("cmis:folder")
            End If
          End If
          Return Me._newFolderType
        End Get
      End Property

      ''' <summary>
      ''' Runs when a watched working copy is removed and moves the detail to the document that
      ''' remains.
      ''' </summary>
      Protected Function OnPWCRemoved(ByVal e As CmisObjectModel.EventBus.EventArgs) As CmisObjectModel.EventBus.enumEventBusListenerResult
        ' While paused, only _lastCheckedOutDocument is cleared and the listeners stay registered.
        If Not Me._onPWCRemovedPaused Then
          Dim document As CmisObjectModel.Client.CmisDocument
          ' After a check-in, the event's new object id names the resulting document.
          If String.Equals(e.EventName, "EndCheckedIn") Then
            document = Me.GetDocument(e.NewObjectId, False)
          ElseIf Me._detail.IsNewDocument OrElse Me._lastCheckedOutDocument Is Nothing Then
            document = Nothing
          Else
            document = Me._lastCheckedOutDocument.GetObjectOfLatestVersion(False, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, CmisObjectModel.Common.enumCheckedOutState.notSet)
          End If
          ' True lets version-series details be updated as well; the listeners are then removed,
          ' so this handling runs once per registration.
          Me.RefreshResourceInfo(document, True)
          CmisObjectModel.Common.CommonFunctions.RemovePWCRemovedListeners(Me._onPWCRemoved, Me._onPWCRemovedListeners)
        End If
        Me._lastCheckedOutDocument = Nothing
        ' The listener always answers unknown to the event bus.
        Return CmisObjectModel.EventBus.enumEventBusListenerResult.unknown
      End Function

      ''' <summary>
      ''' Resets the stored state to notCheckedOut when the application uses working copies, so the
      ''' indexed getter asks the repository again.
      ''' </summary>
      Public Overrides Function RefreshIsPrivateWorkingCopy() As enumPrivateWorkingCopy
        If ResourceProvider._applicationType <> enumPrivateWorkingCopy.notCheckedOut Then
          MyBase.IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut
        End If
        Return MyBase.IsPrivateWorkingCopy
      End Function

      Public Overrides Sub ResetIsPrivateWorkingCopy()
        MyBase.IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut
      End Sub

      Private Sub RefreshResourceInfo(ByVal document As CmisObjectModel.Client.CmisDocument, ByVal includeVersionSeriesIdComparison As Boolean)
        ' _detail is passed by reference, so the field itself is replaced when a copy is made.
        Me.RefreshResourceInfo(Me._detail, document, includeVersionSeriesIdComparison)
      End Sub

      ''' <summary>
      ''' Replaces detail with a copy when the document's id or name differs. The id is the ObjectId
      ''' or VersionSeriesId, matching the kind the detail holds; the name is the content stream
      ''' file name, or the document name when that is empty. Version-series details change only
      ''' when includeVersionSeriesIdComparison is True.
      ''' </summary>
      Private Sub RefreshResourceInfo(ByRef detail As ResourceInfo, ByVal document As CmisObjectModel.Client.CmisDocument, ByVal includeVersionSeriesIdComparison As Boolean)
        ' Tracking is checked before the copy is made, so the new copy is added only when the old
        ' detail was tracked.
        Dim wasTracked As Boolean = ResourceInfo.ResourceInfoCollectionImpl.Contains(detail)
        Dim newObjectId = If(document Is Nothing, Nothing, If(Not detail.IsVersionSeriesId, document.ObjectId.Value, document.VersionSeriesId.Value))
        Dim contentStreamFileName = If(document Is Nothing, New CmisObjectModel.Common.Generic.Nullable(Of String)(), document.ContentStreamFileName)
        Dim newName = CStr(contentStreamFileName)
        If String.IsNullOrEmpty(newName) AndAlso document IsNot Nothing Then
          newName = CStr(document.Name)
        End If
        If (includeVersionSeriesIdComparison OrElse Not detail.IsVersionSeriesId) AndAlso (String.Compare(newObjectId, detail.ObjectId) <> 0 OrElse String.Compare(newName, detail.Name) <> 0) Then
          detail = detail.Copy(New Dictionary(Of String, Object) From
          {
            {"ObjectId", newObjectId},
            {"Name", newName}
          })
          If wasTracked Then
            ResourceInfo.ResourceInfoCollectionImpl.Add(detail)
          End If
        End If

      End Sub

      ''' <summary>
      ''' Same name returns True without touching the repository. A working copy gets its cmis:name
      ''' updated in place; any other document is checked out and checked back in with the new name.
      ''' Every failure path returns False.
      ''' </summary>
      Public Overrides Function RenameResource(ByVal name As String) As Boolean
        Dim updated As Boolean
        If String.Equals(MyBase._detail.Name, name) Then
          Return True
        End If
        Dim document = Me.GetDocument()
        If document IsNot Nothing Then
          Dim pwcState = document.IsPrivateWorkingCopy
          If ((pwcState.HasValue AndAlso pwcState.GetValueOrDefault()) OrElse document.CheckOut()) Then
            ' The property is wrapped into the update set before its value changes; the same
            ' instance carries the new name.
            Dim item = DirectCast(document, CmisObjectModel.Client.CmisObject).PropertiesAsReadOnly("cmis:name")
            If item IsNot Nothing Then
              Dim propertiesType = New CmisObjectModel.Core.Collections.cmisPropertiesType(New CmisObjectModel.Core.Properties.cmisProperty() {item})
              item.Value = name
              If pwcState.HasValue AndAlso pwcState.GetValueOrDefault() Then
                updated = DirectCast(document, CmisObjectModel.Client.CmisObject).UpdateProperties(propertiesType)
              Else
                updated = document.CheckIn(True, propertiesType, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
              End If
              If updated Then
                Me.RefreshResourceInfo(document, True)
                Return True
              End If
            End If
          End If
        End If
        Return False
      End Function

      ''' <summary>
      ''' Runs the request once. Only when it gives Nothing and the repository reports Forbidden or
      ''' Unauthorized is repository info fetched again, the field replaced and the request run a
      ''' second time. Other errors, and a Nothing from the retry, come back as Nothing.
      ''' </summary>
      Private Function RepositoryRequest(Of TResult)(ByVal request As Func(Of CmisRepository, TResult)) As TResult
        Dim result As TResult = request(Me._cmisRepository)
        If result Is Nothing AndAlso DirectCast(Me._cmisRepository, CmisObjectModel.Client.CmisDataModelObject).LastException IsNot Nothing Then
          Dim statusCode As System.Net.HttpStatusCode = CmisObjectModel.Common.GenericRuntimeHelper.GetStatusCode(DirectCast(Me._cmisRepository, CmisObjectModel.Client.CmisDataModelObject).LastException)
          If statusCode = System.Net.HttpStatusCode.Forbidden OrElse statusCode = System.Net.HttpStatusCode.Unauthorized Then
            Dim refreshed As CmisObjectModel.Client.CmisRepository = Me._cmisRepository.CmisService.GetRepositoryInfo(Me._cmisRepository.Id)
            If refreshed IsNot Nothing Then
              Me._cmisRepository = DirectCast(refreshed, CmisRepository)
              result = request(DirectCast(refreshed, CmisRepository))
            End If
          End If
        End If
        Return result
      End Function

      ''' <summary>
      ''' Copies baseDetail with the document's Name and, only when non-empty, its content mime
      ''' type, so an empty mime type leaves the base value.
      ''' </summary>
      Protected Function UpdateDetail(ByVal document As CmisObjectModel.Client.CmisDocument, ByVal baseDetail As ResourceInfo) As ResourceInfo
        If document Is Nothing OrElse baseDetail Is Nothing Then
          Return baseDetail
        End If
        Dim strs = New Dictionary(Of String, Object) From
        {
          {"Name", CStr(document.Name)}
        }
        Dim mimeType As String = CStr(document.ContentStreamMimeType)
        If Not String.IsNullOrEmpty(mimeType) Then
          strs.Add("MimeType", mimeType)
        End If
        Return baseDetail.Copy(strs)
      End Function

      Partial Private Class CmisContentStreamWriter
        Private Const ciBufferLength As Integer = 81920

        Public Const ciMaxChunkSize As Integer = 1048576

        Private _content As System.IO.Stream

        Private _document As CmisObjectModel.Client.CmisDocument

        Private _owner As ResourceProvider.CmisResourceProvider

        Private _remainingBytes As Long

        Private _streamLength As Long

        ''' <summary>
        ''' Captures the source stream; its length is known only when it is present and seekable,
        ''' otherwise 0.
        ''' </summary>
        Public Sub New(ByVal owner As ResourceProvider.CmisResourceProvider, ByVal document As CmisObjectModel.Client.CmisDocument, ByVal content As System.IO.Stream)
          Me._owner = owner
          Me._document = document
          Me._content = content
          Me._streamLength = If(Me._content Is Nothing OrElse Not Me._content.CanSeek, 0, Me._content.Length)
          ' Remaining bytes count down from the full length as chunks are read; zero marks the
          ' last chunk. A source that cannot seek has no Length and is sent in one upload.
          Me._remainingBytes = Me._streamLength
        End Sub

        ''' <summary>
        ''' Sends the first chunk with SetContentStream (overwrite True), then appends chunks,
        ''' flagging the last when _remainingBytes reaches zero. If the first append is rejected
        ''' with MethodNotAllowed, appending is marked unsupported and the content is sent again in
        ''' one upload. Other rejections return the document's LastException or a generic exception.
        ''' </summary>
        Private Function AppendContentStream() As Exception
          Dim memoryStream As System.IO.MemoryStream = Me.CreateNextChunk()
          Dim nextChunk As System.IO.MemoryStream = Nothing
          Try
            If Me._document.SetContentStream(Me.CreateContentStream(memoryStream), True) Then
              nextChunk = Me.CreateNextChunk()
              ' At least one append follows the initial set; its last-chunk flag is already True
              ' when the first chunk used up all counted bytes.
              If Me._document.AppendContentStream(Me.CreateContentStream(nextChunk), Me._remainingBytes = 0) Then
                Do While Me._remainingBytes > 0
                  Me.Release(nextChunk)
                  nextChunk = Me.CreateNextChunk()
                  If Not Me._document.AppendContentStream(Me.CreateContentStream(nextChunk), Me._remainingBytes = 0) Then
                    Return If(DirectCast(Me._document, CmisObjectModel.Client.CmisDataModelObject).LastException, New Exception("Unknown error in CmisDocument.AppendContentStream()."))
                  End If
                Loop
                Return Nothing
              ElseIf CmisObjectModel.Common.GenericRuntimeHelper.GetStatusCode(DirectCast(Me._document, CmisObjectModel.Client.CmisDataModelObject).LastException) <> System.Net.HttpStatusCode.MethodNotAllowed Then
                Return If(DirectCast(Me._document, CmisObjectModel.Client.CmisDataModelObject).LastException, New Exception("Unknown error in CmisDocument.AppendContentStream()."))
              Else
                ' Tells the storage item that this repository does not accept appended content.
                Me._owner._storageItem.ResetAppendContentStreamSupport()
                ' A stream that cannot seek cannot be rewound, so the two chunks already read are
                ' joined in memory in front of the unread rest, and the buffer becomes the new
                ' source.
                If Not Me._content.CanSeek Then
                  memoryStream.Position = memoryStream.Length
                  nextChunk.Position = 0
                  nextChunk.CopyTo(memoryStream)
                  Me.Release(nextChunk)
                  Me._content.CopyTo(memoryStream)
                  memoryStream.Position = 0
                  Me._content = memoryStream
                  Return Me.SetContentStream()
                Else
                  Me.Release(memoryStream)
                  Me.Release(nextChunk)
                  ' A seekable source is simply rewound and uploaded again from the start.
                  Me._content.Position = 0
                  Return Me.SetContentStream()
                End If
              End If
            Else
              Return New Exception("Unknown error in CmisDocument.SetContentStream().")
            End If
          Finally
            ' Whichever chunk buffers are still set are released on every exit path.
            If memoryStream IsNot Nothing Then
              Me.Release(memoryStream)
            End If
            If nextChunk IsNot Nothing Then
              Me.Release(nextChunk)
            End If
          End Try
        End Function

      End Class
    End Class
  End Class
End Namespace
