// Stand-in for Aspose.HTML's DOM (the real library is not served): Node, Element, Text, Attr,
// Document and their collections, each a view on an HtmlAgilityPack node.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.CompilerServices;
using HtmlAgilityPack;

namespace Aspose.Html.Dom
{
    public class Node
    {
        public const ushort ELEMENT_NODE = 1;
        public const ushort ATTRIBUTE_NODE = 2;
        public const ushort TEXT_NODE = 3;
        public const ushort COMMENT_NODE = 8;
        public const ushort DOCUMENT_NODE = 9;

        static readonly ConditionalWeakTable<HtmlNode, Node> Views = new ConditionalWeakTable<HtmlNode, Node>();

        internal HtmlNode Inner { get; private set; }

        internal Node(HtmlNode inner)
        {
            Inner = inner;
            // A document made by its constructor is the view of its root, so OwnerDocument finds it.
            if (inner?.NodeType == HtmlNodeType.Document && !Views.TryGetValue(inner, out _)) Views.Add(inner, this);
        }

        /// <summary>The one view of an HtmlAgilityPack node, typed by its tag.</summary>
        internal static Node Wrap(HtmlNode inner)
        {
            if (inner == null) return null;
            return Views.GetValue(inner, Create);
        }

        static Node Create(HtmlNode n)
        {
            switch (n.NodeType)
            {
                case HtmlNodeType.Text: return new Text(n);
                case HtmlNodeType.Comment: return new Comment(n);
                case HtmlNodeType.Document: return new Document(n);
            }
            switch (n.Name.ToLowerInvariant())
            {
                case "a": return new HTMLAnchorElement(n);
                case "br": return new HTMLBRElement(n);
                case "div": return new HTMLDivElement(n);
                case "p": return new HTMLParagraphElement(n);
                case "meta": return new HTMLMetaElement(n);
                case "table": return new HTMLTableElement(n);
                default: return new HTMLElement(n);
            }
        }

        /// <summary>Text as HTML source: only &amp;, &lt; and &gt; are escaped (other characters stay as they are).</summary>
        internal static string Escape(string text) => text.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;");

        public virtual string NodeName => Inner.NodeType == HtmlNodeType.Text ? "#text" : Inner.Name.ToUpperInvariant();

        public ushort NodeType
        {
            get
            {
                switch (Inner.NodeType)
                {
                    case HtmlNodeType.Text: return TEXT_NODE;
                    case HtmlNodeType.Comment: return COMMENT_NODE;
                    case HtmlNodeType.Document: return DOCUMENT_NODE;
                    default: return ELEMENT_NODE;
                }
            }
        }

        public Node ParentNode => Wrap(Inner.ParentNode);

        public Element ParentElement => Wrap(Inner.ParentNode) as Element;

        public Document OwnerDocument => Inner.NodeType == HtmlNodeType.Document ? null : (Document)Wrap(Inner.OwnerDocument.DocumentNode);

        public Node FirstChild => Wrap(Inner.FirstChild);

        public Node NextSibling => Wrap(Inner.NextSibling);

        public NodeList ChildNodes => new NodeList(Inner);

        public NamedNodeMap Attributes => new NamedNodeMap(Inner);

        public bool HasChildNodes() => Inner.HasChildNodes;

        public bool HasAttributes() => Inner.HasAttributes;

        public virtual string TextContent
        {
            get => HtmlEntity.DeEntitize(Inner.InnerText);
            set
            {
                if (Inner.NodeType == HtmlNodeType.Text)
                {
                    ((HtmlTextNode)Inner).Text = Escape(value ?? string.Empty);
                }
                else
                {
                    Inner.RemoveAllChildren();
                    Inner.AppendChild(Inner.OwnerDocument.CreateTextNode(Escape(value ?? string.Empty)));
                }
            }
        }

        public Node AppendChild(Node node)
        {
            if (node.Inner.ParentNode != null) node.Inner.Remove();
            Inner.AppendChild(node.Inner);
            return node;
        }

        public Node InsertBefore(Node node, Node child)
        {
            if (node.Inner.ParentNode != null) node.Inner.Remove();
            if (child == null) Inner.AppendChild(node.Inner);
            else Inner.InsertBefore(node.Inner, child.Inner);
            return node;
        }

        public Node RemoveChild(Node child)
        {
            Inner.RemoveChild(child.Inner);
            return child;
        }

        public Node CloneNode(bool deep) => Wrap(Inner.CloneNode(deep));

        public override string ToString() => GetType().FullName;
    }

    public class Attr : Node
    {
        readonly HtmlAttribute _attribute;

        internal Attr(HtmlAttribute attribute) : base(null)
        {
            _attribute = attribute;
        }

        public string Name => _attribute.Name;

        public override string NodeName => _attribute.Name;

        public string Value
        {
            get => HtmlEntity.DeEntitize(_attribute.Value);
            set => _attribute.Value = value;
        }
    }

    public class NamedNodeMap : IEnumerable<Attr>
    {
        readonly HtmlNode _owner;

        internal NamedNodeMap(HtmlNode owner)
        {
            _owner = owner;
        }

        public int Length => _owner.Attributes.Count;

