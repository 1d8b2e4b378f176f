// Stand-in for Aspose.HTML's HTMLDocument and element classes (the real library is not served):
// the document is parsed by HtmlAgilityPack; html, head and body are added where the source lacks them.
using System;
using System.IO;
using System.Linq;
using HtmlAgilityPack;
using Aspose.Html.Dom;

namespace Aspose.Html
{
    public class HTMLElement : Element
    {
        internal HTMLElement(HtmlNode inner) : base(inner) { }
    }

    public class HTMLAnchorElement : HTMLElement
    {
        internal HTMLAnchorElement(HtmlNode inner) : base(inner) { }

        public string Href
        {
            get => GetAttribute("href") ?? string.Empty;
            set => SetAttribute("href", value);
        }
    }

    public class HTMLBRElement : HTMLElement
    {
        internal HTMLBRElement(HtmlNode inner) : base(inner) { }
    }

    public class HTMLDivElement : HTMLElement
    {
        internal HTMLDivElement(HtmlNode inner) : base(inner) { }
    }

    public class HTMLParagraphElement : HTMLElement
    {
        internal HTMLParagraphElement(HtmlNode inner) : base(inner) { }
    }

    public class HTMLTableElement : HTMLElement
    {
        internal HTMLTableElement(HtmlNode inner) : base(inner) { }
    }

    public class HTMLMetaElement : HTMLElement
    {
        internal HTMLMetaElement(HtmlNode inner) : base(inner) { }

        public string Name
        {
            get => GetAttribute("name") ?? string.Empty;
            set => SetAttribute("name", value);
        }

        public string Content
        {
            get => GetAttribute("content") ?? string.Empty;
            set => SetAttribute("content", value);
        }
    }

    public class HTMLDocument : Document, IDisposable
    {
        /// <summary>Loads the HTML file at the path (or URL of a local file).</summary>
        public HTMLDocument(string address) : this(Parse(File.ReadAllText(ToPath(address))), address) { }

        /// <summary>Parses the HTML content; baseUri only resolves relative addresses.</summary>
        public HTMLDocument(string content, string baseUri) : this(Parse(content), baseUri) { }

        HTMLDocument(HtmlDocument document, string baseUri) : base(document.DocumentNode)
        {
            BaseURI = baseUri;
            Complete(document);
        }

        public string BaseURI { get; }

        static string ToPath(string address)
            => Uri.TryCreate(address, UriKind.Absolute, out Uri uri) && uri.IsFile ? uri.LocalPath : address;

        static HtmlDocument Parse(string content)
        {
            HtmlDocument document = new HtmlDocument();
            document.OptionWriteEmptyNodes = false;
            document.LoadHtml(content ?? string.Empty);
            return document;
        }

        /// <summary>As an HTML parser does: every document has html, head and body elements.</summary>
        static void Complete(HtmlDocument document)
        {
            HtmlNode root = document.DocumentNode;
            HtmlNode html = root.ChildNodes.FirstOrDefault(n => n.Name == "html");
            if (html == null)
            {
                html = document.CreateElement("html");
                foreach (HtmlNode child in root.ChildNodes.Where(n => n.NodeType != HtmlNodeType.Comment || true).ToList())
                {
                    if (child.Name == "!doctype") continue;
                    child.Remove();
                    html.AppendChild(child);
                }
                root.AppendChild(html);
            }
            HtmlNode head = html.ChildNodes.FirstOrDefault(n => n.Name == "head");
            HtmlNode body = html.ChildNodes.FirstOrDefault(n => n.Name == "body");
            if (body == null)
            {
                body = document.CreateElement("body");
                foreach (HtmlNode child in html.ChildNodes.Where(n => n.Name != "head").ToList())
                {
                    child.Remove();
                    body.AppendChild(child);
                }
                html.AppendChild(body);
            }
            if (head == null)
            {
                head = document.CreateElement("head");
                html.PrependChild(head);
            }
        }

        public HTMLElement Body => (HTMLElement)Wrap(Inner.SelectSingleNode("//body"));

        public HTMLElement Head => (HTMLElement)Wrap(Inner.SelectSingleNode("//head"));

        public void Save(string path) => File.WriteAllText(path, Inner.OuterHtml);

        public void Save(IO.IOutputStorage outputStorage)
        {
            IO.OutputStream stream = outputStorage.CreateStream(new IO.OutputStreamContext(BaseURI));
            try
            {
                using (StreamWriter writer = new StreamWriter(stream, new System.Text.UTF8Encoding(false), 4096, true))
                {
                    writer.Write(Inner.OuterHtml);
                }
            }
            finally
            {
                outputStorage.ReleaseStream(stream);
            }
        }

        public void Dispose() { }
    }
}
