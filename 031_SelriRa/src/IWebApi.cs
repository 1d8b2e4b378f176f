/*
 * Declares the WCF REST contract that WcfClient implements. IWebAuthentication holds login and
 * logout, and IWebApi extends it with operations for listings, records, files and workflows, plus
 * an XML group. WebGet and WebInvoke attributes fix each operation's HTTP method, path and reply
 * format. Most replies are JSON, while the XML group uses XmlSerializer with explicit templates
 * under /xml/. The Category, DisplayName and Description attributes attach descriptive text to
 * operations and parameters and do not change how requests are bound.
 */
namespace SelriRa
{
    using System;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.IO;
    using System.Linq;
    using System.ServiceModel;
    using System.ServiceModel.Web;

    using SelriRa.DataContract;

    #region IWebAuthentication

    /// <summary>
    /// Holds only the two session operations. IWebApi inherits them, so a client typed as IWebApi
    /// can also call Auth and Logout.
    /// </summary>
    [ServiceContract]
    public interface IWebAuthentication
    {
        /// <summary>
        /// No UriTemplate is given, so WCF's default for WebGet applies: the path is the operation
        /// name, "Auth", with no query values. The credentials travel in the Basic header that
        /// WcfClient sets up, not as parameters.
        /// </summary>
        [OperationContract, WebGet(RequestFormat = WebMessageFormat.Json, ResponseFormat = WebMessageFormat.Json)]
        [DisplayName("Login"), Description("Get Bearer Token using Basic Athentification Header")]
        PResponse Auth();

        /// <summary>
        /// Takes no parameters; the request carries the same Basic header and cookie as every other
        /// call from WcfClient.
        /// </summary>
        [OperationContract, WebGet(RequestFormat = WebMessageFormat.Json, ResponseFormat = WebMessageFormat.Json)]
        [DisplayName("Logout"), Description("Close TelteRia Session")]
        PResponse Logout();
    }

    #endregion

    #region IWebApi

    [ServiceContract]
    [Description("Send requests to the TelteRia server.")]
    public interface IWebApi : IWebAuthentication
    {
        #region New Data Contracts using PatentOrganizer 6.5
        /// <summary>
        /// POSTs the whole PQueryRequest as the body to the path "GenQuery". Only the response
        /// format is fixed as JSON; the request format stays at the attribute's default.
        /// </summary>
        [OperationContract, WebInvoke(Method = "POST", UriTemplate = "GenQuery", ResponseFormat = WebMessageFormat.Json)]
        [DisplayName("General query")]
        [Description("Actions DoQuery, GetRecord, InitQuery, GetFieldInfo, CancelUpdate, GetRecordForUpdate, RequestInsert, RequestUpdate, RequestDelete, GetCopyForUpdate, NewRecord, BeginTransaction, EndTransaction, ResetCache, GetServerInfo, ExecWorkflow, CopyIntoFirm, RemoveDBLocks, DispatchEvent, GetPatternSearchServiceResult, GetAutosuggestServiceResult, getMiningServiceInfo, ...")]
        PResponse GenQuery([Description("Query request")] PQueryRequest request);

        /// <summary>
        /// With no UriTemplate, each parameter becomes a query value of the same name, as in
        /// List?firm=...&amp;context=...&amp;filter=.... Every parameter is a string, maxcount
        /// included.
        /// </summary>
        [OperationContract, WebGet(ResponseFormat = WebMessageFormat.Json)]
        [Category("List"), DisplayName("Get listing of records")]
        [Description("Action DoQuery. Filters NONE.PKEYEXACT, NONE.BEZEICHNNG, NONE.PKEYLIKE, NONE.PKEYSTARTSWITH, NONE.BEZEICHNNGSTARTSWITH, NONE.INFAMILY, NONE.MODIFICATIONDATE, NONE.CREATIONDATE, NONE.LASTMODIFICATIONDATE, NONE.MODIFIEDBY, NONE.LASTMODIFIEDBY, NONE.CREATEDBY, NONE.SEARCH, NONE.SEARCH_FILES, NONE.MININGSERVICE, ...")]
        PResponse List([Description("Firm (GS.FIMN)")] String firm, [Description("Context (GS.GALBETO)")] String context, [Description("Filter")] String filter, [Description("Filter value")] String value, [Description("Listdefinition (PS.LIST)")] String listid, [Description("Max count")] String maxcount);

        /// <summary>
        /// Has the same listing shape as List, with the single text value taking the place of
        /// filter and value.
        /// </summary>
        [OperationContract, WebGet(ResponseFormat = WebMessageFormat.Json)]
        [Category("List"), DisplayName("Search via Mining Service")]
        [Description("Search via Mining Service using AutoSuggest-Index. Get listing of records. Action DoQuery.")]
        PResponse Search([Description("Firm (GS.FIMN)")] String firm, [Description("Context (GS.GALBETO)")] String context, [Description("Search text")] String text, [Description("Listdefinition (PS.LIST)")] String listid, [Description("Max count")] String maxcount);

