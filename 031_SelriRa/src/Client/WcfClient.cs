/*
 * Calls the IWebApi REST service over WCF with HTTP Basic credentials, and carries the session
 * cookie from each reply into the next request. The constructor sets up the binding, the
 * credentials and two endpoint behaviors. As a behavior, CookieManager installs a second
 * CookieManager instance as the message inspector, and that inspector holds the one cookie every
 * call shares. Each forwarding method opens an OperationContextScope so the inspector can reach
 * WebOperationContext.Current while the channel sends. Under the Mono runtime, Download and Upload
 * bypass the channel and use a WebClient that carries the same credentials and cookie.
 */
namespace SelriRa.Client
{
    using System;
    using System.IO;
    using System.ServiceModel;
    using System.ServiceModel.Web;
    using System.ServiceModel.Channels;
    using System.ServiceModel.Dispatcher;
    using System.ServiceModel.Description;

    using Newtonsoft.Json;
    using SelriRa.DataContract;
    using System.Runtime.Serialization.Json;
    using System.Net;

    public class WcfClient : ClientBase<IWebApi>, IWebApi
    {
        /// <summary>
        /// Plays two roles. Registered as an endpoint behavior, it adds a fresh instance of itself
        /// as message inspector, and only that inspector instance ever receives replies and keeps
        /// the cookie. On the behavior instance, cookie and endpoint stay unset.
        /// </summary>
        public class CookieManager : IClientMessageInspector, IEndpointBehavior
        {
            /// <summary>
            /// Raw Set-Cookie value of the latest reply that had one, sent back as the Cookie
            /// header; null until such a reply arrives.
            /// </summary>
            internal string cookie = null;

            /// <summary>The endpoint whose client credentials go up front as a Basic header under Mono.</summary>
            ServiceEndpoint endpoint;

            /// <summary>The inspector this behavior registered, whose cookie Upload and Download need under Mono.</summary>
            internal CookieManager inspector;

            #region IClientMessageInspector Members:

            /// <summary>
            /// Runs for each reply. The "httpResponse" key is the name under which WCF stores the
            /// HTTP response property. A reply with no Set-Cookie, or an empty one, keeps the
            /// earlier cookie, so the session survives replies that do not renew it.
            /// </summary>
            public void AfterReceiveReply(ref Message reply, object correlationState)
            {
                var httpResponse = (HttpResponseMessageProperty)reply.Properties["httpResponse"];
                var cookie_header = httpResponse.Headers[HttpResponseHeader.SetCookie];
                if (!string.IsNullOrEmpty(cookie_header))
                {
                    cookie = cookie_header;
                }
            }

            /// <summary>
            /// Runs before each request and puts the stored cookie on the outgoing request of the
            /// current WebOperationContext. That context exists only inside an
            /// OperationContextScope, which is why every call in WcfClient opens one. Returning
            /// null passes no correlation state to AfterReceiveReply.
            /// </summary>
            public object BeforeSendRequest(ref Message request, IClientChannel channel)
            {
                WebOperationContext.Current.OutgoingRequest.Headers[HttpRequestHeader.Cookie] = cookie;
                // Mono's WCF client sends only the headers of the message's own HTTP request
                // property and never answers the server's 401 Basic challenge, so there the
                // cookie and the credentials go into that property up front.
                var credentials = endpoint?.Behaviors.Find<ClientCredentials>()?.UserName;
                // The Mono branch needs all three: the runtime is Mono, the message already has an
                // HTTP request property, and a user name is set. Example: user "u@f" and password
                // "p" give "Basic " followed by the Base64 of the UTF-8 bytes of "u@f:p".
                if (Type.GetType("Mono.Runtime") != null && request.Properties.TryGetValue(HttpRequestMessageProperty.Name, out var property) && credentials?.UserName != null)
                {
                    var headers = ((HttpRequestMessageProperty)property).Headers;
                    // The cookie is copied only once one has been received, so the first request
                    // goes out with the Basic header alone.
                    if (cookie != null) headers[HttpRequestHeader.Cookie] = cookie;
                    headers[HttpRequestHeader.Authorization] = "Basic " + Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(credentials.UserName + ":" + credentials.Password));
                }
                return null;
            }

            public void AddBindingParameters(ServiceEndpoint endpoint, BindingParameterCollection bindingParameters)
            {
            }

            /// <summary>
            /// WCF calls this when it builds the channel. The new inspector gets the endpoint so
            /// its Mono branch can find the ClientCredentials behavior. The inspector field keeps a
            /// reference so MonoWebClient can read the cookie from it.
            /// </summary>
            public void ApplyClientBehavior(ServiceEndpoint endpoint, ClientRuntime clientRuntime)
            {
                clientRuntime.MessageInspectors.Add(inspector = new CookieManager { endpoint = endpoint });
            }

