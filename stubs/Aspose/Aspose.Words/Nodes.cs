// Stand-in for Aspose.Words' document tree (the real library is not served): Document, Section,
// Body, Paragraph, Run, Table, Row, Cell, Shape, bookmark and field marks, with the navigation
// and editing members the callers use.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Text;

namespace Aspose.Words
{
    public enum NodeType { Any, Document, Section, Body, Paragraph, Run, Table, Row, Cell, Shape, BookmarkStart, BookmarkEnd, FieldStart, FieldSeparator, FieldEnd, Comment, CommentRangeStart, CommentRangeEnd, HeaderFooter }

    public static class ControlChar
    {
        public const string PageBreak = "\f";
        public const string ParagraphBreak = "\r";
        public const string Cell = "\a";
        public const string Tab = "\t";
        public const string LineBreak = "\v";
    }

    public abstract class Node
    {
        protected Node(DocumentBase document)
        {
            Document = document;
        }

        public abstract NodeType NodeType { get; }

        public DocumentBase Document { get; internal set; }

        public CompositeNode ParentNode { get; internal set; }

        public virtual bool IsComposite => false;

        public Node NextSibling
        {
            get
            {
                if (ParentNode == null) return null;
                int index = ParentNode.Children.IndexOf(this);
                return index + 1 < ParentNode.Children.Count ? ParentNode.Children[index + 1] : null;
            }
        }

        public Node PreviousSibling
        {
            get
            {
                if (ParentNode == null) return null;
                int index = ParentNode.Children.IndexOf(this);
                return index > 0 ? ParentNode.Children[index - 1] : null;
            }
        }

        public void Remove() => ParentNode?.RemoveChild(this);

        public CompositeNode GetAncestor(NodeType ancestorType)
        {
            for (CompositeNode node = ParentNode; node != null; node = node.ParentNode)
                if (node.NodeType == ancestorType) return node;
            return null;
        }

        public Node Clone(bool isCloneChildren) => CloneTo(Document, isCloneChildren);

        internal abstract Node CloneTo(DocumentBase document, bool deep);

        public virtual string GetText() => string.Empty;

        public override string ToString() => GetText();

        /// <summary>The node's text; only the plain-text format is modelled for nodes below the document.</summary>
        public virtual string ToString(SaveFormat saveFormat) => GetText();
    }

    public class NodeCollection : IEnumerable<Node>
    {
        private readonly List<Node> _nodes;

        internal NodeCollection(IEnumerable<Node> nodes)
        {
            _nodes = nodes.ToList();
        }

        public int Count => _nodes.Count;

        public Node this[int index] => index < 0 ? _nodes[_nodes.Count + index] : _nodes[index];

        public Node[] ToArray() => _nodes.ToArray();

        public int IndexOf(Node node) => _nodes.IndexOf(node);

        public IEnumerator<Node> GetEnumerator() => _nodes.GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public abstract class CompositeNode : Node
    {
        internal readonly List<Node> Children = new List<Node>();

        protected CompositeNode(DocumentBase document) : base(document) { }

        public override bool IsComposite => true;

        public NodeCollection ChildNodes => new NodeCollection(Children);

        public Node FirstChild => Children.FirstOrDefault();

        public Node LastChild => Children.LastOrDefault();

        public bool HasChildNodes => Children.Count > 0;

        public int Count => Children.Count;

        public Node AppendChild(Node newChild) => Insert(Children.Count, newChild);

        public Node PrependChild(Node newChild) => Insert(0, newChild);

        public Node InsertAfter(Node newChild, Node refChild) => Insert(refChild == null ? 0 : Children.IndexOf(refChild) + 1, newChild);

        public Node InsertBefore(Node newChild, Node refChild) => Insert(refChild == null ? Children.Count : Children.IndexOf(refChild), newChild);

        private Node Insert(int index, Node newChild)
        {
            if (newChild.ParentNode == this && Children.IndexOf(newChild) < index) index--;
            newChild.ParentNode?.RemoveChild(newChild);
            Children.Insert(Math.Max(0, Math.Min(index, Children.Count)), newChild);
            newChild.ParentNode = this;
            return newChild;
        }

        public Node RemoveChild(Node oldChild)
        {
            if (Children.Remove(oldChild)) oldChild.ParentNode = null;
            return oldChild;
        }

        public void RemoveAllChildren()
        {
            foreach (Node child in Children) child.ParentNode = null;
            Children.Clear();
        }

        public int IndexOf(Node child) => Children.IndexOf(child);

        internal IEnumerable<Node> Descendants()
        {
            foreach (Node child in Children)
            {
                yield return child;
                if (child is CompositeNode composite)
                    foreach (Node descendant in composite.Descendants())
                        yield return descendant;
            }
        }

        public NodeCollection GetChildNodes(NodeType nodeType, bool isDeep)
            => new NodeCollection((isDeep ? Descendants() : Children).Where(n => nodeType == NodeType.Any || n.NodeType == nodeType));

        public override string GetText() => string.Concat(Children.Select(c => c.GetText()));

        internal T CloneChildrenTo<T>(T copy, bool deep) where T : CompositeNode
        {
            if (deep)
                foreach (Node child in Children)
                    copy.AppendChild(child.CloneTo(copy.Document, true));
            return copy;
        }
    }