        /// <summary>
        /// Like the other list operations, this is a GET whose four string parameters map to query
        /// values of the same names.
        /// </summary>
        [OperationContract, WebGet(ResponseFormat = WebMessageFormat.Json)]
        [Category("List"), DisplayName("Get value list for a field")]
        [Description("Get small listing of records. Action GetFieldInfo.")]
        PResponse Fieldinfo([Description("Firm (GS.FIMN)")] String firm, [Description("Target context (GS.GALBETO)")] String context, [Description("Base context (GS.GALBETO)")] String basecontext, [Description("Query mode")] String qmode);

        /// <summary>
        /// Only firm and id select the stored query; unlike List, there is no context parameter.
        /// </summary>
        [OperationContract, WebGet(ResponseFormat = WebMessageFormat.Json)]
        [Category("List"), DisplayName("Run query")]
        [Description("Get listing from PS.QERY record. Actions InitQuery, DoQuery.")]
        PResponse Query([Description("Firm (GS.FIMN)")] String firm, [Description("Id (PS.QERY)")] String id, [Description("Max count")] String maxcount);

        /// <summary>
        /// The triple firm, context, id addresses one record here and in Lock, Unlock, Delete,
        /// Download and DeleteFile.
        /// </summary>
        [OperationContract, WebGet(ResponseFormat = WebMessageFormat.Json)]
        [Category("Records"), DisplayName("Read record")]
        [Description("Action GetRecord")]
        PResponse Read([Description("Firm (GS.FIMN)")] String firm, [Description("Context (GS.GALBETO)")] String context, [Description("Id")] String id);

        /// <summary>
        /// The optional pattern is the third query value; the description names two actions, both
        /// reached through this one operation.
        /// </summary>
        [OperationContract, WebGet(ResponseFormat = WebMessageFormat.Json)]
        [Category("Records"), DisplayName("Get new document")]
        [Description("Action NewRecord or GetCopyForUpdate")]
        PResponse New([Description("Firm (GS.FIMN)")] String firm, [Description("Context (GS.GALBETO)")] String context, [Description("Pattern id")] String pattern);

        /// <summary>
        /// Create and Update both POST a PDocumentRequest body to their own fixed path, and they
        /// differ only in path and described action.
        /// </summary>
        [OperationContract, WebInvoke(Method = "POST", UriTemplate = "Create", ResponseFormat = WebMessageFormat.Json)]
        [Category("Records"), DisplayName("Write new document")]
        [Description("Action RequestInsert")]
        PResponse Create([Description("Document request")] PDocumentRequest request);

        /// <summary>
        /// Lock and Unlock take the same four query values; transid is a string like every other
        /// parameter here.
        /// </summary>
        [OperationContract, WebGet(ResponseFormat = WebMessageFormat.Json)]
        [Category("Records"), DisplayName("Read and Lock record")]
        [Description("Action GetRecordForUpdate")]
        PResponse Lock([Description("Firm (GS.FIMN)")] String firm, [Description("Context (GS.GALBETO)")] String context, [Description("Id")] String id, [Description("Transaction id")] String transid);

        [OperationContract, WebGet(ResponseFormat = WebMessageFormat.Json)]
        [Category("Records"), DisplayName("Remove lock")]
        [Description("Action CancelUpdate")]
        PResponse Unlock([Description("Firm (GS.FIMN)")] String firm, [Description("Context (GS.GALBETO)")] String context, [Description("Id")] String id, [Description("Transaction id")] String transid);

        [OperationContract, WebInvoke(Method = "POST", UriTemplate = "Update", ResponseFormat = WebMessageFormat.Json)]
        [Category("Records"), DisplayName("Update record and remove lock")]
        [Description("Action RequestUpdate")]
        PResponse Update([Description("Document request")] PDocumentRequest request);

        /// <summary>
        /// Is a GET like the reads, so the record key travels in the query string rather than in a
        /// body.
        /// </summary>
        [OperationContract, WebGet(ResponseFormat = WebMessageFormat.Json)]
        [Category("Records"), DisplayName("Delete record")]
        [Description("Action RequestDelete")]
        PResponse Delete([Description("Firm (GS.FIMN)")] String firm, [Description("Context (GS.GALBETO)")] String context, [Description("Id")] String id);

        /// <summary>
        /// Returns a Stream with no ResponseFormat, and WCF sends a returned Stream as the raw
        /// reply body. That is why WcfClient's Mono path can fetch the same URL with a plain
        /// WebClient.
        /// </summary>
        [OperationContract, WebGet]
        [Category("File"), DisplayName("Download file")]
        [Description("ResourceProvider.GetContentStream")]
        Stream Download([Description("Firm (GS.FIMN)")] String firm, [Description("Context (GS.GALBETO)")] String context, [Description("Id")] String id);