        /// <summary>The attribute of that name (any case), or null.</summary>
        public Attr this[string name]
        {
            get
            {
                HtmlAttribute attribute = _owner.Attributes.FirstOrDefault(a => string.Equals(a.Name, name, StringComparison.OrdinalIgnoreCase));
                return attribute == null ? null : new Attr(attribute);
            }
        }

        public IEnumerator<Attr> GetEnumerator() => _owner.Attributes.Select(a => new Attr(a)).GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class NodeList : IEnumerable<Node>
    {
        readonly HtmlNode _owner;

        internal NodeList(HtmlNode owner)
        {
            _owner = owner;
        }

        public int Length => _owner.ChildNodes.Count;

        public int Count => _owner.ChildNodes.Count;

        public Node this[int index] => Node.Wrap(_owner.ChildNodes[index]);

        /// <summary>A snapshot, so the caller may change the tree while it walks.</summary>
        public IEnumerator<Node> GetEnumerator() => _owner.ChildNodes.ToList().Select(Node.Wrap).GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class Text : Node
    {
        internal Text(HtmlNode inner) : base(inner) { }

        public string Data
        {
            get => TextContent;
            set => TextContent = value;
        }

        /// <summary>This node and the text nodes that follow it, without an element in between.</summary>
        IEnumerable<HtmlNode> Logical()
        {
            for (HtmlNode n = Inner; n != null && n.NodeType == HtmlNodeType.Text; n = n.NextSibling) yield return n;
        }

        public string WholeText => string.Concat(Logical().Select(n => HtmlEntity.DeEntitize(n.InnerText)));

        /// <summary>Keeps the text before offset here; the rest becomes a new text node right after it.</summary>
        public Text SplitText(int offset)
        {
            string data = Data;
            if (offset < 0 || offset > data.Length) throw new ArgumentOutOfRangeException(nameof(offset));
            Data = data.Substring(0, offset);
            HtmlNode rest = Inner.OwnerDocument.CreateTextNode(Escape(data.Substring(offset)));
            Inner.ParentNode.InsertAfter(rest, Inner);
            return (Text)Wrap(rest);
        }

        /// <summary>Replaces this text and the text nodes that follow it by content; null (node removed) when content is empty.</summary>
        public Text ReplaceWholeText(string content)
        {
            foreach (HtmlNode n in Logical().Where(n => n != Inner).ToList()) n.Remove();
            if (string.IsNullOrEmpty(content))
            {
                Inner.Remove();
                return null;
            }
            Data = content;
            return this;
        }
    }

    public class Comment : Node
    {
        internal Comment(HtmlNode inner) : base(inner) { }
    }

    public class Element : Node
    {
        internal Element(HtmlNode inner) : base(inner) { }

        public string TagName => NodeName;

        public Collections.HTMLCollection Children => new Collections.HTMLCollection(Inner.ChildNodes.Where(n => n.NodeType == HtmlNodeType.Element));

        public string Id
        {
            get => Inner.Id;
            set => Inner.Id = value;
        }

        public string InnerHTML
        {
            get => Inner.InnerHtml;
            set => Inner.InnerHtml = value;
        }

        public string OuterHTML => Inner.OuterHtml;

        public string GetAttribute(string name) => Attributes[name]?.Value;

        public void SetAttribute(string name, string value) => Inner.SetAttributeValue(name, value);

        public void RemoveAttribute(string name) => Inner.Attributes.Remove(name);

        public Collections.HTMLCollection GetElementsByTagName(string tagName)
            => new Collections.HTMLCollection(Inner.Descendants().Where(n => n.NodeType == HtmlNodeType.Element && (tagName == "*" || string.Equals(n.Name, tagName, StringComparison.OrdinalIgnoreCase))));
    }

    public class Document : Node
    {
        internal Document(HtmlNode inner) : base(inner) { }

        internal HtmlDocument HtmlDocument => Inner.OwnerDocument;

        public Element DocumentElement => (Element)Wrap(Inner.ChildNodes.FirstOrDefault(n => n.NodeType == HtmlNodeType.Element && n.Name == "html") ?? Inner.ChildNodes.FirstOrDefault(n => n.NodeType == HtmlNodeType.Element));

        public Element CreateElement(string localName) => (Element)Wrap(HtmlDocument.CreateElement(localName));

        public Text CreateTextNode(string data) => (Text)Wrap(HtmlDocument.CreateTextNode(Escape(data ?? string.Empty)));

        public Collections.HTMLCollection GetElementsByTagName(string tagName)
            => new Collections.HTMLCollection(Inner.Descendants().Where(n => n.NodeType == HtmlNodeType.Element && (tagName == "*" || string.Equals(n.Name, tagName, StringComparison.OrdinalIgnoreCase))));
    }
}

namespace Aspose.Html.Collections
{
    using Aspose.Html.Dom;

    public class HTMLCollection : IEnumerable<Element>
    {
        readonly List<HtmlNode> _nodes;

        internal HTMLCollection(IEnumerable<HtmlNode> nodes)
        {
            _nodes = nodes.ToList();
        }

        public int Length => _nodes.Count;

        public Element this[int index] => (Element)Node.Wrap(_nodes[index]);

        public IEnumerator<Element> GetEnumerator() => _nodes.Select(n => (Element)Node.Wrap(n)).GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }
}
