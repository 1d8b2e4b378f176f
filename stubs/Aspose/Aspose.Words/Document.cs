// Stand-in for Aspose.Words' Document (the real library is not served). DOCX is read and written
// through DocumentFormat.OpenXml (paragraphs, runs, tables, bookmarks, document variables and
// properties); plain text, HTML and RTF are read as text and written here; PDF is written as text
// pages and images as a one-page PDF is not available. Old binary DOC cannot be read.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Text.RegularExpressions;
using Aspose.Words.Drawing;
using Aspose.Words.Loading;
using Aspose.Words.Properties;
using Aspose.Words.Replacing;
using Aspose.Words.Saving;
using Aspose.Words.Tables;

namespace Aspose.Words
{
    public class License
    {
        /// <summary>Takes the licence and grants nothing.</summary>
        public void SetLicense(string licenseName) { }
        public void SetLicense(Stream stream) { }
    }

    public enum LoadFormat { Auto, Doc, Dot, Docx, Docm, Dotx, Dotm, FlatOpc, FlatOpcMacroEnabled, FlatOpcTemplate, FlatOpcTemplateMacroEnabled, Rtf, WordML, Html, Mhtml, Odt, Ott, DocPreWord60, Text, Markdown, Pdf, Unknown }

    public enum SaveFormat { Unknown, Doc, Dot, Docx, Docm, Dotx, Dotm, FlatOpc, Rtf, WordML, Pdf, Xps, Html, Mhtml, Epub, Odt, Ott, Text, Tiff, Png, Bmp, Jpeg, Gif, Svg }

    public enum ImportFormatMode { UseDestinationStyles, KeepSourceFormatting, KeepDifferentStyles }

    public enum WarningType { None, DataLossCategory, MajorFormattingLoss, MinorFormattingLoss, FontSubstitution, UnexpectedContent, Hint }

    public enum WarningSource { Unknown, Docx, Doc, Rtf, Html, Text, Layout }

    public class WarningInfo
    {
        public WarningInfo(WarningType warningType, WarningSource source, string description)
        {
            WarningType = warningType;
            Source = source;
            Description = description;
        }

        public WarningType WarningType { get; }
        public WarningSource Source { get; }
        public string Description { get; }
    }

    public interface IWarningCallback
    {
        void Warning(WarningInfo info);
    }

    public interface IHyphenationCallback
    {
        void RequestDictionary(string language);
    }

    public class IncorrectPasswordException : Exception
    {
        public IncorrectPasswordException(string message) : base(message) { }
    }

    public class UnsupportedFileFormatException : Exception
    {
        public UnsupportedFileFormatException(string message) : base(message) { }
    }

    /// <summary>Hyphenation dictionaries by language; registration is remembered, nothing hyphenates.</summary>
    public static class Hyphenation
    {
        private static readonly HashSet<string> Registered = new HashSet<string>(StringComparer.OrdinalIgnoreCase);

        public static IHyphenationCallback Callback { get; set; }

        public static bool IsDictionaryRegistered(string language) { lock (Registered) return Registered.Contains(language); }

        public static void RegisterDictionary(string language, string fileName) { lock (Registered) Registered.Add(language); }

        public static void RegisterDictionary(string language, Stream stream) { lock (Registered) Registered.Add(language); }

        public static void UnregisterDictionary(string language) { lock (Registered) Registered.Remove(language); }
    }

    public class FileFormatInfo
    {
        internal FileFormatInfo(LoadFormat loadFormat, bool isEncrypted)
        {
            LoadFormat = loadFormat;
            IsEncrypted = isEncrypted;
        }

        public LoadFormat LoadFormat { get; }
        public bool IsEncrypted { get; }
    }

    public static class FileFormatUtil
    {
        public static FileFormatInfo DetectFileFormat(string fileName)
        {
            using (FileStream stream = File.OpenRead(fileName))
                return DetectFileFormat(stream);
        }

