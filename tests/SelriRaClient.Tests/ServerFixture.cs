using System;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Net.Sockets;
using SelriRa.Client;
using Xunit;

/// <summary>
/// Starts the PatWinService stand-in program on free loopback ports with a store of its own,
/// once for the test collection, and stops it afterwards.
/// </summary>
public class ServerFixture : IDisposable
{
    public const string Firm = "DEMO";
    public const string User = "admin";
    public const string Password = "admin";

    readonly Process process;
    readonly string dataFolder;
    public readonly string WebUrl;

    public ServerFixture()
    {
        // Two listeners held at once give two distinct free ports.
        var listeners = new[] { new TcpListener(IPAddress.Loopback, 0), new TcpListener(IPAddress.Loopback, 0) };
        foreach (var listener in listeners) listener.Start();
        var port = ((IPEndPoint)listeners[0].LocalEndpoint).Port;
        var webPort = ((IPEndPoint)listeners[1].LocalEndpoint).Port;
        foreach (var listener in listeners) listener.Stop();
        dataFolder = Path.Combine(Path.GetTempPath(), "SelriRaClientTests_" + Guid.NewGuid().ToString("N"));
        var exe = new Uri(typeof(PatWinService.PatWinServiceHost).Assembly.CodeBase).LocalPath;
        process = Process.Start(new ProcessStartInfo("mono", string.Format("\"{0}\" --port {1} --webport {2} --data \"{3}\"", exe, port, webPort, dataFolder))
        {
            UseShellExecute = false, RedirectStandardInput = true, RedirectStandardOutput = true, RedirectStandardError = true
        });
        string line;
        do
        {
            line = process.StandardOutput.ReadLine();
            if (line != null && line.StartsWith("SelriRa web API at ")) WebUrl = line.Substring("SelriRa web API at ".Length);
        } while (line != null && !line.StartsWith("PatWinService listening at "));
        if (line == null) throw new InvalidOperationException("The server did not start: " + process.StandardError.ReadToEnd());
    }

    /// <summary>A client of the seeded user (not yet logged in).</summary>
    public WcfClient NewClient(string password = Password) => new WcfClient(WebUrl, Firm, User, password);

    public void Dispose()
    {
        try
        {
            process.StandardInput.WriteLine("quit");
            if (!process.WaitForExit(10000)) process.Kill();
        }
        finally
        {
            process.Dispose();
            try { Directory.Delete(dataFolder, true); } catch { }
        }
    }
}

[CollectionDefinition("PatWinService")]
public class ServerCollection : ICollectionFixture<ServerFixture>
{
}
