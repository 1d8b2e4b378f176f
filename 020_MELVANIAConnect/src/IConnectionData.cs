using System;

namespace MELVANIA.Connect
{
    /// <summary>Where and as whom a connector logs in: host, port, service address and identity.</summary>
    public interface IConnectionData : IDisposable
    {
        string Host { get; }
        int Port { get; }
        IIdentity Identity { get; }
        string ServiceAddress { get; }
    }
}