            public void ApplyDispatchBehavior(ServiceEndpoint endpoint, EndpointDispatcher endpointDispatcher)
            {
            }

            public void Validate(ServiceEndpoint endpoint)
            {
            }
            #endregion
        }

        /// <summary>
        /// Joins user and firm into one login name; user "u" and firm "f" give "u@f".
        /// </summary>
        public WcfClient(string url, string firm, string user, string password)
            : this(url, user + "@" + firm, password)
        {
        }

        /// <summary>
        /// Replies up to 10 * 1024 * 1024 = 10,485,760 bytes are accepted, and WCF rejects larger
        /// ones.
        /// </summary>
        public WcfClient(string url, string userAtFirm, string password)
            : base(new WebHttpBinding { MaxReceivedMessageSize = 10 * 1024 * 1024 }, new EndpointAddress(url))
        {
            ((WebHttpBinding)Endpoint.Binding).Security.Mode = url.ToLower().StartsWith("https") ? WebHttpSecurityMode.Transport : WebHttpSecurityMode.TransportCredentialOnly;
            ((WebHttpBinding)Endpoint.Binding).Security.Transport.ClientCredentialType = HttpClientCredentialType.Basic;

            // WebHttpBehavior maps the IWebApi attributes onto REST requests; CookieManager then
            // adds the cookie inspector when the channel is built.
            Endpoint.Behaviors.Add(new WebHttpBehavior());
            Endpoint.Behaviors.Add(new CookieManager());

            // These credentials answer the Basic challenge through WCF, and the Mono paths in
            // CookieManager and MonoWebClient read them as well.
            ClientCredentials.UserName.UserName = userAtFirm;
            ClientCredentials.UserName.Password = password;
        }

        /// <summary>
        /// Every forwarding method below follows this pattern. The scope makes
        /// WebOperationContext.Current available to CookieManager.BeforeSendRequest for the length
        /// of one call, and disposing it restores the previous context.
        /// </summary>
        public PResponse GenQuery(PQueryRequest request)
        {
            using (new OperationContextScope(this.InnerChannel))
            {
                return this.Channel.GenQuery(request);
            }
        }

        public PResponse Logout()
        {
            using (new OperationContextScope(this.InnerChannel))
            {
                return this.Channel.Logout();
            }
        }

        public PResponse Auth()
        {
            using (new OperationContextScope(this.InnerChannel))
            {
                return this.Channel.Auth();
            }
        }

        /// <summary>
        /// The null defaults let callers leave out optional query values; they are handed to the
        /// channel unchanged.
        /// </summary>
        public PResponse List(string firm, string context, string filter = null, string value = null, string listid = null, string maxcount = null)
        {
            using (new OperationContextScope(this.InnerChannel))
            {
                return this.Channel.List(firm, context, filter, value, listid, maxcount);
            }
        }

        public PResponse Search(string firm, string context, string text, string listid = null, string maxcount = null)
        {
            using (new OperationContextScope(this.InnerChannel))
            {
                return this.Channel.Search(firm, context, text, listid, maxcount);
            }
        }

        public PResponse Fieldinfo(string firm, string context, string basecontext = null, string qmode = null)
        {
            using (new OperationContextScope(this.InnerChannel))
            {
                return this.Channel.Fieldinfo(firm, context, basecontext, qmode);
            }
        }

        public PResponse Query(string firm, string id, string maxcount = null)
        {
            using (new OperationContextScope(this.InnerChannel))
            {
                return this.Channel.Query(firm, id, maxcount);
            }
        }

        public PResponse Read(string firm, string context, string id)
        {
            using (new OperationContextScope(this.InnerChannel))
            {
                return this.Channel.Read(firm, context, id);
            }
        }

        public PResponse New(string firm, string context, string pattern = null)
        {
            using (new OperationContextScope(this.InnerChannel))
            {
                return this.Channel.New(firm, context, pattern);
            }
        }

        public PResponse Create(PDocumentRequest request)
        {
            using (new OperationContextScope(this.InnerChannel))
            {
                return this.Channel.Create(request);
            }
        }

        public PResponse Lock(string firm, string context, string id, string transid)
        {
            using (new OperationContextScope(this.InnerChannel))
            {
                return this.Channel.Lock(firm, context, id, transid);
            }
        }

        public PResponse Unlock(string firm, string context, string id, string transid)
        {
            using (new OperationContextScope(this.InnerChannel))
            {
                return this.Channel.Unlock(firm, context, id, transid);
            }
        }