        public static FileFormatInfo DetectFileFormat(Stream stream)
        {
            long position = stream.CanSeek ? stream.Position : 0;
            byte[] head = new byte[1024];
            int read = stream.Read(head, 0, head.Length);
            if (stream.CanSeek) stream.Position = position;
            return new FileFormatInfo(Detect(head, read), false);
        }

        internal static LoadFormat Detect(byte[] head, int read)
        {
            if (read >= 4 && head[0] == 0x50 && head[1] == 0x4B)
            {
                string text = Encoding.ASCII.GetString(head, 0, read);
                return text.Contains("opendocument.text") ? LoadFormat.Odt : LoadFormat.Docx;
            }
            if (read >= 4 && head[0] == 0xD0 && head[1] == 0xCF && head[2] == 0x11 && head[3] == 0xE0) return LoadFormat.Doc;
            if (read >= 4 && head[0] == 0x25 && head[1] == 0x50 && head[2] == 0x44 && head[3] == 0x46) return LoadFormat.Pdf;
            string start = Encoding.UTF8.GetString(head, 0, read).TrimStart('\uFEFF', ' ', '\r', '\n', '\t');
            if (start.StartsWith("{\\rtf", StringComparison.Ordinal)) return LoadFormat.Rtf;
            if (start.StartsWith("MIME-Version", StringComparison.OrdinalIgnoreCase)) return LoadFormat.Mhtml;
            if (start.StartsWith("<", StringComparison.Ordinal) && Regex.IsMatch(start, "<(html|!doctype html|body|p|div)", RegexOptions.IgnoreCase)) return LoadFormat.Html;
            if (start.StartsWith("<?xml", StringComparison.Ordinal) && start.Contains("pkg:package")) return LoadFormat.FlatOpc;
            return read == 0 ? LoadFormat.Unknown : LoadFormat.Text;
        }

        public static SaveFormat LoadFormatToSaveFormat(LoadFormat loadFormat)
        {
            switch (loadFormat)
            {
                case LoadFormat.Doc: return SaveFormat.Doc;
                case LoadFormat.Dot: return SaveFormat.Dot;
                case LoadFormat.Docx: return SaveFormat.Docx;
                case LoadFormat.Docm: return SaveFormat.Docm;
                case LoadFormat.Dotx: return SaveFormat.Dotx;
                case LoadFormat.Dotm: return SaveFormat.Dotm;
                case LoadFormat.FlatOpc: return SaveFormat.FlatOpc;
                case LoadFormat.Rtf: return SaveFormat.Rtf;
                case LoadFormat.WordML: return SaveFormat.WordML;
                case LoadFormat.Html: return SaveFormat.Html;
                case LoadFormat.Mhtml: return SaveFormat.Mhtml;
                case LoadFormat.Odt: return SaveFormat.Odt;
                case LoadFormat.Ott: return SaveFormat.Ott;
                case LoadFormat.Text: return SaveFormat.Text;
                case LoadFormat.Pdf: return SaveFormat.Pdf;
                default: throw new ArgumentException("Cannot convert this load format to a save format.");
            }
        }

        public static SaveFormat ContentTypeToSaveFormat(string contentType)
        {
            switch ((contentType ?? string.Empty).ToLowerInvariant())
            {
                case "application/msword": return SaveFormat.Doc;
                case "application/vnd.openxmlformats-officedocument.wordprocessingml.document": return SaveFormat.Docx;
                case "application/vnd.ms-word.document.macroenabled.12": return SaveFormat.Docm;
                case "application/vnd.openxmlformats-officedocument.wordprocessingml.template": return SaveFormat.Dotx;
                case "application/rtf":
                case "text/rtf": return SaveFormat.Rtf;
                case "text/html": return SaveFormat.Html;
                case "message/rfc822":
                case "multipart/related": return SaveFormat.Mhtml;
                case "application/vnd.oasis.opendocument.text": return SaveFormat.Odt;
                case "text/plain": return SaveFormat.Text;
                case "application/pdf": return SaveFormat.Pdf;
                case "image/jpeg": return SaveFormat.Jpeg;
                case "image/png": return SaveFormat.Png;
                default: throw new ArgumentException($"Cannot convert this content type '{contentType}' to a save format.");
            }
        }
    }