    public class Section : CompositeNode
    {
        public Section(DocumentBase document) : base(document) { }

        public override NodeType NodeType => NodeType.Section;

        public Body Body => Children.OfType<Body>().FirstOrDefault();

        public PageSetup PageSetup { get; } = new PageSetup();

        /// <summary>Moves the content of the other section's body to the start of this one.</summary>
        public void PrependContent(Section sourceSection)
        {
            foreach (Node node in sourceSection.Body.Children.ToList().AsEnumerable().Reverse())
                Body.PrependChild(node.CloneTo(Document, true));
        }

        public void AppendContent(Section sourceSection)
        {
            foreach (Node node in sourceSection.Body.Children.ToList())
                Body.AppendChild(node.CloneTo(Document, true));
        }

        internal override Node CloneTo(DocumentBase document, bool deep) => CloneChildrenTo(new Section(document), deep);
    }

    public class PageSetup
    {
        /// <summary>Every how many lines a line number is shown; 0 when lines are not numbered (DOCX w:lnNumType).</summary>
        public int LineNumberCountBy { get; set; }
    }

    public class Body : CompositeNode
    {
        public Body(DocumentBase document) : base(document) { }

        public override NodeType NodeType => NodeType.Body;

        public Paragraph FirstParagraph => Children.OfType<Paragraph>().FirstOrDefault();

        internal override Node CloneTo(DocumentBase document, bool deep) => CloneChildrenTo(new Body(document), deep);
    }

    public class ParagraphFormat
    {
        public bool PageBreakBefore { get; set; }
    }

    public class RunCollection : IEnumerable<Run>
    {
        private readonly Paragraph _paragraph;

        internal RunCollection(Paragraph paragraph)
        {
            _paragraph = paragraph;
        }

        private List<Run> Runs => _paragraph.Children.OfType<Run>().ToList();

        public int Count => Runs.Count;

        public Run this[int index] => Runs[index];

        public Run[] ToArray() => Runs.ToArray();

        public IEnumerator<Run> GetEnumerator() => Runs.GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class Paragraph : CompositeNode
    {
        public Paragraph(DocumentBase document) : base(document) { }

        public override NodeType NodeType => NodeType.Paragraph;

        public ParagraphFormat ParagraphFormat { get; } = new ParagraphFormat();

        public RunCollection Runs => new RunCollection(this);

        public string StyleName { get; set; }

        public override string GetText() => base.GetText() + ControlChar.ParagraphBreak;

        internal override Node CloneTo(DocumentBase document, bool deep)
        {
            Paragraph copy = new Paragraph(document) { StyleName = StyleName };
            copy.ParagraphFormat.PageBreakBefore = ParagraphFormat.PageBreakBefore;
            return CloneChildrenTo(copy, deep);
        }
    }

    public class Run : Node
    {
        public Run(DocumentBase document) : this(document, string.Empty) { }

        public Run(DocumentBase document, string text) : base(document)
        {
            Text = text ?? string.Empty;
        }

        public override NodeType NodeType => NodeType.Run;

        public string Text { get; set; }

        public override string GetText() => Text;

        internal override Node CloneTo(DocumentBase document, bool deep) => new Run(document, Text);
    }

    public class BookmarkStart : Node
    {
        public BookmarkStart(DocumentBase document, string name) : base(document)
        {
            Name = name;
        }

        public override NodeType NodeType => NodeType.BookmarkStart;

        public string Name { get; set; }

        public Bookmark Bookmark => new Bookmark(this);

        internal override Node CloneTo(DocumentBase document, bool deep) => new BookmarkStart(document, Name);
    }

    public class BookmarkEnd : Node
    {
        public BookmarkEnd(DocumentBase document, string name) : base(document)
        {
            Name = name;
        }

        public override NodeType NodeType => NodeType.BookmarkEnd;

        public string Name { get; set; }

        internal override Node CloneTo(DocumentBase document, bool deep) => new BookmarkEnd(document, Name);
    }

    /// <summary>A mark kept in the tree (field start/separator/end, comment range end).</summary>
    public class Mark : Node
    {
        private readonly NodeType _nodeType;

        internal Mark(DocumentBase document, NodeType nodeType) : base(document)
        {
            _nodeType = nodeType;
        }

        public override NodeType NodeType => _nodeType;

        internal override Node CloneTo(DocumentBase document, bool deep) => new Mark(document, _nodeType);
    }

    public class Comment : CompositeNode
    {
        public Comment(DocumentBase document) : base(document) { }

        public override NodeType NodeType => NodeType.Comment;

        public override string GetText() => string.Empty;

        internal override Node CloneTo(DocumentBase document, bool deep) => CloneChildrenTo(new Comment(document), deep);
    }

