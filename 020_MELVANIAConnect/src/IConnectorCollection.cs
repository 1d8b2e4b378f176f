using System.Collections.Generic;

namespace MELVANIA.Connect
{
    /// <summary>The connectors of a client, one of them the main connector.</summary>
    public interface IConnectorCollection : IList<IConnector>
    {
        IConnector MainConnector { get; set; }
    }
}
