namespace MELVANIA.Connect
{
    /// <summary>Told by a connector each time its connection state changes.</summary>
    public interface IConnectionStateChangedCallback
    {
        void ConnectionStateChanged(IConnector connector, ConnectionState connectionState);
    }
}