    /// <summary>A named region between a bookmark start and its end.</summary>
    public class Bookmark
    {
        internal Bookmark(BookmarkStart start)
        {
            BookmarkStart = start;
        }

        public string Name
        {
            get => BookmarkStart.Name;
            set
            {
                BookmarkEnd end = BookmarkEnd;
                BookmarkStart.Name = value;
                if (end != null) end.Name = value;
            }
        }

        public BookmarkStart BookmarkStart { get; }

        public BookmarkEnd BookmarkEnd => ((CompositeNode)BookmarkStart.Document)?.GetChildNodes(NodeType.BookmarkEnd, true).OfType<BookmarkEnd>().FirstOrDefault(e => e.Name == BookmarkStart.Name);

        /// <summary>The text of the runs between start and end; setting it replaces them with one run.</summary>
        public string Text
        {
            get => string.Concat(Between().Select(n => n.GetText())).TrimEnd('\r');
            set
            {
                List<Node> between = Between().ToList();
                foreach (Node node in between.Where(n => n is Run)) node.Remove();
                BookmarkStart.ParentNode.InsertAfter(new Run(BookmarkStart.Document, value), BookmarkStart);
            }
        }

        private IEnumerable<Node> Between()
        {
            List<Node> all = ((CompositeNode)BookmarkStart.Document).Descendants().ToList();
            int start = all.IndexOf(BookmarkStart), end = all.IndexOf(BookmarkEnd);
            if (start < 0 || end < start) return Enumerable.Empty<Node>();
            return all.Skip(start + 1).Take(end - start - 1).OfType<Run>();
        }

        public void Remove()
        {
            BookmarkEnd?.Remove();
            BookmarkStart.Remove();
        }
    }

    public class BookmarkCollection : IEnumerable<Bookmark>
    {
        private readonly List<Bookmark> _bookmarks;

        internal BookmarkCollection(IEnumerable<Bookmark> bookmarks)
        {
            _bookmarks = bookmarks.ToList();
        }

        public int Count => _bookmarks.Count;

        public Bookmark this[int index] => _bookmarks[index];

        public Bookmark this[string name] => _bookmarks.FirstOrDefault(b => string.Equals(b.Name, name, StringComparison.OrdinalIgnoreCase));

        /// <summary>Removes the bookmark (its start and end) from the document; the text stays.</summary>
        public void Remove(string bookmarkName)
        {
            Bookmark bookmark = this[bookmarkName];
            if (bookmark == null) return;
            bookmark.Remove();
            _bookmarks.Remove(bookmark);
        }

        public IEnumerator<Bookmark> GetEnumerator() => _bookmarks.GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }
}

namespace Aspose.Words.Tables
{
    public class Table : CompositeNode
    {
        public Table(DocumentBase document) : base(document) { }

        public override NodeType NodeType => NodeType.Table;

        public RowCollection Rows => new RowCollection(this);

        public Row FirstRow => Children.OfType<Row>().FirstOrDefault();

        internal override Node CloneTo(DocumentBase document, bool deep) => CloneChildrenTo(new Table(document), deep);
    }

    public class RowCollection : IEnumerable<Row>
    {
        private readonly Table _table;

        internal RowCollection(Table table)
        {
            _table = table;
        }

        private List<Row> Rows => _table.Children.OfType<Row>().ToList();

        public int Count => Rows.Count;

        public Row this[int index] => Rows[index];

        public int IndexOf(Row row) => Rows.IndexOf(row);

        public void Remove(Row row) => _table.RemoveChild(row);

        public void RemoveAt(int index) => _table.RemoveChild(Rows[index]);

        public IEnumerator<Row> GetEnumerator() => Rows.GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class Row : CompositeNode
    {
        public Row(DocumentBase document) : base(document) { }

        public override NodeType NodeType => NodeType.Row;

        public Cell FirstCell => Children.OfType<Cell>().FirstOrDefault();

        public IEnumerable<Cell> Cells => Children.OfType<Cell>();

        internal override Node CloneTo(DocumentBase document, bool deep) => CloneChildrenTo(new Row(document), deep);
    }

    public class Cell : CompositeNode
    {
        public Cell(DocumentBase document) : base(document) { }

        public override NodeType NodeType => NodeType.Cell;

        public Paragraph FirstParagraph => Children.OfType<Paragraph>().FirstOrDefault();

        public override string GetText() => base.GetText() + ControlChar.Cell;

        internal override Node CloneTo(DocumentBase document, bool deep) => CloneChildrenTo(new Cell(document), deep);
    }
}

namespace Aspose.Words.Drawing
{
    public class Shape : CompositeNode
    {
        public Shape(DocumentBase document) : base(document) { }

        public override NodeType NodeType => NodeType.Shape;

        public string AlternativeText { get; set; } = string.Empty;

        public double Width { get; set; }

        public double Height { get; set; }

        internal byte[] ImageData { get; set; }

        internal override Node CloneTo(DocumentBase document, bool deep)
            => CloneChildrenTo(new Shape(document) { AlternativeText = AlternativeText, Width = Width, Height = Height, ImageData = ImageData }, deep);
    }
}