    public abstract class DocumentBase : CompositeNode
    {
        protected DocumentBase() : base(null) { }

        public IWarningCallback WarningCallback { get; set; }
    }

    public class Range
    {
        private readonly CompositeNode _node;

        internal Range(CompositeNode node)
        {
            _node = node;
        }

        public string Text => _node.GetText();

        public BookmarkCollection Bookmarks => new BookmarkCollection(_node.GetChildNodes(NodeType.BookmarkStart, true).OfType<BookmarkStart>().Select(b => b.Bookmark));

        public int Replace(string pattern, string replacement) => Replace(pattern, replacement, new FindReplaceOptions());

        public int Replace(string pattern, string replacement, FindReplaceOptions options)
        {
            string expression = Regex.Escape(pattern);
            if (options?.FindWholeWordsOnly == true) expression = @"\b" + expression + @"\b";
            return Replace(new Regex(expression, options?.MatchCase == true ? RegexOptions.None : RegexOptions.IgnoreCase), replacement, options);
        }

        public int Replace(Regex pattern, string replacement) => Replace(pattern, replacement, new FindReplaceOptions());

        /// <summary>Replaces matches inside each run; the callback may change or skip each one.</summary>
        public int Replace(Regex pattern, string replacement, FindReplaceOptions options)
        {
            int count = 0;
            foreach (Run run in _node.GetChildNodes(NodeType.Run, true).OfType<Run>().ToList())
            {
                run.Text = pattern.Replace(run.Text, match =>
                {
                    ReplacingArgs args = new ReplacingArgs(run, match, match.Result(replacement ?? string.Empty));
                    if (options?.ReplacingCallback != null && options.ReplacingCallback.Replacing(args) == ReplaceAction.Skip)
                        return match.Value;
                    count++;
                    return args.Replacement;
                });
            }
            return count;
        }
    }

    public class DocumentBuilder
    {
        private CompositeNode _current;

        public DocumentBuilder() : this(new Document()) { }

        public DocumentBuilder(Document document)
        {
            Document = document;
            _current = document.LastSection.Body.LastChild as Paragraph ?? (CompositeNode)document.LastSection.Body.AppendChild(new Paragraph(document));
        }

        public Document Document { get; }

        public void MoveTo(Node node) => _current = node as CompositeNode ?? node.ParentNode;

        public void MoveToDocumentEnd() => _current = Document.LastSection.Body.LastChild as Paragraph ?? (CompositeNode)Document.LastSection.Body.AppendChild(new Paragraph(Document));

        public void Write(string text) => _current.AppendChild(new Run(Document, text));

        /// <summary>Starts a bookmark at the builder's position.</summary>
        public BookmarkStart StartBookmark(string bookmarkName) => (BookmarkStart)_current.AppendChild(new BookmarkStart(Document, bookmarkName));

        /// <summary>Ends the bookmark of that name at the builder's position.</summary>
        public BookmarkEnd EndBookmark(string bookmarkName) => (BookmarkEnd)_current.AppendChild(new BookmarkEnd(Document, bookmarkName));

        public void Writeln() => Writeln(string.Empty);

        /// <summary>Writes the text and ends the paragraph.</summary>
        public void Writeln(string text)
        {
            if (!string.IsNullOrEmpty(text)) Write(text);
            Paragraph paragraph = new Paragraph(Document);
            CompositeNode parent = _current.ParentNode ?? Document.LastSection.Body;
            parent.InsertAfter(paragraph, _current is Paragraph ? _current : parent.LastChild);
            _current = paragraph;
        }
    }

