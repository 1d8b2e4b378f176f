' Reads a ZIP archive from a file or stream and turns its entries into a folder tree, which is
' then used to build a nested hash record. The nested ZipFile class drives the platform's internal
' ZIP reader through reflection. It wraps each raw entry in a ZipItem and, on first request,
' groups file entries into ZipFolder nodes rebuilt from the slashes in their paths. The outer
' class owns the loaded stream and archive: Load closes any earlier archive, LoadStream opens the
' new one, and Close releases both. GetMD5DoVeHash walks the cached folder tree recursively,
' hashing the whole archive at the root and each file entry's stream below it.
Imports System.IO
Imports System.IO.Packaging
Imports System.Reflection
Imports MELVANIA.Diagnostics.Logging
Imports PO6DoVeHash

Namespace Utils.FileType
    Friend Class [ZIP]
        Inherits MELVANIA.Documents.Utils.FileType.TypeBase
        Implements IDisposable

        ''' <summary>
        ''' Thin wrapper over the reflected archive object; every member below reaches the real
        ''' reader only through reflection on the object held in external.
        ''' </summary>
        Private Class ZipFile
            Implements IDisposable

            Public Enum DeflateOptionEnum
                Normal
                Maximum
                Fast
                SuperFast
            End Enum

            Public Enum CompressionMethodEnum
                Stored
                Deflated
            End Enum

            ''' <summary>
            ''' The archive instance returned by the reflected OpenOnFile or OpenOnStream; it is
            ''' disposed together with this wrapper.
            ''' </summary>
            Private external As Object

            ''' <summary>
            ''' Private so that instances come only from OpenOnFile or OpenOnStream, which always
            ''' set external.
            ''' </summary>
            Private Sub New()
            End Sub

            Friend Shared Function OpenOnFile(path As String, Optional mode As FileMode = FileMode.Open, Optional access As FileAccess = FileAccess.Read, Optional share As FileShare = FileShare.Read, Optional streaming As Boolean = False) As MELVANIA.Documents.Utils.FileType.ZIP.ZipFile
                ' The archive reader is found by name in the assembly that holds Package and
                ' called by reflection. The argument array must match its parameter order: path,
                ' mode, access, share, streaming. Where WindowsBase lacks it (Mono), ZipArchiveReader
                ' offers the same members.
                Dim zipArchiveMethod = If(GetType(Package).Assembly.GetType("MS.Internal.IO.Zip.ZipArchive"), GetType(ZipArchiveReader)).GetMethod("OpenOnFile", BindingFlags.[Static] Or BindingFlags.[Public] Or BindingFlags.NonPublic)
                Dim tmp As MELVANIA.Documents.Utils.FileType.ZIP.ZipFile = New MELVANIA.Documents.Utils.FileType.ZIP.ZipFile()
                tmp.external = zipArchiveMethod.Invoke(Nothing, {path, mode, access, share, streaming})
                Return tmp
            End Function

            ''' <summary>
            ''' Same lookup as OpenOnFile, but the reflected method takes no share argument, so the
            ''' array is stream, mode, access, streaming.
            ''' </summary>
            Friend Shared Function OpenOnStream(stream As System.IO.Stream, Optional mode As FileMode = FileMode.OpenOrCreate, Optional access As FileAccess = FileAccess.Read, Optional streaming As Boolean = False) As MELVANIA.Documents.Utils.FileType.ZIP.ZipFile
                Dim zipArchiveMethod = If(GetType(Package).Assembly.GetType("MS.Internal.IO.Zip.ZipArchive"), GetType(ZipArchiveReader)).GetMethod("OpenOnStream", BindingFlags.[Static] Or BindingFlags.[Public] Or BindingFlags.NonPublic)
                Return New MELVANIA.Documents.Utils.FileType.ZIP.ZipFile() With {
                    .external = zipArchiveMethod.Invoke(Nothing, {stream, mode, access, streaming})
                }
            End Function

            ''' <summary>
            ''' Drops the cached folder tree before disposing the underlying archive, so no
            ''' ZipFolder keeps entries of a closed archive reachable through this wrapper.
            ''' </summary>
            Public Sub Dispose() Implements IDisposable.Dispose
                If _orderedItems IsNot Nothing Then
                    _orderedItems.Folder.Clear()
                    _orderedItems.Files.Clear()
                    _orderedItems = Nothing
                End If

                If _orderedItems IsNot Nothing Then
                    _orderedItems.Folder.Clear()
                    _orderedItems.Files.Clear()
                    _orderedItems = Nothing
                End If

                CType(external, IDisposable).Dispose()
            End Sub

            ''' <summary>
            ''' Cache filled on first read of Items; later reads return the same list, so entries
            ''' added to the archive afterwards are not seen.
            ''' </summary>
            Private _items As List(Of ZipItem)
            Public ReadOnly Property Items As List(Of MELVANIA.Documents.Utils.FileType.ZIP.ZipFile.ZipItem)
                Get
                    If _items Is Nothing Then
                        ' GetFiles is called by name on whatever type external turned out to be,
                        ' and its result is walked only as a plain IEnumerable.
                        Dim lst = TryCast(external.[GetType]().GetMethod("GetFiles", BindingFlags.Instance Or BindingFlags.[Public] Or BindingFlags.NonPublic).Invoke(external, Nothing), IEnumerable)
                        _items = New List(Of MELVANIA.Documents.Utils.FileType.ZIP.ZipFile.ZipItem)()

                        For Each entry In lst
                            _items.Add(New MELVANIA.Documents.Utils.FileType.ZIP.ZipFile.ZipItem() With {
                                .zipObject = entry
                            })
                        Next

                        ' Sorting by full entry path keeps Items, and so the file order in every
                        ' folder, stable between runs, for example "a/b/c.txt" before "a/d.txt".
                        _items = _items.OrderBy(Function(itm) itm.Name).ToList()
                    End If

                    Return _items
                End Get
            End Property

            ''' <summary>
            ''' Built lazily by OrderedItems and cleared by Dispose; the root is a ZipFolder with an
            ''' empty name.
            ''' </summary>
            Private _orderedItems As ZipFolder = Nothing
            Public ReadOnly Property OrderedItems As ZipFolder
                Get
                    If _orderedItems Is Nothing Then
                        Dim lstZIPItemsOrg = Me.Items()
                        ' Directory entries are dropped and folders are rebuilt from file paths
                        ' instead, so a directory that holds no file does not appear in the tree.
                        Dim lstZIPItems = lstZIPItemsOrg.Where(Function(itm) Not itm.FolderFlag).ToList()
                        Dim lstZIPFolder = ExtractFolderFromFilePaths(lstZIPItems)
                        _orderedItems = New ZipFolder()

                        ' With no slash in any name, the archive is flat and every file sits
                        ' directly in the root.
                        If lstZIPFolder.Count = 0 Then
                            _orderedItems.Files.AddRange(lstZIPItems)
                        Else
                            ' Each folder first receives its direct files; files of rank 0 then go
                            ' to the root, and only rank-1 folders are attached, with deeper ones
                            ' nested by SortFolder.
                            lstZIPFolder.ForEach(Sub(item) item.Files = ExtractFiles(item, lstZIPItems))
                            _orderedItems.Files.AddRange(lstZIPItems.Where(Function(itm) itm.Rank = 0))
                            _orderedItems.Folder.AddRange(SortFolder(lstZIPFolder))
                        End If
                    End If

                    Return _orderedItems
                End Get
            End Property

            ''' <summary>
            ''' Builds one ZipFolder for every directory prefix of every file path, with a trailing
            ''' slash. Example: "a/b/c.txt", "a/d.txt" and "e.txt" give the paths "a/b" and "a",
            ''' producing "a/" and "a/b/" once each; "e.txt" adds nothing.
            ''' </summary>
            Private Function ExtractFolderFromFilePaths(zipFiles As List(Of ZipItem)) As List(Of ZIP.ZipFile.ZipFolder)
                Dim folders = New List(Of MELVANIA.Documents.Utils.FileType.ZIP.ZipFile.ZipFolder)()
                Dim lst = From itm In zipFiles Where itm.Name.Contains("/"c) Select itm.Name.Substring(0, itm.Name.LastIndexOf("/"c))
                Dim folderPaths = lst.Distinct().ToList()

                For Each itm In folderPaths
                    Dim parts = itm.Split({"/"c}).ToList()
                    Dim name As New System.Text.StringBuilder()

                    For i = 0 To parts.Count - 1
                        name.Append(parts(i) & "/"c)
                        ' A linear search per prefix keeps each folder name unique even when
                        ' several files share a parent.
                        If Not folders.Exists(Function(itm1) itm1.Name = name.ToString()) Then
                            folders.Add(New ZipFolder() With {._name = name.ToString()})
                        End If
                    Next
                Next

                Return folders
            End Function

            ''' <summary>
            ''' Recursively nests folders by rank, beginning at rank 1. For "a/" it takes every
            ''' longer name that starts with "a/" and has a higher rank, such as "a/b/" and
            ''' "a/b/c/", and recurses with rank 2, where only "a/b/" is kept at that level. Each
            ''' folder's Folder list is replaced by this result.
            ''' </summary>
            Private Function SortFolder(items As List(Of ZipFolder), Optional rank As Integer = 1) As List(Of ZipFolder)
                Dim result As New List(Of ZipFolder)

                If items IsNot Nothing AndAlso items.Count > 0 Then
                    For Each item In items.Where(Function(itm) itm.Rank = rank).ToList()
                        Dim compareString As String = item.Name
                        Dim nameLength As Integer = compareString.Length
                        item.Folder = SortFolder(items.Where(Function(itm) itm.Name.Length > nameLength AndAlso itm.Name.StartsWith(compareString) AndAlso itm.Rank > rank).ToList(), rank + 1)
                        result.Add(item)
                    Next
                End If

                Return result
            End Function

            ''' <summary>
            ''' Returns the files lying directly in parent. With parent "a/", "a/d.txt" leaves
            ''' "d.txt", which has no slash and is kept, while "a/b/c.txt" leaves "b/c.txt" and is
            ''' skipped.
            ''' </summary>
            Private Function ExtractFiles(parent As ZipFolder, items As List(Of ZipItem)) As List(Of ZipItem)
                Dim result As List(Of ZipItem) = New List(Of ZipItem)()
                Dim len As Integer = parent.Name.Length
                Dim lst = items.Where(Function(itm) itm.Name.StartsWith(parent.Name) AndAlso itm.Name.Length > len).ToList()

                For Each itm In lst
                    Dim name As String = itm.Name.Substring(len)
                    Dim parts = name.Count(Function(ch) ch = "/"c)

                    If parts = 0 Then
                        result.Add(itm)
                    End If
                Next

                Return result
            End Function

            Partial Public Class ZipItem
                ''' <summary>
                ''' The raw entry object from the reflected reader; it is Nothing for folders built
                ''' from paths.
                ''' </summary>
                Protected Friend zipObject As Object
                ''' <summary>
                ''' -1 means the rank has not been computed yet.
                ''' </summary>
                Friend _rank As Integer = -1

                Friend Sub New()
                End Sub

                ''' <summary>
                ''' Reads a property by name from the raw entry, public or not; gives Nothing when
                ''' no entry is attached.
                ''' </summary>
                Private Function GetProperty(name As String) As Object
                    Return If(zipObject Is Nothing, Nothing, zipObject.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.[Public] Or BindingFlags.NonPublic).GetValue(zipObject, Nothing))
                End Function

                Public Overrides Function ToString() As String
                    Return Name
                End Function

                Friend Overridable ReadOnly Property Name As String
                    Get
                        Return DirectCast(GetProperty("Name"), String)
                    End Get
                End Property

                ''' <summary>
                ''' Any exception from Path.GetExtension on an unusual entry name is turned into an
                ''' empty extension rather than stopping the caller.
                ''' </summary>
                Friend Overridable ReadOnly Property Extension As String
                    Get
                        Try
                            Return System.IO.Path.GetExtension(DirectCast(GetProperty("Name"), String))
                        Catch ex As Exception
                            Return String.Empty
                        End Try
                    End Get
                End Property

                Friend ReadOnly Property FolderFlag As Boolean
                    Get
                        ' CBool turns Nothing into False, so an item without a raw entry counts as
                        ' a file here.
                        Return CBool(GetProperty("FolderFlag"))
                    End Get
                End Property

                ''' <summary>
                ''' Forwards mode and access to the entry's own GetStream; gives Nothing when that
                ''' method cannot be found.
                ''' </summary>
                Friend Function GetStream(Optional mode As FileMode = FileMode.Open, Optional access As FileAccess = FileAccess.Read) As System.IO.Stream
                    Dim getStreamMethod As System.Reflection.MethodInfo = zipObject.[GetType]().GetMethod("GetStream", BindingFlags.Instance Or BindingFlags.[Public] Or BindingFlags.NonPublic)
                    Return If(getStreamMethod IsNot Nothing AndAlso zipObject IsNot Nothing, CType(getStreamMethod.Invoke(zipObject, {mode, access}), System.IO.Stream), Nothing)
                End Function
            End Class

            ''' <summary>
            ''' A directory node; its name is the full path with a trailing slash, and it holds
            ''' direct subfolders in Folder and direct files in Files.
            ''' </summary>
            Friend Class ZipFolder
                Inherits ZipItem

                Public Sub New()
                    Me._name = String.Empty
                    Me.Folder = New List(Of ZIP.ZipFile.ZipFolder)()
                    Me.Files = New List(Of ZIP.ZipFile.ZipItem)()
                End Sub

                Friend Sub New(obj As Object)
                    MyBase.New(obj)
                    Me._name = String.Empty
                    Me.Folder = New List(Of ZIP.ZipFile.ZipFolder)()
                    Me.Files = New List(Of ZIP.ZipFile.ZipItem)()
                End Sub

                Friend _name As String
                ''' <summary>
                ''' A null name becomes empty, so the root folder reads as "". The rank is the
                ''' number of slashes, counted on the first read and then cached: "a/b/" gives 2,
                ''' and changing _name afterwards keeps the old rank.
                ''' </summary>
                Friend Overrides ReadOnly Property Name As String
                    Get
                        If String.IsNullOrEmpty(_name) Then
                            _name = String.Empty
                        End If

                        If _rank = -1 Then
                            _rank = _name.Count(Function(ch) ch = "/"c)
                        End If

                        Return _name
                    End Get
                End Property

                Friend Property Folder As List(Of ZIP.ZipFile.ZipFolder)
                Friend Property Files As List(Of ZIP.ZipFile.ZipItem)
            End Class

        End Class

        Private disposedValue As Boolean

        ''' <summary>
        ''' disposedValue ensures that Close runs at most once through Dispose; after disposal the
        ''' stream is treated as not owned.
        ''' </summary>
        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                    Me.Close()
                    Me._freeStreamOnClose = False
                End If
            End If

            Me.disposedValue = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Me.Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

        ''' <summary>
        ''' Loads immediately from a path; the parameterless constructor leaves the instance empty
        ''' until Load is called.
        ''' </summary>
        Public Sub New(fp As String)
            Load(fp)
        End Sub

        Public Sub New(fs As System.IO.Stream)
            Load(fs)
        End Sub

        Public Sub New()

        End Sub

        Friend Shared ReadOnly Property Extension As String
            Get
                ' Taken from the shared file-type mapping, so the extension lives in one place for
                ' the whole program.
                Return MELVANIA.Documents.Mapping.FileTypes.Types.GetFileTypeItem(MELVANIA.Documents.Mapping.FileTypes.FileType.ZIP).Extension
            End Get
        End Property

        Friend Overrides ReadOnly Property Extensions As IEnumerable(Of String)
            Get
                ' Wraps the single mapped extension in a read-only collection, so callers cannot
                ' change it.
                Return New System.Collections.ObjectModel.ReadOnlyCollection(Of String)(New String() {Extension})
            End Get
        End Property

        Friend Overrides ReadOnly Property ExtensionDefault As String
            Get
                Return Extension
            End Get
        End Property

        <TALDENOThreadSafe("MSC")>
        Private Shared _mimeTypes As IEnumerable(Of String) = Nothing
        Friend Overrides ReadOnly Property MimeTypes As IEnumerable(Of String)
            Get
                ' Filled lazily on first access and shared by all instances.
                If _mimeTypes Is Nothing Then
                    InitMimeTypes()
                End If

                Return _mimeTypes
            End Get
        End Property

        Private Sub InitMimeTypes()
            _mimeTypes = {
                "application/zip",
                "application/x-zip",
                "application/x-zip-compressed",
                "application/x-compress",
                "application/x-compressed",
                "multipart/x-zip"
            }
        End Sub

        Private _zipArchive As ZIP.ZipFile = Nothing
        Private _zipStream As System.IO.Stream = Nothing
        ''' <summary>
        ''' True only when Load(path) opened the stream itself, so Close disposes only streams this
        ''' class owns; streams passed in by callers are left open.
        ''' </summary>
        Private _freeStreamOnClose As Boolean
        ''' <summary>
        ''' File name without extension, set only by Load(path); it becomes the root name in the
        ''' hash record.
        ''' </summary>
        Private _zipName As String = String.Empty

        Public Sub Load(fp As String)
            ' The file is read before Close runs, so if reading fails, any archive already loaded
            ' stays in place.
            Dim fs = MELVANIA.IO.File.ReadFile(fp)
            Me.Close()
            Me._freeStreamOnClose = True
            ' For example, "C:\data\report.zip" gives "report".
            Me._zipName = System.IO.Path.GetFileNameWithoutExtension(fp)
            Me.LoadStream(fs)
        End Sub

        Public Sub Load(fs As System.IO.Stream)
            ' Close also clears _zipName, so an archive loaded from a caller's stream has an empty
            ' root name.
            Me.Close()
            Me._freeStreamOnClose = False
            Me.LoadStream(fs)
        End Sub

        ''' <summary>
        ''' The stream is kept even when it is Nothing or empty; in that case no archive is opened,
        ''' and GetMD5DoVeHash later returns an empty record.
        ''' </summary>
        Private Sub LoadStream(fs As System.IO.Stream)
            Me._zipStream = fs

            If Me._zipStream IsNot Nothing AndAlso Me._zipStream.Length > 0 Then
                ' Rewinding lets a stream that has already been read or written be opened from the
                ' start; reading Length and setting Position both need a seekable stream.
                If Me._zipStream.Position <> 0 Then
                    Me._zipStream.Position = 0
                End If

                ' FileMode.Open overrides the OpenOrCreate default, so an existing archive is read
                ' and none is created.
                Me._zipArchive = ZIP.ZipFile.OpenOnStream(Me._zipStream, FileMode.Open)
            End If
        End Sub

        ''' <summary>
        ''' Each field is reset to Nothing or empty, so Close can be called several times and before
        ''' any Load.
        ''' </summary>
        Public Sub Close()
            If Not String.IsNullOrWhiteSpace(Me._zipName) Then
                Me._zipName = String.Empty
            End If

            If Me._zipStream IsNot Nothing Then
                If Me._freeStreamOnClose Then
                    Me._zipStream.Dispose()
                End If

                Me._zipStream = Nothing
            End If

            If Me._zipArchive IsNot Nothing Then
                Me._zipArchive.Dispose()
                Me._zipArchive = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Returns an empty DoVeHash when nothing is loaded; if walking or hashing fails, the
        ''' exception is logged and an empty record is returned as well.
        ''' </summary>
        Public Function GetMD5DoVeHash() As PO6DoVeHash.DoVeHash
            Dim dvHash As New PO6DoVeHash.DoVeHash()

            If Me._zipArchive IsNot Nothing Then
                Try
                    dvHash = GetMD5DoVeHash(Me._zipArchive.OrderedItems)
                Catch ex As Exception
                    Logger.Log(ex)
                End Try
            End If

            Return dvHash
        End Function

        ''' <summary>
        ''' Recursive: each folder yields one record whose Items hold first its subfolders' records,
        ''' in SortFolder order, and then one record per direct file, in name order.
        ''' </summary>
        Private Function GetMD5DoVeHash(zipFolder As ZIP.ZipFile.ZipFolder) As PO6DoVeHash.DoVeHash
            Dim dvHash As New PO6DoVeHash.DoVeHash()

            If zipFolder IsNot Nothing Then
                ' The rank-0 branch is the root and describes the archive itself: its hash covers
                ' the whole ZIP stream, and its name comes from the loaded file.
                If zipFolder.Rank = 0 Then
                    dvHash.HashValue = MELVANIA.Security.Cryptography.MD5.ComputeHash(Me._zipStream)
                    dvHash.FileNameBase = Me._zipName
                    dvHash.FileNameExt = Utils.FileType.ZIP.Extension
                Else
                    ' Subfolders carry only their full path, such as "a/b/", and no hash of their
                    ' own.
                    dvHash.FileNameBase = zipFolder.Name
                End If

                For Each subFolder In zipFolder.Folder
                    dvHash.Items.Add(GetMD5DoVeHash(subFolder))
                Next

                For Each fileItem In zipFolder.Files
                    ' The MIME type is chosen from the entry's extension and passed with the
                    ' entry's stream to the hashing helper.
                    Dim mimetype = MELVANIA.Documents.Mapping.FileTypes.Types.GetMimeTypeByExtension(fileItem.Extension)

                    ' The Using block disposes each entry stream right after hashing, so only one
                    ' entry stream is open at a time.
                    Using fs = fileItem.GetStream()
                        Dim itmHash = Cryptography.GetMD5DoVeHash(fs, mimetype)
                        ' Only the last path segment is kept, so "a/b/c.txt" is recorded with the
                        ' base "c" and the extension ".txt".
                        itmHash.FileNameBase = System.IO.Path.GetFileNameWithoutExtension(fileItem.Name)
                        itmHash.FileNameExt = System.IO.Path.GetExtension(fileItem.Name)
                        dvHash.Items.Add(itmHash)
                    End Using
                Next
            End If

            Return dvHash
        End Function
    End Class
End Namespace
