/*
 * Defines five fixed connection states as Enumeration instances. Each state carries two flags:
 * whether it counts as connected, and whether it is in transition.
 */
using System.Threading;

namespace MELVANIA.Connect
{
    public class ConnectionState : Enumeration
    {
        public static ConnectionState Disconnected;
        public static ConnectionState Connecting;
        public static ConnectionState Connected;
        public static ConnectionState Disconnecting;
        public static ConnectionState Faulted;

        static ConnectionState()
        {
            // Starting at -1 and incrementing before each use gives ids 0 to 4 in creation order:
            // Connected 0, Disconnected 1, Connecting 2, Disconnecting 3, Faulted 4. Reordering
            // these lines changes every id after the moved one.
            int i = -1;
            Connected = new ConnectionState(Interlocked.Increment(ref i), "Connected", isConnected: true, isConnecting: false);
            Disconnected = new ConnectionState(Interlocked.Increment(ref i), "Disconnected");
            Connecting = new ConnectionState(Interlocked.Increment(ref i), "Connecting", isConnected: false, isConnecting: true);
            // Disconnecting also reports IsConnecting true, so that flag marks any transition, in
            // either direction.
            Disconnecting = new ConnectionState(Interlocked.Increment(ref i), "Disconnecting", isConnected: false, isConnecting: true);
            Faulted = new ConnectionState(Interlocked.Increment(ref i), "Faulted");
        }

        /// <summary>
        /// States built through this constructor, such as Disconnected and Faulted, are neither
        /// connected nor connecting.
        /// </summary>
        private ConnectionState(int id, string name) : this(id, name, isConnected: false, isConnecting: false) { }

        private ConnectionState(int id, string name, bool isConnected, bool isConnecting) : base(id, name)
        {
            IsConnected = isConnected;
            IsConnecting = isConnecting;
        }

        public bool IsConnected { get; }
        public bool IsConnecting { get; }

    }
}