    public class Document : DocumentBase
    {
        public Document()
        {
            Section section = new Section(this);
            AppendChild(section);
            Body body = new Body(this);
            section.AppendChild(body);
            body.AppendChild(new Paragraph(this));
        }

        public Document(string fileName) : this(fileName, null) { }

        public Document(string fileName, LoadOptions loadOptions)
        {
            OriginalFileName = fileName;
            using (FileStream stream = File.OpenRead(fileName))
                Load(stream, loadOptions);
        }

        public Document(Stream stream) : this(stream, null) { }

        public Document(Stream stream, LoadOptions loadOptions)
        {
            Load(stream, loadOptions);
        }

        public override NodeType NodeType => NodeType.Document;

        public string OriginalFileName { get; }

        public Settings.CompatibilityOptions CompatibilityOptions { get; } = new Settings.CompatibilityOptions();

        /// <summary>Counts the words of the text into BuiltInDocumentProperties.Words.</summary>
        public void UpdateWordCount()
        {
            BuiltInDocumentProperties.Words = GetText().Split(new[] { ' ', '\r', '\n', '\t', '\a', '\f' }, StringSplitOptions.RemoveEmptyEntries).Length;
        }

        public override string ToString(SaveFormat saveFormat) => ToString(SaveOptions.CreateSaveOptions(saveFormat));

        /// <summary>The document written with the options (e.g. HTML, text) as a string.</summary>
        public string ToString(SaveOptions saveOptions)
        {
            using (MemoryStream stream = new MemoryStream())
            {
                Save(stream, saveOptions);
                return System.Text.Encoding.UTF8.GetString(stream.ToArray());
            }
        }

        public LoadFormat OriginalLoadFormat { get; private set; } = LoadFormat.Docx;

        public SectionCollection Sections => new SectionCollection(this);

        public Section FirstSection => Children.OfType<Section>().FirstOrDefault();

        public Section LastSection => Children.OfType<Section>().LastOrDefault();

        public Range Range => new Range(this);

        public BuiltInDocumentProperties BuiltInDocumentProperties { get; private set; } = new BuiltInDocumentProperties();

        public CustomDocumentProperties CustomDocumentProperties { get; private set; } = new CustomDocumentProperties();

        public VariableCollection Variables { get; private set; } = new VariableCollection();

        public HyphenationOptions HyphenationOptions { get; } = new HyphenationOptions();

        /// <summary>Whether changes are tracked (DOCX settings w:trackRevisions).</summary>
        public bool TrackRevisions { get; set; }

        /// <summary>Whether the read document holds tracked insertions or deletions.</summary>
        public bool HasRevisions { get; internal set; }

        public Document Clone()
        {
            Document copy = new Document();
            copy.RemoveAllChildren();
            foreach (Node child in Children) copy.AppendChild(child.CloneTo(copy, true));
            copy.OriginalLoadFormat = OriginalLoadFormat;
            copy.BuiltInDocumentProperties = BuiltInDocumentProperties.Copy();
            copy.CustomDocumentProperties = CustomDocumentProperties.Copy();
            copy.Variables = Variables.Copy();
            return copy;
        }

        internal override Node CloneTo(DocumentBase document, bool deep) => Clone();

        public void Save(string fileName) => Save(fileName, SaveOptions.CreateSaveOptions(fileName));

        public void Save(string fileName, SaveFormat saveFormat) => Save(fileName, SaveOptions.CreateSaveOptions(saveFormat));

        public void Save(string fileName, SaveOptions saveOptions)
        {
            using (FileStream stream = File.Create(fileName))
                Save(stream, saveOptions);
        }

        public void Save(Stream stream, SaveFormat saveFormat) => Save(stream, SaveOptions.CreateSaveOptions(saveFormat));

        public void Save(Stream stream, SaveOptions saveOptions) => DocumentWriter.Write(this, stream, saveOptions ?? new OoxmlSaveOptions());

