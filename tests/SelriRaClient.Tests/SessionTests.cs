using System;
using PatConstants;
using Xunit;

[Collection("PatWinService")]
public class SessionTests
{
    readonly ServerFixture server;

    public SessionTests(ServerFixture server)
    {
        this.server = server;
    }

    [Fact]
    public void AuthOpensASessionAndLogoutEndsIt()
    {
        var client = server.NewClient();

        Assert.Equal((int)enumReturnCode.OK, client.Auth().ReturnCode);
        Assert.Equal((int)enumReturnCode.OK, client.Logout().ReturnCode);
        // The cookie of the ended session no longer opens it.
        Assert.Equal((int)enumReturnCode.SessionNotEstablished, client.Logout().ReturnCode);
        Assert.Equal((int)enumReturnCode.SessionNotEstablished, client.Read(ServerFixture.Firm, "P6.K000", "pt").ReturnCode);
    }

    [Fact]
    public void AWrongPasswordIsRefused()
    {
        var client = server.NewClient("wrong");

        var refused = Assert.ThrowsAny<Exception>(() => client.Auth());
        Assert.Contains("401", refused.Message);
    }
}
