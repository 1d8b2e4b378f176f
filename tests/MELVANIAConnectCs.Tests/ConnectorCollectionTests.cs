using System;
using System.Collections.Generic;
using System.Data;
using System.Threading;
using System.Threading.Tasks;
using Lib02.Communication;
using Lib02.Communication.IO;
using MELVANIA.Connect.Requests;
using MELVANIA.Data;
using Xunit;

namespace MELVANIA.Connect.Tests
{
    public class ConnectorCollectionTests
    {
        // Records what the collection and the extensions do with a connector; no server calls.
        private sealed class RecordingConnector : IConnector
        {
            public readonly List<string> Calls = new List<string>();
            public bool Disposed;
            public IConnectionData ConnectionData { get; set; }
            public bool IsConnected { get; set; }
            public IConnectionStateChangedCallback ConnectionStateChangedCallback { get; set; }
            public IConnectionDataErrorHandler ConnectionDataErrorHandler { get; set; }
            public void Connect() { Calls.Add("Connect"); IsConnected = true; }
            public void Disconnect() { Calls.Add("Disconnect"); IsConnected = false; }
            public Task ConnectAsync(CancellationToken cancellationToken) { Connect(); return Task.CompletedTask; }
            public Task DisconnectAsync() { Disconnect(); return Task.CompletedTask; }
            public void Dispose() => Disposed = true;
            public Task<ServerResponse> DoQueryAsync(IRequest request) => throw new NotSupportedException();
            public Task<ServerResponse> DoQueryAsync(string context, DataSet data) => throw new NotSupportedException();
            public Task<ResourceInfo> GetResourceInfoAsync(string context, string id, CancellationToken ct) => throw new NotSupportedException();
            public Task<DataSet> GetDocumentAsync(string context, string pkey, CancellationToken ct) => throw new NotSupportedException();
            public Task<IDataDocument> GetDataDocumentAsync(string context, string pkey, string transactionId, CancellationToken cancellationToken) => throw new NotSupportedException();
            public Task<ServerResponse> UpdateDocumentAsync(string context, DataRow dataRow, CancellationToken ct) => throw new NotSupportedException();
            public Task<ServerResponse> UpdateDocumentAsync(string context, DataRow dataRow, string transactionId, CancellationToken ct) => throw new NotSupportedException();
            public Task UpdateDocumentAsync(IDataDocument dataDocument, string transactionId, CancellationToken cancellationToken) => throw new NotSupportedException();
        }

        private static IConnectionData Data(string user) =>
            new ConnectionData("srv", 8085, new Identity(user, ConnectionDataTests.Secure("p"), "F"));

        [Fact]
        public void RemovingAndClearingDisposeAllButTheMainConnector()
        {
            var main = new RecordingConnector { ConnectionData = Data("a") };
            var other = new RecordingConnector { ConnectionData = Data("b") };
            var third = new RecordingConnector { ConnectionData = Data("c") };
            var connectors = new ConnectorCollection(main) { other, third };

            connectors.Remove(other);
            Assert.True(other.Disposed);

            connectors.Clear();
            Assert.True(third.Disposed);
            Assert.False(main.Disposed);
            Assert.Null(connectors.MainConnector);
        }

        [Fact]
        public void AMainConnectorWithTheSameDataAsAListedOneIsNotAddedTwice()
        {
            var listed = new RecordingConnector { ConnectionData = Data("a") };
            var main = new RecordingConnector { ConnectionData = Data("a") };

            var connectors = new ConnectorCollection(new List<IConnector> { listed }, main);

            Assert.Single(connectors);
            Assert.Same(main, connectors.MainConnector);
        }

        [Fact]
        public void NewConnectionDataDisconnectsAndReplacesTheOldOnlyWhenItDiffers()
        {
            var old = Data("a");
            var connector = new RecordingConnector { ConnectionData = old, IsConnected = true };

            Assert.False(connector.SetConnectionData(Data("a")));
            Assert.Empty(connector.Calls);

            var other = Data("b");
            Assert.True(connector.SetConnectionData(other));
            Assert.Equal(new[] { "Disconnect" }, connector.Calls);
            Assert.Same(other, connector.ConnectionData);
            Assert.Null(old.Host);
        }

        [Fact]
        public void ReconnectDisconnectsOnlyAConnectedConnector()
        {
            var idle = new RecordingConnector();
            idle.Reconnect();
            Assert.Equal(new[] { "Connect" }, idle.Calls);

            var connected = new RecordingConnector { IsConnected = true };
            connected.Reconnect(Data("b"));
            Assert.Equal(new[] { "Disconnect", "Connect" }, connected.Calls);
            Assert.Equal("b", connected.ConnectionData.Identity.User);
        }
    }
}
