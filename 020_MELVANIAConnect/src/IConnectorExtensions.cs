/*
 * Extension methods that reconnect a connector, optionally with new connection data, and that
 * replace its data only when the new data differs. Reconnect disconnects only if connected,
 * assigns any new data, then connects. The Set methods disconnect unconditionally, dispose the old
 * data, assign the new data, and leave the connector disconnected. The asynchronous forms follow
 * the same steps.
 */
using System;
using System.Threading;
using System.Threading.Tasks;

namespace MELVANIA.Connect
{
    public static class IConnectorExtensions
    {
        public static void Reconnect(this IConnector connector)
        {
            if (connector.IsConnected)
            {
                connector.Disconnect();
            }

            connector.Connect();
        }

        public static void Reconnect(this IConnector connector, IConnectionData connectionData)
        {
            if (connector.IsConnected)
            {
                connector.Disconnect();
            }
            connector.ConnectionData = connectionData;
            connector.Connect();
        }

        public static async Task ReconnectAsync(this IConnector connector, CancellationToken cancellationToken)
        {
            if (connector.IsConnected)
            {
                // DisconnectAsync takes no token, so the cancellation token affects only the
                // connect step.
                await connector.DisconnectAsync();
            }

            await connector.ConnectAsync(cancellationToken);
        }

        public static async Task ReconnectAsync(this IConnector connector, IConnectionData connectionData, CancellationToken cancellationToken)
        {
            if (connector.IsConnected)
            {
                await connector.DisconnectAsync();
            }
            connector.ConnectionData = connectionData;

            await connector.ConnectAsync(cancellationToken);
        }

        public static bool SetConnectionData(this IConnector connector, IConnectionData connectionData)
        {
            // Returns false and changes nothing when the data equals the current data. It returns
            // true after replacing it.
            if (connector.HasEqualConnectionData(connectionData))
            {
                // If the connectionData is equal, there's nothing more to do and we return early.
                return false;
            }

            connector.Disconnect();
            // The old data is disposed before being replaced, so callers must not keep using that
            // instance.
            connector.ConnectionData?.Dispose();
            connector.ConnectionData = connectionData;
            return true;
        }

        public static async Task<bool> SetConnectionDataAsync(this IConnector connector, IConnectionData connectionData, CancellationToken cancellationToken)
        {
            if (connector.HasEqualConnectionData(connectionData))
            {
                // If the current client and the given description are equal, there's nothing more to do and we return early.
                return false;
            }

            await connector.DisconnectAsync();
            // Same dispose-then-assign order as the synchronous form. The data is set only after
            // DisconnectAsync completes.
            connector.ConnectionData?.Dispose();
            connector.ConnectionData = connectionData;
            return true;
        }

        private static bool HasEqualConnectionData(this IConnector connector, IConnectionData connectionData)
        {
            // The default comparer includes passwords, so a changed password counts as different
            // data. A null current data also counts as different, so the Set methods proceed to
            // replace it.
            IConnectionDataEqualityComparer connectionDataComparer = new IConnectionDataEqualityComparer();
            return
                (connector.ConnectionData != null) &&
                connectionDataComparer.Equals(connector.ConnectionData, connectionData);
        }
    }
}