        private void Load(Stream stream, LoadOptions loadOptions)
        {
            byte[] data;
            using (MemoryStream memory = new MemoryStream())
            {
                stream.CopyTo(memory);
                data = memory.ToArray();
            }
            WarningCallback = loadOptions?.WarningCallback;
            LoadFormat format = loadOptions == null || loadOptions.LoadFormat == LoadFormat.Auto ? FileFormatUtil.Detect(data, Math.Min(1024, data.Length)) : loadOptions.LoadFormat;
            OriginalLoadFormat = format;
            switch (format)
            {
                case LoadFormat.Docx:
                case LoadFormat.Docm:
                case LoadFormat.Dotx:
                case LoadFormat.Dotm:
                    DocumentReader.ReadDocx(this, data);
                    break;
                case LoadFormat.Doc:
                case LoadFormat.Dot:
                    if (!string.IsNullOrEmpty(loadOptions?.Password))
                        throw new IncorrectPasswordException("The document password is incorrect.");
                    throw new UnsupportedFileFormatException("Reading binary Word documents is not available.");
                default:
                    Encoding encoding = loadOptions?.Encoding ?? Encoding.UTF8;
                    DocumentReader.ReadText(this, encoding.GetString(data), format);
                    break;
            }
        }
    }

    public class HyphenationOptions
    {
        /// <summary>Whether the text is hyphenated automatically (DOCX settings w:autoHyphenation).</summary>
        public bool AutoHyphenation { get; set; }
    }

    public class SectionCollection : IEnumerable<Section>
    {
        private readonly Document _document;

        internal SectionCollection(Document document)
        {
            _document = document;
        }

        private List<Section> Sections => _document.Children.OfType<Section>().ToList();

        public int Count => Sections.Count;

        public Section this[int index] => Sections[index];

        public void Remove(Node node) => _document.RemoveChild(node);

        public void RemoveAt(int index) => _document.RemoveChild(Sections[index]);

        public void Add(Section section) => _document.AppendChild(section);

        public IEnumerator<Section> GetEnumerator() => Sections.GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    /// <summary>Document variables (w:docVars) by name.</summary>
    public class VariableCollection : IEnumerable<KeyValuePair<string, string>>
    {
        private readonly List<KeyValuePair<string, string>> _items = new List<KeyValuePair<string, string>>();

        public int Count => _items.Count;

        public string this[string name]
        {
            get => _items.FirstOrDefault(i => string.Equals(i.Key, name, StringComparison.OrdinalIgnoreCase)).Value;
            set => Add(name, value);
        }

        public string this[int index] => _items[index].Value;

        public void Add(string name, string value)
        {
            int index = IndexOfKey(name);
            if (index >= 0) _items[index] = new KeyValuePair<string, string>(_items[index].Key, value);
            else _items.Add(new KeyValuePair<string, string>(name, value));
        }

        public bool Contains(string name) => IndexOfKey(name) >= 0;

        public int IndexOfKey(string name) => _items.FindIndex(i => string.Equals(i.Key, name, StringComparison.OrdinalIgnoreCase));

        public void Remove(string name)
        {
            int index = IndexOfKey(name);
            if (index >= 0) _items.RemoveAt(index);
        }

        public void RemoveAt(int index) => _items.RemoveAt(index);

        public void Clear() => _items.Clear();

        internal VariableCollection Copy()
        {
            VariableCollection copy = new VariableCollection();
            copy._items.AddRange(_items);
            return copy;
        }

        public IEnumerator<KeyValuePair<string, string>> GetEnumerator() => _items.GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class NodeImporter
    {
        private readonly DocumentBase _destination;

        public NodeImporter(DocumentBase srcDoc, DocumentBase dstDoc, ImportFormatMode importFormatMode)
        {
            _destination = dstDoc;
        }

        /// <summary>A copy of the node that belongs to the destination document.</summary>
        public Node ImportNode(Node srcNode, bool isImportChildren) => srcNode.CloneTo(_destination, isImportChildren);
    }
}

namespace Aspose.Words.Properties
{
    public class DocumentProperty
    {
        internal DocumentProperty(string name, object value)
        {
            Name = name;
            Value = value;
        }

