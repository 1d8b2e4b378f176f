' Provides three nested resource providers: the CMIS content writer, one backed by a byte array in
' a database object, and one backed by the file system. The CMIS writer sends a document's content
' whole or in chunks. The database provider reads and writes the content only as a whole byte
' array, through getter and setter delegates. The file provider keeps the resource at a path with
' a private working copy beside it: SetContentStream writes into that copy, CheckIn moves it into
' place and CancelCheckOut discards it, with IsPrivateWorkingCopy and _detail as shared state.
' Most failures are returned as the method's result instead of being thrown, and each
' ContentStream built here gets a new GUID as its TransferTicket.
Imports System.IO
Imports CmisObjectModel.Client
Imports CmisObjectModel.Common
Imports CmisObjectModel.Constants
Imports CmisObjectModel.Core
Imports CmisObjectModel.Core.Collections
Imports CmisObjectModel.Core.Properties
Imports CmisObjectModel.Messaging
Imports CmisObjectModel.ServiceModel
Imports Lib02.Communication.IO.ResourceProvider.Exceptions
Imports PatConstants

Namespace Communication.IO
Partial Public Class ResourceProvider

#Region "Nested Types"

  Partial Private Class CmisResourceProvider

    Inherits ResourceProviderImpl

    Partial Private Class CmisContentStreamWriter

      ' https://wiki.alfresco.com/wiki/CMIS_How_To#Range_Update

      Private Function CreateContentStream(chunk As Stream) As cmisContentStreamType

        ' Wraps one chunk, or the whole stream, with the owner's resource name and MIME type, so
        ' every request carries the same file identity.
        Return New cmisContentStreamType(chunk, _owner._detail.Name, _owner._detail.MimeType, False)

      End Function

      ''' <summary>
      ''' Cuts the next piece off _content and counts it off _remainingBytes. For example, if
      ''' ciMaxChunkSize were 4 and 10 bytes remained, three calls would return 4, 4 and then the
      ''' last 2, leaving _remainingBytes at 0.
      ''' </summary>
      Private Function CreateNextChunk() As MemoryStream

        Dim chunk = New MemoryStream()

        ' The last chunk takes everything still left in _content, so the final call ends the
        ' source stream.
        If _remainingBytes <= ciMaxChunkSize Then
          ' content-chunk ist kleiner als die maximale Content-Chunk-Größe; komplett übertragen
          _content.CopyTo(chunk)
          _remainingBytes = 0
        Else

          ' Der Restinhalt ist größer als die maximale Content-Chunk-Größe, also nur einen Chunk auslesen und in chunk kopieren.
          Dim buffer = CType(Array.CreateInstance(GetType(Byte), ciBufferLength), Byte())
          ' A larger remainder is read in pieces of at most ciBufferLength until ciMaxChunkSize
          ' bytes have been asked for.
          Dim length = ciMaxChunkSize
          Do While length > 0
            Dim nReaded = Math.Min(length, ciBufferLength)
            ' Werte in den Buffer in den chunk kopieren
            chunk.Write(buffer, 0, _content.Read(buffer, 0, nReaded))
            length -= nReaded
          Loop
          ' Only a full-size chunk is counted off here; the branch above sets the counter to zero
          ' instead.
          _remainingBytes -= ciMaxChunkSize
        End If
        ' The stream is rewound because it was just written to the end and the consumer reads it
        ' from the start.
        chunk.Position = 0 ' Für die Übertragung die Position auf den Anfang zurücksetzen
        Return chunk

      End Function

      ''' <summary>
      ''' ByRef lets the caller's variable be set to Nothing after the stream is closed and
      ''' disposed, so a released chunk cannot be used by mistake.
      ''' </summary>
      Private Sub Release(ByRef ms As MemoryStream)

        ms.Close()
        ms.Dispose()
        ms = Nothing

      End Sub

      ''' <summary>
      ''' Picks one of three paths: a null _content deletes the content stream, a stream over
      ''' ciMaxChunkSize goes through AppendContentStream when the storage item supports appending,
      ''' and anything else is sent in one request. Returns Nothing on success, otherwise the
      ''' exception.
      ''' </summary>
      Public Function SetContentStream() As System.Exception

        If (_content Is Nothing) Then

          '' Löschung des Inhaltsstromes
          _document.DeleteContentStream(Nothing)
          Return _document.LastException

        ElseIf _owner._storageItem.AppendContentStreamSupported AndAlso
               (_streamLength > ciMaxChunkSize) Then

          '' Inhaltsstrom in Chunks übertragen
          Return AppendContentStream()

        Else

          '' Den Inhaltsstrom am Stück übermitteln.
          If _document.SetContentStream(CreateContentStream(_content), True) Then
            Return Nothing
          Else
            ' When the document reports failure without recording an exception, a generic one is
            ' made so that a failure never comes back as Nothing.
            Return If(_document.LastException,
                      New System.Exception("Unknown error in CmisDocument.SetContentStream()."))
          End If

        End If

      End Function

    End Class

  End Class

  ''' <summary>
  ''' Serves a resource whose whole content is a byte array held by a database object. Reads go
  ''' through a getter delegate and writes through a setter delegate, so partial or chunked writes
  ''' are not possible.
  ''' </summary>
  Private Class DataBaseObjectResourceProvider

    Inherits ResourceProviderImpl

    ''' <summary>
    ''' Never Nothing after construction; it falls back to the DBObject of the detail.
    ''' </summary>
    Private _getter As Func(Of Byte())
    ''' <summary>
    ''' May be Nothing; the provider is then read-only, and CanWrite, CreateDocumentCore and
    ''' SetContentStream all check this.
    ''' </summary>
    Private _setter As Action(Of Byte())

    Public Sub New(detail As ResourceInfo,
                   storageItem As StorageInfo.StorageItem,
                   userId As String,
                   getter As Func(Of Byte()),
                   setter As Action(Of Byte()))

      MyBase.New(detail, storageItem, userId)

      ' The local copy makes the lambda return the DBObject reference taken at construction, even
      ' if detail.DBObject is replaced later.
      If (getter Is Nothing) Then
        Dim dbobject = detail.DBObject
        _getter = Function() dbobject
      Else
        _getter = getter
      End If
      _setter = setter

    End Sub

    Public Overrides Function CanWrite() As Boolean

      ' Die Ressource kann nur als Ganzes geschrieben werden.
      Return (_setter IsNot Nothing)

    End Function

    ''' <summary>
    ''' Creating a document only means writing its content through the setter; without a setter the
    ''' result is Nothing.
    ''' </summary>
    Protected Friend Overrides Function CreateDocumentCore(Optional content As Stream = Nothing) As ContentStream

      If (_setter Is Nothing) Then

        ' Dokumente können nicht erstellt werden; "owner" ist explizit NULL.
        Return Nothing

      Else

        ' Den Content überspielen
        Return SetContentStream(content)

      End If

    End Function

    ''' <summary>
    ''' Deleting writes Nothing through the setter. The checkout state is reset only when that write
    ''' reports no failure.
    ''' </summary>
    Public Overrides Function DeleteDocument(Optional allVersions As Boolean = True) As Exception

      Dim response = SetContentStream(Nothing)
      If ((response Is Nothing) OrElse
          (response.Failure Is Nothing)) Then
        'Wenn ein Fehler aufgetreten ist, kann das Dokument beim Provider ausgecheckt bleiben  
        Me.IsPrivateWorkingCopy = PatConstants.enumPrivateWorkingCopy.notCheckedOut
      End If
      Return If(response Is Nothing, Nothing, response.Failure)
    End Function

    Public Overrides Function DeleteDocument(ByRef detail As ResourceInfo) As Exception

      ' If() with two arguments evaluates its second only when the first is Nothing, so the
      ' content is cleared only when the base delete returns no exception.
      Return If(MyBase.DeleteDocument(detail), DeleteDocument(True))

    End Function

    ''' <summary>
    ''' Always reports the content as one complete chunk. When the getter returns Nothing, Content
    ''' stays unset and StreamLength stays 0.
    ''' </summary>
    Public Overrides Function GetContentStream(Of TStream As Stream)(streamFactory As Func(Of TStream)) As ContentStream

      Dim value = _getter.Invoke()
      Dim response As New ContentStream With
      {
        .ChunkOffset = 0,
        .ChunkPosition = enumChunkPosition.complete,
        .Detail = _detail,
        .StreamLength = 0,
        .TransferTicket = System.Guid.NewGuid().ToString("N")
      }
      If (value IsNot Nothing) Then
        Dim ms As New MemoryStream(value) With
        {
          .Position = 0
        }
        If (streamFactory Is Nothing) Then
          response.Content = ms
        Else
          ' With a factory, the bytes are copied into the caller's stream and the temporary
          ' MemoryStream is closed. Without one, the MemoryStream over the array itself becomes
          ' the content.
          response.Content = streamFactory.Invoke()
          ms.CopyTo(response.Content)
          ms.Close()
          ms.Dispose()
        End If
        response.StreamLength = value.Length
      End If

      Return response

    End Function

    ''' <summary>
    ''' Returns only metadata, with the length taken from the current byte array and no content.
    ''' </summary>
    Public Overrides Function GetObject() As ContentStream

      Dim response As New ContentStream With
      {
        .ChunkOffset = 0,
        .ChunkPosition = enumChunkPosition.none,
        .Detail = _detail,
        .StreamLength = GetContentStreamLength(),
        .TransferTicket = System.Guid.NewGuid().ToString("N")
      }
      Return response

    End Function

    ''' <summary>
    ''' Turns the stream into a byte array and hands it to the setter. A null stream hands Nothing
    ''' on, which DeleteDocument uses to clear the content.
    ''' </summary>
    Public Overrides Function SetContentStream(content As Stream) As ContentStream

      ' Length is read before anything else, so a null stream reports 0 in the returned
      ' StreamLength.
      Dim length = If(content Is Nothing, 0L, content.Length)
      If (_setter Is Nothing) Then

        ' Der Inhalt kann nicht übertragen werden; "owner" ist explizit NULL.
        Return New SetContentStreamException(_detail, _storageItem)

      End If
      ' Nothing is passed through unchanged instead of as an empty array, so the store can tell
      ' "no content" apart from "zero bytes".
      If (content Is Nothing) Then

        _setter.Invoke(Nothing)

      ElseIf (length <= Integer.MaxValue) Then

        ' The array is sized from Length and filled from the start of the stream.
        Dim value = CType(Array.CreateInstance(GetType(Byte), length), Byte())
        ' Reading starts at position 0 whatever the caller left, so a stream that was just written
        ' to still gives all of its bytes.
        content.Position = 0
        Dim offset = 0
        ' Read may return fewer bytes than asked for, so the loop keeps reading until the array is
        ' full or Read returns 0 at the end of the stream.
        Do While offset < CInt(length)
          Dim nRead = content.Read(value, offset, CInt(length) - offset)
          If (nRead <= 0) Then Exit Do
          offset += nRead
        Loop
        _setter.Invoke(value)

      Else

        ' Speicherintensiver: Für größere Byte-Arrays als Int32.MaxValue "byte" gibt es kein .NET-Modul.
        ' Dieses Verfahren wird allerdings auch nur auf kleine Content-Bytes angewendet - Binärdaten in Datenbanken etc.
        Using ms As New MemoryStream()
          ' CopyTo starts at the current position; this branch only runs when Length does not fit
          ' into an Int32 array size.
          content.CopyTo(ms)
          _setter.Invoke(ms.ToArray())
        End Using

      End If

      ' StreamLength reports the stream's Length taken at the start, not the number of bytes
      ' actually read.
      Dim response As New ContentStream With
      {
        .ChunkOffset = 0,
        .ChunkPosition = enumChunkPosition.none,
        .Detail = _detail,
        .StreamLength = length,
        .TransferTicket = System.Guid.NewGuid().ToString("N")
      }
      Return response

    End Function

    ''' <summary>
    ''' Calls the getter each time, so the length follows the current content; no content counts as
    ''' 0.
    ''' </summary>
    Protected Friend Overrides Function GetContentStreamLength() As Long

      Dim value = _getter.Invoke()
      Return If(value Is Nothing, 0L, value.Length)

    End Function

  End Class

  Partial Private Class FileResourceProvider

    Inherits ResourceProviderImpl

    Public Sub New(detail As ResourceInfo, storageItem As StorageInfo.StorageItem, userId As String)

      MyBase.New(detail, storageItem, userId)
      
    End Sub

    ''' <summary>
    ''' Only allowed while checked out. Deletes the private working copy and reports the metadata of
    ''' the unchanged main file, or MinValue dates and length 0 when that file does not exist.
    ''' </summary>
    Public Overrides Function CancelCheckOut() As ContentStream

      If (Me.IsPrivateWorkingCopy = PatConstants.enumPrivateWorkingCopy.checkedOut_NonVersionableResource OrElse
          Me.IsPrivateWorkingCopy = PatConstants.enumPrivateWorkingCopy.checkedOut_VersionSeriesId) Then
        Dim pwcPath = GetPrivateWorkingCopyPath()
        Dim path = GetPath()
        Dim creationTimeUtc As DateTime, lastWriteTimeUtc As DateTime, length As Int64
        ' If the copy cannot be deleted, the exception is returned before the state changes, so
        ' the resource stays checked out.
        Try

          ' Private Working Copy löschen
          If (FileExists(pwcPath)) Then
            File.Delete(pwcPath)
          End If

        Catch ex As Exception

          Return ex

        End Try

        ' Metadaten aus vorhandener Datei ermitteln.
        If (FileExists(path)) Then
          With New FileInfo(path)
            creationTimeUtc = .CreationTimeUtc
            lastWriteTimeUtc = .LastWriteTimeUtc
            length = .Length
          End With
        Else
          creationTimeUtc = DateTime.MinValue
          lastWriteTimeUtc = DateTime.MinValue
          length = 0
        End If
        ' Reset only after the copy is gone, so later reads use the main path again.
        Me.IsPrivateWorkingCopy = PatConstants.enumPrivateWorkingCopy.notCheckedOut
        _detail.IsNewDocument = False
        Return New ContentStream With
        {
         .ChunkOffset = 0,
         .ChunkPosition = enumChunkPosition.none,
         .CreationDate = creationTimeUtc,
         .Detail = _detail,
         .LastModificationDate = lastWriteTimeUtc,
         .StreamLength = length,
         .TransferTicket = System.Guid.NewGuid().ToString("N")
        }

      Else

        Return New ContentStream.ContentStreamException("Not checked out.")

      End If

    End Function

    ''' <summary>
    ''' Promotes the private working copy to the checked-in file at the path for _detail.ObjectId.
    ''' path_new is the path for the original object id; when it differs from path_old, ignoring
    ''' case, the file is also moved or renamed.
    ''' </summary>
    Public Overrides Function CheckIn(major As Boolean, Optional checkinComment As String = Nothing) As ContentStream

      If (Me.IsPrivateWorkingCopy = PatConstants.enumPrivateWorkingCopy.checkedOut_NonVersionableResource OrElse
          Me.IsPrivateWorkingCopy = PatConstants.enumPrivateWorkingCopy.checkedOut_VersionSeriesId) Then
        Dim pwcPath = GetPrivateWorkingCopyPath()
        Dim path_old = GetPath(_detail.ObjectId)
        Dim path_new = GetPath()
        ' Both paths are computed before anything is deleted, because the steps below depend on
        ' whether they differ.
        Dim hasChanges = (String.Compare(path_old, path_new, True) <> 0)
        Dim creationTimeUtc As DateTime, lastWriteTimeUtc As DateTime, length As Int64
        Try

          '' Originalpfad löschen, falls die Pfade nicht übereinstimmen.
          If (hasChanges AndAlso File.Exists(path_old)) Then
            ' Clearing path_old first keeps the File.Move calls below from failing because their
            ' target already exists.
            File.Delete(path_old)
          End If

          '' Wenn eine Private Working Copy vorhanden ist, diese kopieren
          If (FileExists(pwcPath)) Then

            Dim pwcFile As New FileInfo(pwcPath)
            ' The existing file is deleted so that path_old is free for the move when both paths
            ' are the same, and its creation time is moved onto the copy so a check-in keeps the
            ' first creation date.
            If (FileExists(path_new)) Then
              With New FileInfo(path_new)
                creationTimeUtc = .CreationTimeUtc
                .Delete()
              End With
              pwcFile.CreationTimeUtc = creationTimeUtc  ' Erstellungszeitpunkt der bisherigen Datei übernehmen
            Else
              creationTimeUtc = pwcFile.CreationTimeUtc
            End If
            lastWriteTimeUtc = pwcFile.LastWriteTimeUtc
            length = pwcFile.Length
            ' The FileInfo reference is dropped before the copy is moved, and the metadata was
            ' read earlier because pwcPath no longer exists after File.Move.
            pwcFile = Nothing

            ' Private Working Copy in hinzuchecken-Speicherpfad umkopieren
            File.Move(pwcPath, path_old)

          ElseIf (FileExists(path_new)) Then

            ' Vorhandene Datei umbenennen
            If (hasChanges) Then
              ' Without a working copy, the existing file is only renamed when the paths differ;
              ' otherwise it stays where it is and its metadata is reported.
              File.Move(path_new, path_old)
            End If
            With New FileInfo(path_old)
              creationTimeUtc = .CreationTimeUtc
              lastWriteTimeUtc = .LastWriteTimeUtc
              length = .Length
            End With

          Else

            ' Keine Metadaten vorhanden
            creationTimeUtc = DateTime.MinValue
            lastWriteTimeUtc = DateTime.MinValue
            length = 0

          End If

        Catch ex As Exception

          ' An exception from any file step is returned and the checkout state is left unchanged,
          ' so the check-in can be repeated.
          Return ex

        End Try

        ' Der Change wurde übernommen.
        Me.IsPrivateWorkingCopy = PatConstants.enumPrivateWorkingCopy.notCheckedOut
        _detail.IsNewDocument = False
        Return New ContentStream With
        {
         .ChunkOffset = 0,
         .ChunkPosition = enumChunkPosition.none,
         .CreationDate = creationTimeUtc,
         .Detail = _detail,
         .LastModificationDate = lastWriteTimeUtc,
         .StreamLength = length,
         .TransferTicket = System.Guid.NewGuid().ToString("N")
        }

      Else

        Return New ContentStream.ContentStreamException("Not checked out.")

      End If

    End Function

    ''' <summary>
    ''' Refuses to overwrite an existing file. Returns Nothing when CheckOut fails, because
    ''' SetContentStream only writes into a checked-out working copy.
    ''' </summary>
    Protected Friend Overrides Function CreateDocumentCore(Optional content As Stream = Nothing) As ContentStream

      If (FileExists(GetPath())) Then
        Return New ContentStream.ContentStreamException("File already exists: " & GetPath())
      ElseIf Not CheckOut() Then
        Return Nothing
      End If

      ' Den Content überspielen
      Return SetContentStream(content)

    End Function

    ''' <summary>
    ''' Chooses which files to delete. Without allVersions, a checked-out version-series detail
    ''' deletes only the working copy, and anything else deletes only the main file. With
    ''' allVersions, a checked-out resource deletes both files and ends the checkout; otherwise it
    ''' deletes the main file if it exists, or else the working copy.
    ''' </summary>
    Public Overrides Function DeleteDocument(Optional allVersions As Boolean = True) As Exception

      Dim hasPwc = IsCheckedOut
      Dim idVersionSeries = (hasPwc AndAlso _detail.IsVersionSeriesId)
      Dim path = GetPath()
      Dim paths As String()
      If (Not allVersions) Then
        If (idVersionSeries) Then
          paths = New String() {GetPrivateWorkingCopyPath()}
        Else
          paths = New String() {path}
        End If
      ElseIf (hasPwc) Then
        paths = New String() {path, GetPrivateWorkingCopyPath()}
        ' The flag is set so DeleteDocuments also resets the checkout state when both files go.
        idVersionSeries = True
      ElseIf (FileExists(path)) Then
        paths = New String() {path}
      Else
        paths = New String() {GetPrivateWorkingCopyPath()}
      End If
      Return DeleteDocuments(idVersionSeries, paths)

    End Function

    ''' <summary>
    ''' Deletes the file for another detail: its working copy when that detail is checked out and is
    ''' a version-series id, otherwise its main file. This only happens after the base delete
    ''' returns no exception.
    ''' </summary>
    Public Overrides Function DeleteDocument(ByRef detail As ResourceInfo) As Exception

      Dim idVersionSeries = (Me.IsPrivateWorkingCopy(detail) AndAlso detail.IsVersionSeriesId)
      Dim path = If(idVersionSeries, GetPrivateWorkingCopyPath(detail), GetPath(detail))
      Return If(MyBase.DeleteDocument(detail), DeleteDocuments(idVersionSeries, path))

    End Function

    ''' <summary>
    ''' Resets the checkout before deleting anything, then deletes the paths in order. It stops at
    ''' the first failure and returns it, so later paths are left in place.
    ''' </summary>
    Private Function DeleteDocuments(isPrivateWorkingCopy As Boolean, ParamArray paths As String()) As Exception

      ' Wenn es sich um eine PrivateWorkingCopy handelt, dann läuft die Ressource nicht mehr.
      If (isPrivateWorkingCopy) Then
        Me.IsPrivateWorkingCopy = PatConstants.enumPrivateWorkingCopy.notCheckedOut
      End If

      For n = 0 To paths.Length - 1
        Dim path = paths(n)
        Try

          If (FileExists(path)) Then
            File.Delete(path)
          End If

        Catch ex As Exception

          Return ex

        End Try
      Next n
      ' Erfolgreich beendet
      Return Nothing

    End Function

    ''' <summary>
    ''' Returns the latest version's metadata with AllVersions filled in. When the resource is
    ''' checked out, entry 0 is the working copy and entry 1 the latest version; otherwise the array
    ''' has a single entry.
    ''' </summary>
    Public Overrides Function GetAllVersions() As ContentStream

      Dim response = GetObject(_detail.Copy(Nothing))
      ' Beide Versionen besorgen (checked out und milestones)
      Dim collection As New Dictionary(Of String, Object) From {{"isVersionSeriesId", False}}
      ' Die nicht ausgecheckten Versionen (LatestVersion) besorgen
      Dim stack As New Stack(Of ResourceInfo)()
      Dim getVersion = Function(r As ResourceInfo) GetObject(r)
      ' The first copy is built while the flag is still False and describes the checked-in
      ' version. The flag is switched to True only for the working-copy entry pushed after it.
      stack.Push(_detail.Copy(collection))
      '' Wenn das Dokument ausgecheckt ist, auch die Private Working Copy berücksichtigen
      If (IsPrivateWorkingCopy <> PatConstants.enumPrivateWorkingCopy.notCheckedOut) Then
        collection("isVersionSeriesId") = True
        stack.Push(_detail.Copy(collection))
      End If
      Dim count = stack.Count
      Dim versions = CType(Array.CreateInstance(GetType(ContentStream), count), ContentStream())
      ' Popping reverses the push order, which puts the working copy first.
      For n = 0 To count - 1
        versions(n) = getVersion(stack.Pop())
      Next n
      response.AllVersions = versions
      Return response

    End Function

    ''' <summary>
    ''' Reads the working copy first when the detail is a version-series id and the resource is
    ''' checked out, otherwise the main file first, and falls back to the other one. The not-found
    ''' error always names the main path.
    ''' </summary>
    Public Overrides Function GetContentStream(Of TStream As Stream)(streamFactory As Func(Of TStream)) As ContentStream

      Dim path = GetPath()
      Dim path1 As String, path2 As String
      If ((Me.IsPrivateWorkingCopy <> PatConstants.enumPrivateWorkingCopy.notCheckedOut) AndAlso
          _detail.IsVersionSeriesId) Then
        path1 = GetPrivateWorkingCopyPath()
        path2 = path
      Else
        path1 = path
        path2 = GetPrivateWorkingCopyPath()
      End If
      If (FileExists(path1)) Then
        Return GetContentStreamCore(streamFactory, path1)
      ElseIf (FileExists(path2)) Then
        Return GetContentStreamCore(streamFactory, path2)
      Else
        Return New FileNotFoundException("File not found: " & path, path)
      End If

    End Function

    Public Overrides Function GetObject() As ContentStream

      Return GetObject(_detail)

    End Function

    ''' <summary>
    ''' Builds a metadata-only result for any detail, using MinValue dates and length 0 when neither
    ''' of its files exists.
    ''' </summary>
    Private Overloads Function GetObject(detail As ResourceInfo) As ContentStream

      Dim info = GetFileInfo(detail)
      Dim response As New ContentStream With
      {
        .ChunkOffset = 0,
        .ChunkPosition = enumChunkPosition.none,
        .CreationDate = If(info Is Nothing, DateTime.MinValue, info.CreationTimeUtc),
        .Detail = detail,
        .LastModificationDate = If(info Is Nothing, DateTime.MinValue, info.LastWriteTimeUtc),
        .StreamLength = If(info Is Nothing, 0L, info.Length),
        .TransferTicket = System.Guid.NewGuid().ToString("N")
      }
      Return response

    End Function

    ''' <summary>
    ''' Looks up a rendition as a file named by streamId in the main file's directory, such as
    ''' "de\Module.resources.dll" from GetRenditions. Exceptions are returned, not thrown.
    ''' </summary>
    Public Overrides Function GetRendition(Of TStream As Stream)(streamId As String, streamFactory As Func(Of TStream)) As ContentStream

      Try

        Dim name = GetPath()
        If (Not String.IsNullOrEmpty(name)) Then
          Dim baseDir = Path.GetDirectoryName(name)
          name = Path.Combine(baseDir, streamId)
          ' A streamId such as "..\other.dll" or an absolute path resolves outside baseDir and is
          ' reported as not found, even if the file exists.
          If (IsInDirectory(baseDir, name) AndAlso FileExists(name)) Then
            Return GetContentStreamCore(streamFactory, name)
          End If
        End If
        Return New FileNotFoundException("Rendition not found for streamId '" & streamId & "'")

      Catch ex As Exception

        Return ex

      End Try

    End Function

    Private Shared Function IsInDirectory(baseDir As String, filePath As String) As Boolean

      ' The trailing separator stops a sibling folder with a longer name from matching. For
      ' example, root "C:\data\" does not prefix "C:\data2\x". An empty baseDir means the current
      ' directory.
      Dim root = Path.GetFullPath(If(String.IsNullOrEmpty(baseDir), ".", baseDir)).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
      Dim fullPath = Path.GetFullPath(filePath)
      Return fullPath.StartsWith(root, StringComparison.OrdinalIgnoreCase)

    End Function

    ''' <summary>
    ''' Adds renditions only for .dll files: each direct subdirectory holding
    ''' "&lt;module&gt;.resources.dll" becomes one rendition named after that subdirectory. For
    ''' other files the plain GetObject result is returned. maxItems and skipCount are not applied.
    ''' </summary>
    Public Overrides Function GetRenditions(renditionFilter As String,
                                            Optional maxItems As Int64? = Nothing,
                                            Optional skipCount As Int64? = Nothing) As ContentStream

      Dim response = GetObject()
      Dim fileName = GetPath()
      If (Not String.IsNullOrEmpty(fileName)) Then

        ' Feststellen, ob es sich um ein .NET-Modul handelt.
        '' E.g: "SpeziesStammdaten.dll" --> "de/SpeziesStammdaten.resources.dll", "en/SpeziesStammdaten.resources.dll", usw...
        Dim fileExt = If(Path.GetExtension(fileName), String.Empty).TrimStart("."c)
        Dim response_renditions = New List(Of ContentStream.Rendition)()
        If (String.Compare(fileExt, "dll", True) = 0) Then

          ' DLL; auf Satelliten-Assemblies prüfen und diese als "rendition" bereitstellen.
          Dim moduleName = Path.GetFileNameWithoutExtension(fileName)
          Dim moduleDir = Path.GetDirectoryName(fileName)
          For Each subDirectory In Directory.GetDirectories(moduleDir)
            ' Only the first match in each subdirectory is used; subdirectories without one are
            ' skipped.
            Dim satAssemblies = Directory.GetFiles(subDirectory, moduleName & ".resources.dll", SearchOption.TopDirectoryOnly)
            Dim satAssembly = If((satAssemblies IsNot Nothing) AndAlso
                                 (satAssemblies.Length <> 0), satAssemblies(0), Nothing)
            If (Not String.IsNullOrEmpty(satAssembly)) Then
              Dim satFileInfo As New FileInfo(satAssembly)
              ' Keeps only the last folder name as the language label, such as "de" out of
              ' "...\bin\de".
              subDirectory = Path.GetFileNameWithoutExtension(subDirectory)
              response_renditions.Add(New ContentStream.Rendition(Path.Combine(subDirectory, satFileInfo.Name),
                                                                  "application/octet-stream",
                                                                  satFileInfo.Length,
                                                                  "Satellite-assembly; language: '" & subDirectory & "'",
                                                                  Nothing))
            End If
          Next subDirectory

          ' Renditions einhängen
          response.Renditions = response_renditions.ToArray()

        End If

      End If
      Return response

    End Function

    ''' <summary>
    ''' Writes content only into the private working copy; the main file changes only at CheckIn. A
    ''' missing resource is first created as an empty file with its directory, then checked out.
    ''' </summary>
    Public Overrides Function SetContentStream(content As Stream) As ContentStream

      '' Falls die Ressource nicht existiert wird sie angelegt.
      If (Not FileExists(GetPath())) Then
        Dim dirPath = Path.GetDirectoryName(GetPath())
        ' DirectoryExists returns 0 for "not available"; 1 and 2 both mean the directory can be
        ' used.
        If (DirectoryExists(dirPath) = 0) Then
          Directory.CreateDirectory(dirPath)
        End If
        ' CheckOut's result is not checked here; the IsPrivateWorkingCopy test below decides
        ' whether anything is written.
        Try
          ' Datei erzeugen und sofort wieder schließen
          Using stream = File.Create(GetPath())
            stream.Close()
          End Using
          '' Auscheckvorgang initieren
          CheckOut()
        Catch ex As Exception
          Return ex
        End Try
      End If

      '' Wenn eine private working copy erzeugt wird, dann muss der Inhalt beim Auschecken übertragen werden.
      If (Me.IsPrivateWorkingCopy <> PatConstants.enumPrivateWorkingCopy.notCheckedOut) Then

        Try
          Dim pwcPath = GetPrivateWorkingCopyPath()
          Dim pwcDir = Path.GetDirectoryName(pwcPath)
          If (DirectoryExists(pwcDir) = 0) Then
            Directory.CreateDirectory(pwcDir)
          End If
          '' Dateistrom auf der Festplatte erzeugen oder Überschreiben
          Dim creationTimeUtc As DateTime
          Dim lastWriteTimeUtc As DateTime
          Dim length As Int64
          ' FileMode.Create truncates an older working copy. A null content leaves it empty,
          ' length 0.
          Using stream = New FileStream(pwcPath, FileMode.Create, FileAccess.Write, FileShare.Write)
            If (content IsNot Nothing) Then
              content.CopyTo(stream)
            End If
            stream.Flush()
            stream.Close()
          End Using
          With New FileInfo(pwcPath)
            creationTimeUtc = .CreationTimeUtc
            lastWriteTimeUtc = .LastWriteTimeUtc
            length = .Length
          End With

          Return New ContentStream With
          {
           .ChunkOffset = 0,
           .ChunkPosition = enumChunkPosition.none,
           .CreationDate = creationTimeUtc,
           .Detail = _detail,
           .LastModificationDate = lastWriteTimeUtc,
           .StreamLength = length,
           .TransferTicket = System.Guid.NewGuid().ToString("N")
          }

        Catch ex As Exception

          Return ex

        End Try

      Else

        ' An existing resource that is not checked out cannot be written.
        Return New ContentStream.ContentStreamException("Not checked out.")

      End If

    End Function

    ''' <summary>
    ''' Returns 1 if the directory exists, 2 if it only became reachable after connecting to its
    ''' network share, and 0 otherwise. FileExists relies on value 2 to re-check only after a new
    ''' connection.
    ''' </summary>
    Private Function DirectoryExists(path As String) As Integer

      If (Directory.Exists(path)) Then
        Return 1
      Else
        ' Pfade auf Netzlaufwerke anmelden.
        Dim regex As New System.Text.RegularExpressions.Regex("(?<RemoteName>[\\\/]{2}[^\\\/]+[\\\/][^\\\/]+)([\\\/](?<Path>.*))?", System.Text.RegularExpressions.RegexOptions.Singleline)
        ' The pattern takes the "\\server\share" prefix of a UNC path. Local paths do not match
        ' and give 0 without any connection attempt.
        Dim match = regex.Match(path)
        Dim name = If(match Is Nothing OrElse Not match.Success, Nothing, match.Groups("RemoteName").Value)
        ' A share that is already reachable while the folder itself is missing also gives 0, so no
        ' connection is made for a folder that simply does not exist.
        If (String.IsNullOrEmpty(name)) OrElse
           (Directory.Exists(name)) Then
          ' Es handelt sich um einen ungültigen Pfad (der Pfad ist kein URL-Pfad); es wird kein Zugriff auf eine Remote Directory initiiert
          Return 0
        End If

        ' Connects with the storage item's firm and this provider's user id; the directory is then
        ' checked again, so a connection alone is not enough.
        If (UserPasswordInfo.Service.Singleton.WNetAddConnection(_storageItem.Firm, path, _userId, "file") = UserPasswordInfo.enumWNetAddConnectionResult.SUCCESS) Then
          Return If(Directory.Exists(path), 2, 0)
        Else
          Return 0
        End If

      End If

    End Function

    ''' <summary>
    ''' Treats null or empty paths as missing. A negative File.Exists is only retried when
    ''' DirectoryExists had to open a network connection (value 2), because a reachable directory
    ''' with no file means the file is missing.
    ''' </summary>
    Private Function FileExists(filePath As String) As Boolean

      If (String.IsNullOrEmpty(filePath)) Then

        Return False

      ElseIf (File.Exists(filePath)) Then

        Return True

      Else

        ' Pfade auf Netzlaufwerke anmelden.
        Select Case DirectoryExists(Path.GetDirectoryName(filePath))
          Case Is > 1
            Return File.Exists(filePath)
          Case Else
            Return False
        End Select

      End If

    End Function

    ''' <summary>
    ''' Copies the whole file into a new MemoryStream or into the stream from streamFactory, and
    ''' returns it as one complete chunk with the file's times and length.
    ''' </summary>
    Private Function GetContentStreamCore(Of TStream As Stream)(streamFactory As Func(Of TStream), path As String) As ContentStream

      Try

        Dim stream As Stream
        Dim creationTimeUtc As DateTime
        Dim lastWriteTimeUtc As DateTime
        Dim length As Int64
        ' Metadata is read before the file is opened; a missing file throws here and comes back as
        ' the returned exception.
        With New FileInfo(path)
          creationTimeUtc = .CreationTimeUtc
          lastWriteTimeUtc = .LastWriteTimeUtc
          length = .Length
        End With
        ' FileShare.ReadWrite lets the file be read while another process has it open for writing.
        Using fs = New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)

          If (streamFactory Is Nothing) Then
            stream = New MemoryStream()
          Else
            stream = streamFactory.Invoke()
          End If
          fs.CopyTo(stream)
          fs.Close()

        End Using
        Return New ContentStream With
        {
        .ChunkOffset = 0,
        .ChunkPosition = enumChunkPosition.complete,
        .Content = stream,
        .CreationDate = creationTimeUtc,
        .Detail = _detail,
        .LastModificationDate = lastWriteTimeUtc,
        .StreamLength = length,
        .TransferTicket = System.Guid.NewGuid().ToString("N")
        }

      Catch ex As Exception

        Return ex

      End Try

    End Function

    ''' <summary>
    ''' Uses the same path order as GetFileInfo, so a checked-out version-series detail reports the
    ''' working copy's length; no file gives 0.
    ''' </summary>
    Protected Friend Overrides Function GetContentStreamLength() As Long

      Dim info = GetFileInfo()
      Return If(info Is Nothing, 0L, info.Length)

    End Function

    Protected Overrides Function GetCredentialsPath() As String

      Return GetPath()

    End Function

    ''' <summary>
    ''' With no paths given, this falls through to the default order in the overload below.
    ''' </summary>
    Private Function GetFileInfo(ParamArray paths As String()) As FileInfo

      Return GetFileInfo(_detail, paths)

    End Function

    ''' <summary>
    ''' Returns the FileInfo of the first given path that exists. With no paths, it tries the
    ''' working copy first when the detail is a checked-out version-series id, and the main path
    ''' first otherwise.
    ''' </summary>
    Private Function GetFileInfo(detail As ResourceInfo, ParamArray paths As String()) As FileInfo

      If (paths IsNot Nothing) AndAlso
            (paths.Length > 0) Then
        For n = 0 To paths.Length - 1
          Dim path = paths(n)
          If (Not String.IsNullOrEmpty(path)) AndAlso
               (FileExists(path)) Then
            Return New FileInfo(path)
          End If
        Next n
        ' Not found
        Return Nothing
      ElseIf (Me.IsPrivateWorkingCopy <> PatConstants.enumPrivateWorkingCopy.notCheckedOut) AndAlso
      (detail.IsVersionSeriesId) Then
        Return GetFileInfo(detail, GetPrivateWorkingCopyPath(detail), GetPath(detail))
      Else
        Return GetFileInfo(detail, GetPath(detail), GetPrivateWorkingCopyPath(detail))
      End If

    End Function

    Private Overloads Function GetPath() As String

      Return GetPath(_detail)

    End Function

    ''' <summary>
    ''' The main file path always comes from OriginalObjectId, while CheckIn moves the file to the
    ''' path for ObjectId.
    ''' </summary>
    Private Overloads Function GetPath(detail As ResourceInfo) As String

      Return GetPath(detail.OriginalObjectId)

    End Function

  End Class
#End Region

End Class
End Namespace
