using System.Data;
using System.Threading;
using System.Threading.Tasks;
using Lib02.Communication;
using Lib02.Communication.IO;
using MELVANIA.Connect.Requests;
using MELVANIA.Data;

namespace MELVANIA.Connect
{
    /// <summary>
    /// A connection to the PatWinService server: connect and disconnect, query, read and update
    /// records. File imports (which take MELVANIA.Connect.File.ImportArguments) are on
    /// IImportConnector in MELVANIA.Connect.dll.
    /// </summary>
    public interface IConnector : System.IDisposable
    {
        IConnectionData ConnectionData { get; set; }
        bool IsConnected { get; }
        IConnectionStateChangedCallback ConnectionStateChangedCallback { get; set; }
        IConnectionDataErrorHandler ConnectionDataErrorHandler { get; set; }

        void Connect();
        void Disconnect();
        Task ConnectAsync(CancellationToken cancellationToken);
        Task DisconnectAsync();

        Task<ServerResponse> DoQueryAsync(IRequest request);
        Task<ServerResponse> DoQueryAsync(string context, DataSet data);
        Task<ResourceInfo> GetResourceInfoAsync(string context, string id, CancellationToken ct);

        Task<DataSet> GetDocumentAsync(string context, string pkey, CancellationToken ct);
        Task<IDataDocument> GetDataDocumentAsync(string context, string pkey, string transactionId, CancellationToken cancellationToken);
        Task<ServerResponse> UpdateDocumentAsync(string context, DataRow dataRow, CancellationToken ct);
        Task<ServerResponse> UpdateDocumentAsync(string context, DataRow dataRow, string transactionId, CancellationToken ct);
        Task UpdateDocumentAsync(IDataDocument dataDocument, string transactionId, CancellationToken cancellationToken);
    }
}