        /// <summary>
        /// A lone Stream parameter receives the raw request body, here multipart form data, rather
        /// than a serialized object. WcfClient's Mono path depends on this when it posts the bytes
        /// as they are.
        /// </summary>
        [OperationContract, WebInvoke(Method = "POST", UriTemplate = "Upload", ResponseFormat=WebMessageFormat.Json)]
        [Category("File"), DisplayName("Upload file")]
        [Description("ResourceProvider.SetContentStream")]
        PResponse Upload([Description("Multipart Form Data")] Stream stream);

        /// <summary>
        /// Uses the same key triple as Download, but replies with a JSON PResponse instead of a
        /// stream.
        /// </summary>
        [OperationContract, WebGet(ResponseFormat = WebMessageFormat.Json)]
        [Category("File"), DisplayName("Delete file")]
        [Description("ResourceProvider.DeleteDocument")]
        PResponse DeleteFile([Description("Firm (GS.FIMN)")] String firm, [Description("Context (GS.GALBETO)")] String context, [Description("Id")] String id);

        /// <summary>
        /// The workflow operations return PWorkflowResponse instead of PResponse. Inputs reads by
        /// firm and id, and Execute POSTs a PWorkflowRequest body.
        /// </summary>
        [OperationContract, WebGet(ResponseFormat = WebMessageFormat.Json)]
        [Category("Workflow"), DisplayName("Get workflow input parameter definition")]
        [Description("Action GetRecord")]
        PWorkflowResponse Inputs([Description("Firm (GS.FIMN)")] String firm, [Description("Id (PO.WRAPWOFL)")] String id);

        [OperationContract, WebInvoke(Method = "POST", UriTemplate = "Execute", ResponseFormat = WebMessageFormat.Json)]
        [Category("Workflow"), DisplayName("Execute workflow and get output parameter")]
        [Description("Action ExecWorkflow")]
        PWorkflowResponse Execute([Description("Workflow request")] PWorkflowRequest request);
        #endregion

        #region XML Data Format
        /// <summary>
        /// XmlSerializerFormat switches this operation to XmlSerializer. The explicit template
        /// names each query value, so all five, format and field included, bind by name under
        /// /xml/Read.
        /// </summary>
        [OperationContract, XmlSerializerFormat, WebGet(ResponseFormat = WebMessageFormat.Xml, UriTemplate = "/xml/Read?firm={firm}&context={context}&id={id}&format={format}&field={field}")]
        [Category("XML (human-readable)"), DisplayName("Read record or field of record")]
        [Description("Action GetRecord")]
        XResponse XmlRead([Description("Firm (GS.FIMN)")] string firm, [Description("Context (GS.GALBETO)")] string context, [Description("Id")] string id, [Description("Format")] string format, [Description("Field")] string field);

        /// <summary>
        /// Both request and reply are XML; the XDocument type as used here is POSTed to /xml/Write.
        /// </summary>
        [OperationContract, XmlSerializerFormat, WebInvoke(Method = "POST", RequestFormat = WebMessageFormat.Xml, ResponseFormat = WebMessageFormat.Xml, UriTemplate = "/xml/Write")]
        [Category("XML (human-readable)"), DisplayName("Set value and update record")]
        [Description("Action GetRecordForUpdate and RequestUpdate")]
        XResponse XmlWrite([Description("Document request")] XDocument request);

        /// <summary>
        /// The XML counterpart of List, with an added format value; its template fixes the order of
        /// the seven query values in the URL.
        /// </summary>
        [OperationContract, XmlSerializerFormat, WebGet(ResponseFormat = WebMessageFormat.Xml, UriTemplate = "/xml/List?firm={firm}&context={context}&filter={filter}&value={value}&format={format}&listid={listid}&maxcount={maxcount}")]
        [Category("XML (human-readable)"), DisplayName("Get listings of records")]
        [Description("Action DoQuery. Filters NONE.PKEYEXACT, NONE.BEZEICHNNG, NONE.PKEYLIKE, NONE.PKEYSTARTSWITH, NONE.BEZEICHNNGSTARTSWITH, NONE.INFAMILY, NONE.MODIFICATIONDATE, NONE.CREATIONDATE, NONE.LASTMODIFICATIONDATE, NONE.MODIFIEDBY, NONE.LASTMODIFIEDBY, NONE.CREATEDBY, NONE.SEARCH, NONE.SEARCH_FILES, NONE.MININGSERVICE, ...")]
        XResponse XmlList([Description("Firm (GS.FIMN)")] string firm, [Description("Context (GS.GALBETO)")] string context, [Description("Filter")] string filter, [Description("Filter value")] string value, [Description("Format")] string format, [Description("Listdefinition (PS.LIST)")] string listid, [Description("Max count")] string maxcount);
        #endregion

    }
    #endregion
}
