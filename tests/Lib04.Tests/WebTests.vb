Imports System.ServiceModel
Imports System.ServiceModel.Web
Imports Lib04.Web
Imports Xunit

<ServiceContract>
Public Interface IAuthProbe
    <OperationContract, WebGet(UriTemplate:="who")>
    Function Who() As String
End Interface

Public Class AuthProbe
    Implements IAuthProbe
    Public Function Who() As String Implements IAuthProbe.Who
        Dim credentials As String() = Http.UsernameAndPassword
        Return If(credentials Is Nothing, "none", String.Join("|", credentials))
    End Function
End Class

Public Class WebTests

    <Fact>
    Public Sub UsernameAndPassword_ReadsTheBasicAuthHeader()
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
        Dim baseAddress As New Uri("http://127.0.0.1:" & port & "/probe/")
        Using host As New WebServiceHost(GetType(AuthProbe), baseAddress)
            host.Open()
            Try
                Using client As New Net.WebClient()
                    client.Headers(Net.HttpRequestHeader.Authorization) = "Basic " & System.Convert.ToBase64String(Text.Encoding.UTF8.GetBytes("user:pa:ss"))
                    Assert.Contains(">user|pa:ss<", client.DownloadString(New Uri(baseAddress, "who")))
                End Using
                Using client As New Net.WebClient()
                    Assert.Contains(">none<", client.DownloadString(New Uri(baseAddress, "who")))
                End Using
            Finally
                host.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub GetHtml_FillsThePageTemplate()
        Dim page As String = Html.GetHtml(New Dictionary(Of String, List(Of String)) From {{"Results", New List(Of String) From {"one", "two"}}, {"Empty", New List(Of String)}},
                                          "Status", Nothing, "green", Nothing, "Test Service")
        Assert.Contains("<title>Status</title>", page)
        Assert.Contains("<font color=green><b>Status</b></font>", page)
        Assert.Contains("<h2>Results</h2><p><ul><li>one<li>two</ul></p>", page)
        Assert.Contains("Keine Einträge gefunden.", page)
        Assert.Contains("Test Service", page)
        Assert.Contains("data:image/jpeg;base64,/9j/", page)
    End Sub

    <Fact>
    Public Sub GetHtml_DeleteButtonPostsTheForm()
        Dim page As String = Html.GetHtml("text", "Status", {New Html.HtmlFormElement With {.Type = Html.HtmlForm.Delete, .Id = "remove", .Action = "items/1", .Value = "Delete"}})
        Assert.Contains("<input type='submit' formmethod='post' name='remove' formaction='items/1' value='Delete'/>", page)
    End Sub

    <Fact>
    Public Sub ParseHtmlBody_ReadsMultipartFieldsAndFiles()
        Dim boundary As String = "----------da3f41113ec9"
        Dim body As String = "--" & boundary & vbCrLf &
            "Content-Disposition: form-data; name=""Benutzer""" & vbCrLf & vbCrLf & "alice" & vbCrLf &
            "--" & boundary & vbCrLf &
            "Content-Disposition: form-data; name=""tag""" & vbCrLf & vbCrLf & "one" & vbCrLf &
            "--" & boundary & vbCrLf &
            "Content-Disposition: form-data; name=""tag""" & vbCrLf & vbCrLf & "two" & vbCrLf &
            "--" & boundary & vbCrLf &
            "Content-Disposition: form-data; name=""upload""; filename=""muster.pdf""" & vbCrLf &
            "Content-Type: application/pdf" & vbCrLf & vbCrLf & "%PDF-1.4 data" & vbCrLf &
            "--" & boundary & "--" & vbCrLf
        Dim result = Http.ParseHtmlBody(New IO.MemoryStream(Text.Encoding.UTF8.GetBytes(body)))
        Assert.Equal("alice", result("Benutzer"))
        Assert.Equal({"one", "two"}, CType(result("tag"), String()))
        Assert.Equal("muster.pdf", result("upload_filename"))
        Assert.Equal("application/pdf", result("upload_contentType"))
        Assert.Equal("%PDF-1.4 data", Text.Encoding.UTF8.GetString(CType(result("upload"), IO.MemoryStream).ToArray()))
    End Sub

    <Fact>
    Public Sub ParseHtmlBody_FileAfterANonAsciiFieldKeepsItsBytes()
        Dim boundary As String = "----------da3f41113ec9"
        Dim body As String = "--" & boundary & vbCrLf &
            "Content-Disposition: form-data; name=""Benutzer""" & vbCrLf & vbCrLf & "Müller" & vbCrLf &
            "--" & boundary & vbCrLf &
            "Content-Disposition: form-data; name=""upload""; filename=""muster.pdf""" & vbCrLf &
            "Content-Type: application/pdf" & vbCrLf & vbCrLf & "%PDF-1.4 data" & vbCrLf &
            "--" & boundary & "--" & vbCrLf
        Dim result = Http.ParseHtmlBody(New IO.MemoryStream(Text.Encoding.UTF8.GetBytes(body)))
        Assert.Equal("Müller", result("Benutzer"))
        Assert.Equal("%PDF-1.4 data", Text.Encoding.UTF8.GetString(CType(result("upload"), IO.MemoryStream).ToArray()))
    End Sub

    <Fact>
    Public Sub ParseHtmlBody_WithoutMultipartNeedsAJsonSerializer()
        Dim body = New IO.MemoryStream(Text.Encoding.UTF8.GetBytes("{""a"":1}"))
        Assert.Throws(Of ArgumentNullException)(Function() Http.ParseHtmlBody(body))
        Dim parsed = Http.ParseHtmlBody(New IO.MemoryStream(Text.Encoding.UTF8.GetBytes("{""a"":1}")),
                                        Function(json) New Dictionary(Of String, Object) From {{"raw", json}})
        Assert.Equal("{""a"":1}", parsed("raw"))
    End Sub

    <Fact>
    Public Sub CreateSwaggerYaml_DescribesTheLinkedActivities()
        Dim wofl As New DataSet
        With wofl.Tables.Add("WOFL")
            .Columns.Add("PKEY") : .Columns.Add("BEZEICHNUNG")
            .Rows.Add("W1", "Filing")
        End With
        With wofl.Tables.Add("WOFLST02")
            .Columns.Add("activityid") : .Columns.Add("activitydesc") : .Columns.Add("activity")
            .Rows.Add("A7", "Files an application",
                      "<Activity xmlns:x=""http://schemas.microsoft.com/winfx/2006/xaml""><x:Members>" &
                      "<x:Property Name=""Number"" Type=""OutArgument(x:Int32)"" />" &
                      "<x:Property Name=""Input"" Type=""InArgument(x:String)"" /></x:Members></Activity>")
        End With
        Dim wrap As New DataSet
        With wrap.Tables.Add("WRAPWOFL")
            .Columns.Add("PKEY") : .Columns.Add("Bezeichnung")
            .Rows.Add("FILE_APP", "File application")
        End With
        With wrap.Tables.Add("activityqualifiedname")
            .Columns.Add("VALUEDB")
            .Rows.Add("W1.A7,Assembly")
        End With
        With wrap.Tables.Add("WRAPWOFLST01")
            .Columns.Add("PKEY") : .Columns.Add("paramname") : .Columns.Add("paramtype") : .Columns.Add("value") : .Columns.Add("idx", GetType(Integer))
            .Rows.Add("P1", "applicant", "System.String", Nothing, 1)
            .Rows.Add("P2", "preset", "System.Int32", "5", 2)
        End With
        With wrap.Tables.Add("FICONTEXT")
            .Columns.Add("refpkey") : .Columns.Add("VALUEDB") : .Columns.Add("VALUE")
            .Rows.Add("P1", "P6.ADRE", "Address")
        End With

        Dim yaml As String = Workflow.CreateSwaggerYaml("http://host/api",
            New Dictionary(Of DataSet, List(Of DataSet)) From {{wofl, New List(Of DataSet) From {wrap}}})

        Assert.StartsWith("openapi: 3.0.0", yaml)
        Assert.Contains("/FILE_APP:", yaml)
        Assert.Contains("W1 (Filing)", yaml)
        Assert.Contains("Files an application", yaml)
        Assert.Contains("name: applicant", yaml)
        Assert.DoesNotContain("name: preset", yaml)
        Assert.Contains("Context [P6.ADRE](http://host/api/Fieldinfo?context=P6.ADRE) ""Address""", yaml)
        Assert.Contains("FILE_APPResponse:", yaml)
        Assert.Contains("Number:", yaml)
        Assert.DoesNotContain("Input:", yaml)
    End Sub

End Class
