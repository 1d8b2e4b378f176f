Imports System.IO
Imports System.Text
Imports Lib02.Communication.IO
Imports Lib02.Security
Imports PatConstants
Imports Xunit

''' <summary>
''' The document-storage layer: CreateResourceProvider picks the provider by the storage item's
''' protocol; each provider then runs a document's life (create, content, check-out/in, versions,
''' rename, delete). The outside stores are the stand-ins' folders.
''' </summary>
Public Class ResourceProviderTests

    Private Shared Function Table(name As String, columns As String(), ParamArray rows As Object()()) As DataTable
        Dim dt As New DataTable(name)
        For Each column In columns
            dt.Columns.Add(column)
        Next
        For Each row In rows
            dt.Rows.Add(row)
        Next
        Return dt
    End Function

    ''' <summary>A firm with one storage item of the protocol and the user's credentials for it.</summary>
    Private Shared Function Setup(protocol As String, server As String, drive As String, path As String, Optional login As String = "john") As Tuple(Of StorageInfo.StorageItem, String)
        ResourceProvider.ApplicationType = enumApplicationType.Client
        Dim firm = "F" & Guid.NewGuid().ToString("N")
        Dim stor = Table("STOR", {"PKEY", "BEZEICHNUNG", "LANDOCUMENTS"}, New Object() {"S1", "Archive", "INT"})
        Dim st01 = Table("STORST01", {"REFPKEY", "ID", "PROTOCOL", "SERVER", "DRIVE", "PATH"},
                         New Object() {"S1", "A1", protocol, server, drive, path})
        StorageInfo.Service.Singleton.UpdateStorageInfos(firm, stor, st01, Table("S495", {"PKEY", "BEZEICHNUNG"}))
        Dim ds As New DataSet()
        ds.Tables.Add(Table("USERPSWD", {"PKEY", "BEZEICHNUNG", "PASSWORDHASH", "CNSTPROFILEBER"},
                            New Object() {"jdoe", "John Doe", Nothing, Nothing}))
        ds.Tables.Add(Table("USERPSWDST06", {"REFPKEY", "SERVER", "PROTOCOL", "PATH", "USERNAME", "PASSWORD"},
                            New Object() {"jdoe", server, protocol, If(protocol = "wordPress", Nothing, drive), login, "pw"}))
        UserPasswordInfo.Service.Singleton.UpdateUserPasswordInfos(firm, ds)
        Return Tuple.Create(StorageInfo.Service.Singleton.StorageInfo(firm, "S1").Item("A1"), firm)
    End Function

    Private Shared Function Provider(setupResult As Tuple(Of StorageInfo.StorageItem, String), objectId As String,
                                     Optional reader As Func(Of Byte()) = Nothing, Optional writer As Action(Of Byte()) = Nothing, Optional isNew As Boolean = True,
                                     Optional sessionId As String = "session1") As ResourceProvider
        Dim info As New ResourceInfo(setupResult.Item2, "PO.XDOC", "P1", objectId, Nothing, True, objectId, "INT", "A1", "2024", Nothing, isNew)
        Dim response = ResourceProvider.CreateResourceProvider(sessionId, "jdoe", setupResult.Item1, info, Nothing, reader, writer)
        Assert.Null(response.Failure)
        Return response.Success
    End Function

    Private Shared Function Content(text As String) As Stream
        Return New MemoryStream(Encoding.UTF8.GetBytes(text))
    End Function

    Private Shared Function Read(provider As ResourceProvider) As String
        Dim cs = provider.GetContentStream()
        Assert.Null(cs.Failure)
        If cs.Content Is Nothing Then Return "<no content>"
        cs.Content.Position = 0
        Return New StreamReader(cs.Content).ReadToEnd()
    End Function

    Private Shared Function Message(cs As ContentStream) As String
        Return If(cs.Failure Is Nothing, Nothing, cs.Failure.Message)
    End Function

    Private Shared Function NewRoot() As String
        Dim root = Path.Combine(Path.GetTempPath(), "lib02-rp-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(root)
        Return root
    End Function

    ''' <summary>Check out, a new content, check in, versions, rename and delete on a stored document.</summary>
    Private Shared Sub EditRenameDelete(rp As ResourceProvider, newContent As String, versions As Integer)
        Assert.True(rp.CheckOut())
        Assert.True(rp.IsCheckedOut)
        Assert.Null(Message(rp.SetContentStream(Content(newContent))))
        Assert.Null(Message(rp.CheckIn(True, "edited")))
        Assert.False(rp.IsCheckedOut)
        Assert.Equal(newContent, Read(rp))
        Assert.Equal(versions, rp.GetAllVersions().AllVersions.Length)
        Assert.True(rp.RenameResource("renamed.txt"))
        Assert.Equal(newContent, Read(rp))
        Assert.Null(rp.DeleteDocument(True))
        Assert.NotNull(rp.GetContentStream().Failure)
    End Sub

    <Fact>
    Public Sub FileStoresTheDocumentAndItsWorkingCopyInTheFolder()
        Dim root = NewRoot()
        Dim target = Path.Combine(root, "docs", "2024", "a.txt")
        Dim rp = Provider(Setup("file", Nothing, root, "docs"), "a.txt")
        Assert.Equal("file", rp.Protocol)
        Assert.Null(Message(rp.CreateDocument(Content("first"))))
        ' A new file document starts checked out; its content waits in the working copy.
        Assert.True(rp.IsCheckedOut)
        Assert.Equal(0L, New FileInfo(target).Length)
        Assert.Null(Message(rp.CheckIn(True, "v1")))
        Assert.Equal("first", File.ReadAllText(target))
        ' Checked out, the list holds the working copy and the latest version.
        Assert.True(rp.CheckOut())
        Assert.Equal(2, rp.GetAllVersions().AllVersions.Length)
        Assert.Null(Message(rp.CancelCheckOut()))
        Assert.NotNull(rp.CreateDocument(Content("again")).Failure)
        EditRenameDelete(rp, "second", 1)
        Assert.False(File.Exists(Path.Combine(root, "docs", "2024", "renamed.txt")))
    End Sub

    <Fact>
    Public Sub AwsKeepsTheWorkingCopyApartFromTheBucketsVersions()
        Dim su = Setup("aws", "http://s3-" & Guid.NewGuid().ToString("N") & ".local:9000", "bucket", "docs")
        Dim rp = Provider(su, "a.txt")
        Assert.Null(Message(rp.CreateDocument(Content("first"))))
        Assert.True(rp.IsCheckedOut)
        Assert.Null(Message(rp.CheckIn(True, "v1")))
        Assert.Equal("first", Read(rp))
        ' Another document whose name begins with this one's is none of its versions.
        Dim other = Provider(su, "a.txt.bak")
        Assert.Null(Message(other.CreateDocument(Content("other"))))
        Assert.Null(Message(other.CheckIn(True, "v1")))
        Assert.True(rp.CheckOut())
        ' While checked out the stored version still reads the old content.
        Assert.Null(Message(rp.SetContentStream(Content("draft"))))
        Assert.Null(Message(rp.CancelCheckOut()))
        Assert.Equal("first", Read(rp))
        ' The bucket keeps each checked-in content as a version of its own.
        EditRenameDelete(rp, "second", 2)
        Assert.Equal("other", Read(other))
    End Sub

    <Fact>
    Public Sub AwsListsTheWorkingCopyAsTheNewestVersionInTheSessionsTimeZone()
        Dim zone = TimeZoneInfo.CreateCustomTimeZone("UTC+05", TimeSpan.FromHours(5), "UTC+05", "UTC+05")
        Dim session = SessionManager.CreateSession("F1", "jdoe", "profile", "", enumCompressionMode.none, enumCryptoMode.none,
                                                   enumDataRepresentationMode.Binary, zone.ToSerializedString(), "", 1, Nothing)
        Try
            Dim rp = Provider(Setup("aws", "http://s3-" & Guid.NewGuid().ToString("N") & ".local:9000", "bucket", "docs"), "a.txt", sessionId:=session.SessionId)
            Assert.Null(Message(rp.CreateDocument(Content("first"))))
            Assert.Null(Message(rp.CheckIn(True, "v1")))
            Assert.True(rp.CheckOut())
            Assert.Null(Message(rp.SetContentStream(Content("draft"))))
            ' Every date, the working copy's too, is given in the session's zone; the working copy is the newest.
            Dim now = TimeZoneInfo.ConvertTimeFromUtc(DateTime.UtcNow, zone)
            Dim all = rp.GetAllVersions()
            Assert.All(all.AllVersions, Sub(v) Assert.InRange(v.LastModificationDate, now.AddMinutes(-1), now))
            Assert.Contains("@", all.AllVersions(0).Detail.ObjectId)
            Assert.Equal(all.AllVersions(0).LastModificationDate, all.LastModificationDate)
        Finally
            SessionManager.RemoveSessionSetting(session.SessionId)
        End Try
    End Sub

    <Fact>
    Public Sub CmisCreatesAMajorVersionAndRollsANewDocumentBackOnCheckOut()
        Dim su = Setup("cmis", New Uri(Path.Combine(NewRoot(), "repo")).AbsoluteUri, "repo", Nothing)
        Dim rp = Provider(su, "a.txt")
        Assert.Null(Message(rp.CreateDocument(Content("first"))))
        ' The repository stores a new document as a checked-in major version at once.
        Assert.False(rp.IsCheckedOut)
        Assert.Equal("Not checked out.", Message(rp.CheckIn(True, "v1")))
        Assert.Equal("first", Read(rp))
        ' The stored document, opened again, is edited through its version series.
        Dim stored = Provider(su, rp.Detail.ObjectId, isNew:=False)
        Assert.Equal("first", Read(stored))
        EditRenameDelete(stored, "second", 2)
        ' The provider that created a document does not check it out: it removes the new document.
        Dim fresh = Provider(su, "b.txt")
        Assert.Null(Message(fresh.CreateDocument(Content("b"))))
        Dim freshId = fresh.Detail.ObjectId
        Assert.False(fresh.CheckOut())
        Assert.NotNull(Provider(su, freshId, isNew:=False).GetContentStream().Failure)
    End Sub

    <Fact>
    Public Sub CmisSetContentStreamCreatesAMissingDocumentAsAWorkingCopyWithTheContent()
        Dim su = Setup("cmis", New Uri(Path.Combine(NewRoot(), "repo")).AbsoluteUri, "repo", Nothing)
        Dim rp = Provider(su, "c.txt")
        ' The document does not exist yet: it is created checked out, so the content is written.
        Assert.Null(Message(rp.SetContentStream(Content("c"))))
        ' A stream that cannot seek, as from the network, has no Length; it is written all the same.
        Dim written = rp.SetContentStream(New UnseekableStream(Encoding.UTF8.GetBytes("net")))
        Assert.Null(Message(written))
        Assert.Equal(3L, written.StreamLength)
    End Sub

    Private Class UnseekableStream
        Inherits MemoryStream
        Public Sub New(bytes As Byte())
            MyBase.New(bytes)
        End Sub
        Public Overrides ReadOnly Property CanSeek As Boolean
            Get
                Return False
            End Get
        End Property
        Public Overrides ReadOnly Property Length As Long
            Get
                Throw New NotSupportedException()
            End Get
        End Property
    End Class

    Private Shared Function ReadPost(provider As ResourceProvider) As String
        Dim cs = provider.GetContentStream()
        Assert.Null(cs.Failure)
        Return DirectCast(Lib04.WordPress.WordPressEntities.Deserialize(cs.Content), Lib04.WordPress.WordPressEntities.Post).Content
    End Function

    <Fact>
    Public Sub WordPressKeepsAPostAndItsWorkingCopyOnTheSite()
        Dim su = Setup("wordPress", "wp-" & Guid.NewGuid().ToString("N") & ".local", Nothing, Nothing)
        Dim rp = Provider(su, "a.txt")
        ' Without a post in the stream a draft letter is created, as the user's working copy.
        Assert.Null(Message(rp.CreateDocument()))
        Assert.True(rp.IsCheckedOut)
        Dim id = rp.Detail.OriginalObjectId
        ' Opened again, the document finds its working copy on the site; check-in makes the post of it.
        Dim stored = Provider(su, id, isNew:=False)
        Assert.Equal("NewContent", ReadPost(stored))
        Assert.Null(Message(stored.CheckIn(True, "v1")))
        Assert.False(stored.IsCheckedOut)
        Assert.Equal("NewContent", ReadPost(stored))
        Assert.True(stored.CheckOut())
        ' Another login does not take the working copy for its own and cannot check the post out.
        Dim other = Provider(Setup("wordPress", su.Item1.ServerName, Nothing, Nothing, login:="jane"), id, isNew:=False)
        Assert.False(other.IsCheckedOut)
        Assert.Equal("Not checked out by you.", other.QualifiedCheckOut().Failure.Message)
        ' Only a serialized post is taken.
        Assert.Equal("Unsupported stream.", Message(stored.SetContentStream(Content("plain"))))
        Dim edited As New Lib04.WordPress.WordPressEntities.Post(id, "Letter", "Title2", "second", Lib04.WordPress.WordPressEntities.enumStatus.Draft,
                                                                 keyReferences:=New Dictionary(Of String, String) From {{"ADRS", "A1"}})
        Assert.Null(Message(stored.SetContentStream(edited.Serialize())))
        ' Checked out, the version series reads the working copy; the list holds it and the post.
        Assert.Equal("second", ReadPost(stored))
        Assert.Equal(2, stored.GetAllVersions().AllVersions.Length)
        Assert.Null(Message(stored.CancelCheckOut()))
        Assert.Equal("NewContent", ReadPost(stored))
        Assert.True(stored.CheckOut())
        Assert.Null(Message(stored.SetContentStream(edited.Serialize())))
        Assert.Null(Message(stored.CheckIn(True, "v2")))
        Assert.Equal("second", ReadPost(stored))
        Assert.Single(stored.GetAllVersions().AllVersions)
        ' A post has no file name to change.
        Assert.False(stored.RenameResource("renamed.txt"))
        Assert.Null(stored.DeleteDocument(True))
        Assert.Null(stored.GetContentStream().Content)
    End Sub

    <Fact>
    Public Sub DbObjHandsTheContentToTheCallersDelegates()
        Dim db As Byte() = Nothing
        Dim rp = Provider(Setup("dbObj", Nothing, Nothing, Nothing), "a.txt", Function() db, Sub(b) db = b)
        Assert.Null(Message(rp.CreateDocument(Content("first"))))
        Assert.Equal("first", Encoding.UTF8.GetString(db))
        Assert.True(rp.CheckOut())
        Assert.Null(Message(rp.SetContentStream(Content("second"))))
        Assert.Null(Message(rp.CheckIn(True, "v2")))
        Assert.Equal("second", Read(rp))
        Assert.Single(rp.GetAllVersions().AllVersions)
        ' The record's content has no name of its own to change.
        Assert.False(rp.RenameResource("renamed.txt"))
        Assert.Null(rp.DeleteDocument(True))
        Assert.Equal(0L, rp.GetContentStream().StreamLength)
        ' Without a writer the content cannot be stored.
        Assert.False(Provider(Setup("dbObj", Nothing, Nothing, Nothing), "a.txt", Function() db).CanWrite())
    End Sub

    <Fact>
    Public Sub DbObjStoresTheWholeContentOfAStreamLeftAtItsEnd()
        Dim db As Byte() = Nothing
        Dim rp = Provider(Setup("dbObj", Nothing, Nothing, Nothing), "a.txt", Function() db, Sub(b) db = b)
        Dim written As New MemoryStream()
        written.Write(Encoding.UTF8.GetBytes("third"), 0, 5)
        Assert.Null(Message(rp.SetContentStream(written)))
        Assert.Equal("third", Encoding.UTF8.GetString(db))
    End Sub

    <Fact>
    Public Sub ASynopsisWithoutContextReadsAsAnXdocEntry()
        Dim info As New ResourceInfo("F1", "{PKey: 42}{RESN: a.txt}")
        Assert.Equal("PO.XDOC", info.Context)
        Assert.Equal("42", info.PKey)
        Assert.Equal("a.txt", info.ObjectId)
    End Sub

    <Fact>
    Public Sub AnUnknownProtocolGivesTheUnavailableProvider()
        Dim rp = Provider(Setup("gopher", "srv", "D", Nothing), "a.txt")
        Assert.False(rp.CanRead())
        Assert.False(rp.CheckOut())
        Assert.Equal("Unable to create new document.", Message(rp.CreateDocument(Content("x"))))
        Assert.Equal(0L, rp.GetContentStream().StreamLength)
    End Sub

End Class
