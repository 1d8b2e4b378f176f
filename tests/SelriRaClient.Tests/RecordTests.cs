using System.Data;
using System.IO;
using System.Text;
using PatConstants;
using SelriRa;
using SelriRa.Client;
using Xunit;

[Collection("PatWinService")]
public class RecordTests
{
    readonly ServerFixture server;

    public RecordTests(ServerFixture server)
    {
        this.server = server;
    }

    WcfClient LoggedIn()
    {
        var client = server.NewClient();
        Assert.Equal((int)enumReturnCode.OK, client.Auth().ReturnCode);
        return client;
    }

    [Fact]
    public void ReadReturnsTheRecordAsDocument()
    {
        var response = LoggedIn().Read(ServerFixture.Firm, "P6.K000", "pt");

        Assert.Equal((int)enumReturnCode.OK, response.ReturnCode);
        var doc = response["P6.K000"];
        Assert.Equal("pt", doc.Id);
        Assert.Equal("pt", PConverter.ToDataSet(doc).Tables["K000"].Rows[0]["PKEY"]);
    }

    [Fact]
    public void ReadOfAnUnknownIdIsNotFound()
    {
        Assert.Equal((int)enumReturnCode.ObjectNotFound, LoggedIn().Read(ServerFixture.Firm, "P6.K000", "nope").ReturnCode);
    }

    [Fact]
    public void UpdateWritesTheChangedRecord()
    {
        var client = LoggedIn();
        var ds = PConverter.ToDataSet(client.Read(ServerFixture.Firm, "P6.K000", "pt")["P6.K000"]);
        var old = ds.Tables["K000"].Rows[0]["BEZ"];
        ds.Tables["K000"].Rows[0]["BEZ"] = "Patent (updated)";

        var request = new SelriRa.DataContract.PDocumentRequest { Document = PConverter.ToPDocument(ds, ServerFixture.Firm, "P6.K000", maintablename: "K000") };
        var response = client.Update(request);

        Assert.Equal((int)enumReturnCode.OK, response.ReturnCode);
        var back = PConverter.ToDataSet(client.Read(ServerFixture.Firm, "P6.K000", "pt")["P6.K000"]);
        Assert.Equal("Patent (updated)", back.Tables["K000"].Rows[0]["BEZ"]);
        ds.Tables["K000"].Rows[0]["BEZ"] = old;
        client.Update(new SelriRa.DataContract.PDocumentRequest { Document = PConverter.ToPDocument(ds, ServerFixture.Firm, "P6.K000", maintablename: "K000") });
    }

    [Fact]
    public void UploadedFileComesBackOnDownload()
    {
        var client = LoggedIn();
        using (var file = new MemoryStream(Encoding.UTF8.GetBytes("claims of pt")))
        {
            Assert.Equal((int)enumReturnCode.OK, client.Upload(ServerFixture.Firm, "P6.K000", "pt.txt", "first draft", "pt.txt", "text/plain", file).ReturnCode);
        }

        using (var reader = new StreamReader(client.Download(ServerFixture.Firm, "P6.K000", "pt.txt"), Encoding.UTF8))
        {
            Assert.Equal("claims of pt", reader.ReadToEnd());
        }
    }
}