        public PResponse Update(PDocumentRequest request)
        {
            using (new OperationContextScope(this.InnerChannel))
            {
                return this.Channel.Update(request);
            }
        }

        public PResponse Delete(string firm, string context, string id)
        {
            using (new OperationContextScope(this.InnerChannel))
            {
                return this.Channel.Delete(firm, context, id);
            }
        }

        /// <summary>
        /// Under Mono, for the raw bodies its WCF client cannot send or read: a WebClient with the
        /// Basic credentials and the session cookie.
        /// </summary>
        WebClient MonoWebClient()
        {
            var web = new WebClient();
            web.Headers[HttpRequestHeader.Authorization] = "Basic " + Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(ClientCredentials.UserName.UserName + ":" + ClientCredentials.UserName.Password));
            // Before any reply with Set-Cookie the cookie is null. If the channel has not yet
            // applied its behaviors, the inspector itself is null and so is the header value.
            web.Headers[HttpRequestHeader.Cookie] = Endpoint.Behaviors.Find<CookieManager>().inspector?.cookie;
            return web;
        }

        public Stream Download(string firm, string context, string id)
        {
            if (Type.GetType("Mono.Runtime") != null)
                using (var web = MonoWebClient())
                    return new MemoryStream(web.DownloadData(Endpoint.Address.Uri.ToString().TrimEnd('/') + "/Download?firm=" + Uri.EscapeDataString(firm) + "&context=" + Uri.EscapeDataString(context) + "&id=" + Uri.EscapeDataString(id)));
            using (new OperationContextScope(this.InnerChannel))
            {
                return this.Channel.Download(firm, context, id);
            }
        }

        public PResponse Upload(Stream multipartBodyStream)
        {
            // Mono's WCF client sends every body as application/xml (a Stream as XML of its
            // fields), so there the form goes out by WebClient as the raw body it is.
            if (Type.GetType("Mono.Runtime") != null)
                using (var web = MonoWebClient())
                using (var body = new MemoryStream())
                {
                    web.Headers[HttpRequestHeader.ContentType] = "application/octet-stream";
                    // The stream is read from its current position to its end, so a stream that
                    // was already read must be rewound before it is passed in.
                    multipartBodyStream.CopyTo(body);
                    // The reply bytes are decoded as UTF-8 and parsed as JSON into PResponse,
                    // matching the contract's JSON response format for Upload.
                    return JsonConvert.DeserializeObject<PResponse>(System.Text.Encoding.UTF8.GetString(web.UploadData(Endpoint.Address.Uri.ToString().TrimEnd('/') + "/Upload", body.ToArray())));
                }
            using (new OperationContextScope(this.InnerChannel))
            {
                return this.Channel.Upload(multipartBodyStream);
            }
        }

        public PResponse Upload(string firm, string context, string id, string comment, string filename, string mimeType, Stream fileStream)
        {
            // The multipart body is built first for both paths. Under Mono it goes through
            // Upload(Stream) above; otherwise it goes straight to the channel.
            var body = PConverter.ToMultipartFormBody4upload(firm, context, id, filename, mimeType, comment, fileStream);
            if (Type.GetType("Mono.Runtime") != null)
                return Upload(body);
            using (new OperationContextScope(this.InnerChannel))
            {
                return this.Channel.Upload(body);
            }
        }

        public PResponse DeleteFile(string firm, string context, string id)
        {
            using (new OperationContextScope(this.InnerChannel))
            {
                return this.Channel.DeleteFile(firm, context, id);
            }
        }

        public PWorkflowResponse Inputs(string firm, string id)
        {
            using (new OperationContextScope(this.InnerChannel))
            {
                return this.Channel.Inputs(firm, id);
            }
        }

        public PWorkflowResponse Execute(PWorkflowRequest request)
        {
            using (new OperationContextScope(this.InnerChannel))
            {
                return this.Channel.Execute(request);
            }
        }

        /// <summary>
        /// The XML operations go through the same scope and cookie path; their serialization
        /// follows the XmlSerializerFormat marks on the contract.
        /// </summary>
        public XResponse XmlRead(string firm, string context, string id, string format, string field)
        {
            using (new OperationContextScope(this.InnerChannel))
            {
                return this.Channel.XmlRead(firm, context, id, format, field);
            }
        }

        public XResponse XmlWrite(XDocument request)
        {
            using (new OperationContextScope(this.InnerChannel))
            {
                return this.Channel.XmlWrite(request);
            }
        }

        public XResponse XmlList(string firm, string context, string filter, string value, string format, string listid, string maxcount)
        {
            using (new OperationContextScope(this.InnerChannel))
            {
                return this.Channel.XmlList(firm, context, filter, value, format, listid, maxcount);
            }
        }
    }
}