        public string Name { get; }
        public object Value { get; set; }

        public override string ToString() => Convert.ToString(Value, System.Globalization.CultureInfo.InvariantCulture);
    }

    public class BuiltInDocumentProperties
    {
        public string Author { get; set; }
        public string Title { get; set; }
        public string Subject { get; set; }
        public string Keywords { get; set; }
        public string Comments { get; set; }
        public DateTime CreatedTime { get; set; }
        public DateTime LastSavedTime { get; set; }

        /// <summary>The number of words, as counted by Document.UpdateWordCount.</summary>
        public int Words { get; set; }

        internal BuiltInDocumentProperties Copy() => (BuiltInDocumentProperties)MemberwiseClone();
    }

    public class CustomDocumentProperties : IEnumerable<DocumentProperty>
    {
        private readonly List<DocumentProperty> _items = new List<DocumentProperty>();

        public int Count => _items.Count;

        public DocumentProperty this[string name] => _items.FirstOrDefault(p => string.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase));

        public DocumentProperty this[int index] => _items[index];

        private DocumentProperty Set(string name, object value)
        {
            DocumentProperty property = this[name];
            if (property == null) _items.Add(property = new DocumentProperty(name, value));
            else property.Value = value;
            return property;
        }

        public DocumentProperty Add(string name, string value) => Set(name, value);
        public DocumentProperty Add(string name, int value) => Set(name, value);
        public DocumentProperty Add(string name, double value) => Set(name, value);
        public DocumentProperty Add(string name, DateTime value) => Set(name, value);
        public DocumentProperty Add(string name, bool value) => Set(name, value);

        public bool Contains(string name) => this[name] != null;

        public void Remove(string name) => _items.RemoveAll(p => string.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase));

        public void Clear() => _items.Clear();

        internal CustomDocumentProperties Copy()
        {
            CustomDocumentProperties copy = new CustomDocumentProperties();
            foreach (DocumentProperty property in _items) copy.Set(property.Name, property.Value);
            return copy;
        }

        public IEnumerator<DocumentProperty> GetEnumerator() => _items.GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }
}

namespace Aspose.Words.Replacing
{
    public enum ReplaceAction { Replace, Skip, Stop }

    public interface IReplacingCallback
    {
        ReplaceAction Replacing(ReplacingArgs args);
    }

    public class ReplacingArgs
    {
        internal ReplacingArgs(Node matchNode, Match match, string replacement)
        {
            MatchNode = matchNode;
            Match = match;
            Replacement = replacement;
        }

        public Node MatchNode { get; }
        public Match Match { get; }
        public int MatchOffset => Match.Index;
        public string Replacement { get; set; }
    }

    public class FindReplaceOptions
    {
        public bool FindWholeWordsOnly { get; set; }
        public bool MatchCase { get; set; }
        public IReplacingCallback ReplacingCallback { get; set; }
    }
}

namespace Aspose.Words.Loading
{
    public class LoadOptions
    {
        public LoadOptions() { }

        public LoadOptions(string password)
        {
            Password = password;
        }

        public LoadFormat LoadFormat { get; set; }
        public string Password { get; set; }
        public string BaseUri { get; set; }
        public Encoding Encoding { get; set; }
        public IWarningCallback WarningCallback { get; set; }
        public Settings.MsWordVersion MswVersion { get; set; }
    }
}

namespace Aspose.Words.Settings
{
    public enum MsWordVersion { Word2000, Word2002, Word2003, Word2007, Word2010, Word2013, Word2016, Word2019 }

    /// <summary>The Word version the document is written for (kept; the writer emits one DOCX dialect).</summary>
    public class CompatibilityOptions
    {
        public MsWordVersion OptimizedFor { get; private set; } = MsWordVersion.Word2019;

        public void OptimizeFor(MsWordVersion version) => OptimizedFor = version;
    }
}
