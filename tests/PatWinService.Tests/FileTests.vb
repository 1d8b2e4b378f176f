Imports System.IO
Imports Lib02.Communication
Imports Lib02.Communication.IO
Imports Lib02.Security
Imports Xunit

<Collection("PatWinService")>
Public Class FileTests

  Private ReadOnly _server As ServerFixture

  Public Sub New(server As ServerFixture)
    _server = server
  End Sub

  <Fact>
  Public Sub ServerFileContentGoesUpAndDownInChunks()
    If BaseSecuritySetting.AppSecuritySetting Is Nothing Then BaseSecuritySetting.AppSecuritySetting = New SecuritySetting()
    Dim connection = ServerConnectionWCF.Shared.OpenConnection(New Identity(ServerFixture.Firm, ServerFixture.User, ServerFixture.Password), _server.Url, New SecuritySetting(), "de-DE", Nothing)
    Try
      Dim content(150000 - 1) As Byte
      Dim random As New Random(7)
      random.NextBytes(content)
      Assert.True(content.Length > 2 * connection.GetMaxChunkSize())

      Dim uploaded = connection.File.SetContentStream(ObjectTypeId.Template, "letter.bin", New MemoryStream(content))
      Assert.Null(uploaded.Failure)
      Assert.Equal(content.Length, uploaded.StreamLength)

      Dim downloaded = connection.File.GetContentStream(Of MemoryStream)(ObjectTypeId.Template, "letter.bin", Nothing)
      Assert.Null(downloaded.Failure)
      Assert.Equal(content, downloaded.ContentToMemoryStream().ToArray())

      Assert.Null(connection.File.Delete(ObjectTypeId.Template, "letter.bin"))
      Assert.NotNull(connection.File.GetContentStream(Of MemoryStream)(ObjectTypeId.Template, "letter.bin", Nothing).Failure)
    Finally
      connection.CloseConnection()
    End Try
  End Sub

  <Fact>
  Public Sub AnExternalResourceIsUploadedAndDownloadedInParts()
    If BaseSecuritySetting.AppSecuritySetting Is Nothing Then BaseSecuritySetting.AppSecuritySetting = New SecuritySetting()
    Dim connection = ServerConnectionWCF.Shared.OpenConnection(New Identity(ServerFixture.Firm, ServerFixture.User, ServerFixture.Password), _server.Url, New SecuritySetting(), "de-DE", Nothing)
    Dim folder = Path.Combine(_server.DataFolder, "client")
    Directory.CreateDirectory(folder)
    Try
      Dim content(100000 - 1) As Byte
      Call New Random(11).NextBytes(content)
      Dim source = Path.Combine(folder, "scan.bin")
      File.WriteAllBytes(source, content)
      Dim resource As New DataSet()
      resource.Tables.Add("XDOC").Columns.Add("PKEY")
      resource.Tables("XDOC").Rows.Add("X1")

      Dim uploadError As Exception = Nothing
      connection.Uploadfile(source, resource, False, uploadError)
      Assert.Null(uploadError)

      Dim downloaded = connection.DownloadFile(resource, folder, "back.bin")
      Assert.Equal(content, File.ReadAllBytes(downloaded))
    Finally
      connection.CloseConnection()
    End Try
  End Sub

End Class
