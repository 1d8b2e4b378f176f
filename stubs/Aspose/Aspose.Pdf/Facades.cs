// Stand-in for Aspose.PDF's facades (the real library is not served): merge and split through
// PDFsharp, text extraction through PdfPig, bookmarks as an XML list, form editing on the in-memory
// form. Signing and permissions are recorded but not applied cryptographically (nothing served
// signs PDFs).
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using System.Xml.Linq;
using PdfSharp.Pdf.IO;

namespace Aspose.Pdf.Facades
{
    public enum FieldType { Text, CheckBox, Radio, ComboBox, ListBox, PushButton, MultiLineText, Barcode, InvalidNameOrType, Signature, Image, Numeric, DateTime }

    public enum SubmitFormFlag { Fdf, Html, Xfdf, FdfWithComments, XfdfWithComments, Pdf }

    public enum PdfPageDisplay { Empty }

    public abstract class Facade : IDisposable
    {
        public Document Document { get; protected set; }

        public virtual void BindPdf(Document srcDoc) => Document = srcDoc;

        public virtual void BindPdf(string srcFile) => Document = new Document(srcFile);

        public virtual void BindPdf(Stream srcStream) => Document = new Document(srcStream);

        public virtual void Save(string destFile) => Document.Save(destFile);

        public virtual void Save(Stream destStream) => Document.Save(destStream);

        public virtual void Close() { }

        public void Dispose() => Close();
    }

    public class Bookmarks : List<Bookmark>
    {
    }

    public class Bookmark
    {
        public string Title { get; set; }
        public int PageNumber { get; set; }
        public int Level { get; set; } = 1;
        public string Action { get; set; }
        public string PageDisplay { get; set; }
        public Bookmarks ChildItems { get; set; } = new Bookmarks();
    }

    /// <summary>Bookmarks (outlines) of the bound document, also as XML.</summary>
    public class PdfBookmarkEditor : Facade
    {
        public PdfBookmarkEditor() { }

        public PdfBookmarkEditor(Document document)
        {
            Document = document;
        }

        public void CreateBookmarks(Bookmark bookmark) => Document.Outlines.Add(ToOutline(bookmark));

        private OutlineItemCollection ToOutline(Bookmark bookmark)
        {
            OutlineItemCollection outline = new OutlineItemCollection(Document.Outlines) { Title = bookmark.Title, Destination = bookmark.PageNumber };
            foreach (Bookmark child in bookmark.ChildItems) outline.Add(ToOutline(child));
            return outline;
        }

        public void DeleteBookmarks() => Document.Outlines.Delete();

        public void DeleteBookmarks(string title) => Document.Outlines.Delete(title);

        public Bookmarks ExtractBookmarks()
        {
            Bookmarks result = new Bookmarks();
            void Walk(IEnumerable<OutlineItemCollection> items, int level)
            {
                foreach (OutlineItemCollection item in items)
                {
                    result.Add(new Bookmark { Title = item.Title, Level = level, PageNumber = item.Destination is int page ? page : 0 });
                    Walk(item, level + 1);
                }
            }
            Walk(Document.Outlines, 1);
            return result;
        }

        public void ExportBookmarksToXML(string xmlFile)
        {
            using (FileStream stream = File.Create(xmlFile)) ExportBookmarksToXML(stream);
        }

        public void ExportBookmarksToXML(Stream output)
        {
            XElement ToXml(OutlineItemCollection item) => new XElement("Bookmark", new XAttribute("Title", item.Title ?? string.Empty),
                new XAttribute("Action", "GoTo"), new XAttribute("Page", (item.Destination as int?) ?? 0), item.Select(ToXml));
            new XDocument(new XElement("Bookmarks", Document.Outlines.Select(ToXml))).Save(output);
        }

        public void ImportBookmarksWithXML(string xmlFile)
        {
            using (FileStream stream = File.OpenRead(xmlFile)) ImportBookmarksWithXML(stream);
        }

        public void ImportBookmarksWithXML(Stream input)
        {
            OutlineItemCollection FromXml(XElement element)
            {
                OutlineItemCollection outline = new OutlineItemCollection(Document.Outlines)
                {
                    Title = (string)element.Attribute("Title"),
                    Destination = int.TryParse((string)element.Attribute("Page"), out int page) ? page : 0,
                };
                foreach (XElement child in element.Elements("Bookmark")) outline.Add(FromXml(child));
                return outline;
            }
            foreach (XElement element in XDocument.Load(input).Root.Elements("Bookmark"))
                Document.Outlines.Add(FromXml(element));
        }
    }

    /// <summary>Merges and splits PDF files through PDFsharp.</summary>
    public class PdfFileEditor
    {
        public enum ConcatenateCorruptedFileAction { StopWithError, ConcatenateIgnoringCorrupted, ConcatenateIgnoringCorruptedObjects }

        public ConcatenateCorruptedFileAction CorruptedFileAction { get; set; }
        public bool CopyOutlines { get; set; } = true;
        public bool KeepFieldsUnique { get; set; }
        public Exception LastException { get; private set; }

        public bool Concatenate(string[] inputFiles, string outputFile)
        {
            using (FileStream output = File.Create(outputFile))
                return Concatenate(inputFiles.Select(f => (Stream)new MemoryStream(File.ReadAllBytes(f))).ToArray(), output);
        }

        public bool Concatenate(string firstInputFile, string secInputFile, string outputFile) => Concatenate(new[] { firstInputFile, secInputFile }, outputFile);

        public bool Concatenate(Stream[] inputStream, Stream outputStream)
        {
            using (PdfSharp.Pdf.PdfDocument target = new PdfSharp.Pdf.PdfDocument())
            {
                foreach (Stream input in inputStream)
                {
                    try
                    {
                        if (input.CanSeek) input.Position = 0;
                        PdfSharp.Pdf.PdfDocument source = PdfReader.Open(input, PdfDocumentOpenMode.Import);
                        foreach (PdfSharp.Pdf.PdfPage page in source.Pages) target.AddPage(page);
                    }
                    catch (Exception ex)
                    {
                        LastException = ex;
                        if (CorruptedFileAction == ConcatenateCorruptedFileAction.StopWithError) return false;
                    }
                }
                if (target.PageCount == 0) return false;
                target.Save(outputStream, false);
            }
            return true;
        }

        public bool Concatenate(Document[] src, Document dest)
        {
            try
            {
                foreach (Document document in src) dest.Pages.Add(document.Pages);
                return true;
            }
            catch (Exception ex)
            {
                LastException = ex;
                return false;
            }
        }

        public MemoryStream[] SplitToPages(string inputFile)
        {
            using (FileStream input = File.OpenRead(inputFile)) return SplitToPages(input);
        }

        public MemoryStream[] SplitToPages(Stream inputStream)
        {
            using (MemoryStream memory = new MemoryStream())
            {
                inputStream.CopyTo(memory);
                int count = PdfReader.Open(new MemoryStream(memory.ToArray()), PdfDocumentOpenMode.Import).PageCount;
                return SplitToBulks(new MemoryStream(memory.ToArray()), Enumerable.Range(1, count).Select(p => new[] { p }).ToArray());
            }
        }

        public MemoryStream[] SplitToBulks(string inputFile, int[][] numberOfPage)
        {
            using (FileStream input = File.OpenRead(inputFile)) return SplitToBulks(input, numberOfPage);
        }

        /// <summary>One PDF per group of (1-based) page numbers.</summary>
        public MemoryStream[] SplitToBulks(Stream inputStream, int[][] numberOfPage)
        {
            byte[] data;
            using (MemoryStream memory = new MemoryStream())
            {
                if (inputStream.CanSeek) inputStream.Position = 0;
                inputStream.CopyTo(memory);
                data = memory.ToArray();
            }
            List<MemoryStream> result = new List<MemoryStream>();
            foreach (int[] pages in numberOfPage)
            {
                PdfSharp.Pdf.PdfDocument source = PdfReader.Open(new MemoryStream(data), PdfDocumentOpenMode.Import);
                using (PdfSharp.Pdf.PdfDocument part = new PdfSharp.Pdf.PdfDocument())
                {
                    foreach (int page in pages) part.AddPage(source.Pages[page - 1]);
                    MemoryStream output = new MemoryStream();
                    part.Save(output, false);
                    output.Position = 0;
                    result.Add(output);
                }
            }
            return result.ToArray();
        }
    }

    /// <summary>Text of a page range, read through PdfPig.</summary>
    public class PdfExtractor : Facade
    {
        private string _text = string.Empty;

        public PdfExtractor() { }

        public PdfExtractor(Document document)
        {
            Document = document;
        }

        public int StartPage { get; set; } = 1;
        public int EndPage { get; set; }

        public void ExtractText() => ExtractText(Encoding.Unicode);

        public void ExtractText(Encoding encoding)
        {
            int end = EndPage <= 0 ? Document.Pages.Count : Math.Min(EndPage, Document.Pages.Count);
            StringBuilder text = new StringBuilder();
            for (int i = Math.Max(1, StartPage); i <= end; i++)
            {
                if (text.Length > 0) text.Append("\r\n");
                text.Append(Document.Pages[i].ExtractText());
            }
            _text = text.ToString();
        }

        public void GetText(Stream outputStream) => GetText(outputStream, true);

        public void GetText(Stream outputStream, bool unicode)
        {
            byte[] bytes = (unicode ? Encoding.Unicode : Encoding.UTF8).GetBytes(_text);
            outputStream.Write(bytes, 0, bytes.Length);
        }

        public void GetText(string outputFile)
        {
            File.WriteAllText(outputFile, _text);
        }
    }

    public class DocumentPrivilege
    {
        public bool AllowPrint { get; set; } = true;
        public bool AllowCopy { get; set; } = true;
        public bool AllowModifyContents { get; set; } = true;
        public bool AllowModifyAnnotations { get; set; } = true;
        public bool AllowFillIn { get; set; } = true;
        public bool AllowScreenReaders { get; set; } = true;
        public bool AllowAssembly { get; set; } = true;
        public bool AllowDegradedPrinting { get; set; } = true;

        public static DocumentPrivilege AllowAll => new DocumentPrivilege();

        public static DocumentPrivilege ForbidAll => new DocumentPrivilege
        {
            AllowPrint = false, AllowCopy = false, AllowModifyContents = false, AllowModifyAnnotations = false,
            AllowFillIn = false, AllowScreenReaders = false, AllowAssembly = false, AllowDegradedPrinting = false,
        };
    }

    public class PdfFileInfo : Facade
    {
        public PdfFileInfo(string inputFile) : this(new Document(inputFile)) { }

        public PdfFileInfo(Stream inputStream) : this(new Document(inputStream)) { }

        public PdfFileInfo(Document document)
        {
            Document = document;
        }

        public bool IsEncrypted => Document.IsEncrypted;

        public int NumberOfPages => Document.Pages.Count;

        /// <summary>The permissions as PDFsharp reads them.</summary>
        public DocumentPrivilege GetDocumentPrivilege()
        {
            PdfSharp.Pdf.Security.PdfSecuritySettings settings = Document.Pdf.SecuritySettings;
            return new DocumentPrivilege
            {
                AllowPrint = settings.PermitPrint,
                AllowCopy = settings.PermitExtractContent,
                AllowModifyContents = settings.PermitModifyDocument,
                AllowModifyAnnotations = settings.PermitAnnotations,
                AllowFillIn = settings.PermitFormsFill,
                AllowAssembly = settings.PermitAssembleDocument,
                AllowDegradedPrinting = settings.PermitFullQualityPrint,
            };
        }
    }

    /// <summary>Sets the permissions PDFsharp writes (with an owner password of its own).</summary>
    public class PdfFileSecurity : Facade
    {
        public PdfFileSecurity(Document document)
        {
            Document = document;
        }

        public bool SetPrivilege(DocumentPrivilege privilege) => SetPrivilege(null, Guid.NewGuid().ToString("N"), privilege);

        public bool SetPrivilege(string userPassword, string ownerPassword, DocumentPrivilege privilege)
        {
            PdfSharp.Pdf.Security.PdfSecuritySettings settings = Document.Pdf.SecuritySettings;
            if (privilege.AllowPrint && privilege.AllowCopy && privilege.AllowModifyContents && privilege.AllowModifyAnnotations && privilege.AllowFillIn && privilege.AllowAssembly)
                return true;
            settings.OwnerPassword = ownerPassword;
            if (!string.IsNullOrEmpty(userPassword)) settings.UserPassword = userPassword;
            settings.PermitPrint = privilege.AllowPrint;
            settings.PermitExtractContent = privilege.AllowCopy;
            settings.PermitModifyDocument = privilege.AllowModifyContents;
            settings.PermitAnnotations = privilege.AllowModifyAnnotations;
            settings.PermitFormsFill = privilege.AllowFillIn;
            settings.PermitAssembleDocument = privilege.AllowAssembly;
            settings.PermitFullQualityPrint = privilege.AllowDegradedPrinting;
            return true;
        }
    }

    /// <summary>Records signature requests by field name; the document is not signed (nothing served signs PDFs).</summary>
    public class PdfFileSignature : Facade
    {
        private readonly List<string> _names = new List<string>();

        public PdfFileSignature(Document document)
        {
            Document = document;
        }

        public void Sign(string sigName, Forms.Signature signature) => _names.Add(sigName);

        public void Sign(int page, string sigReason, string sigContact, string sigLocation, bool visible, System.Drawing.Rectangle annotRect, Forms.Signature sig)
            => _names.Add("Signature" + (_names.Count + 1));

        public void Certify(int page, string sigReason, string sigContact, string sigLocation, bool visible, System.Drawing.Rectangle annotRect, Forms.DocMDPSignature docMdpSignature)
            => _names.Add("Signature" + (_names.Count + 1));

        public IList<string> GetSignNames() => GetSignNames(true);

        public IList<string> GetSignNames(bool onlyActive) => _names.ToList();
    }

    /// <summary>Edits form fields of the bound document.</summary>
    public class FormEditor : Facade
    {
        private readonly Dictionary<string, string> _scripts = new Dictionary<string, string>();

        public FormEditor() { }

        public FormEditor(Document document)
        {
            Document = document;
        }

        public SubmitFormFlag SubmitFlag { get; set; }

        public bool AddField(FieldType fieldType, string fieldName, int pageNum, float llx, float lly, float urx, float ury)
            => AddField(fieldType, fieldName, null, pageNum, llx, lly, urx, ury);

        public bool AddField(FieldType fieldType, string fieldName, string initValue, int pageNum, float llx, float lly, float urx, float ury)
        {
            Rectangle rect = new Rectangle(llx, lly, urx, ury);
            Page page = pageNum >= 1 && pageNum <= Document.Pages.Count ? Document.Pages[pageNum] : null;
            Forms.Field field;
            switch (fieldType)
            {
                case FieldType.PushButton: field = new Forms.ButtonField(page, rect) { NormalCaption = initValue }; break;
                case FieldType.CheckBox: field = new Forms.CheckboxField(page, rect); break;
                case FieldType.ComboBox: field = new Forms.ComboBoxField(); break;
                case FieldType.ListBox: field = new Forms.ListBoxField(); break;
                case FieldType.Radio: field = new Forms.RadioButtonField(page); break;
                default: field = new Forms.TextBoxField(page, rect) { Value = initValue }; break;
            }
            field.FullName = fieldName;
            field.PageIndex = pageNum;
            field.Rect = rect;
            Document.Form.Add(field);
            return true;
        }

        private Forms.ChoiceField Choice(string fieldName) => Document.Form[fieldName] as Forms.ChoiceField;

        public void AddListItem(string fieldName, string itemName) => Choice(fieldName)?.Options.Add(new Forms.Option(itemName));

        public void AddListItem(string fieldName, string[] exportName)
        {
            Forms.ChoiceField field = Choice(fieldName);
            if (field == null || exportName == null || exportName.Length == 0) return;
            field.Options.Add(new Forms.Option(exportName[0]) { Value = exportName.Length > 1 ? exportName[1] : exportName[0] });
        }

        public void DelListItem(string fieldName, string itemName)
        {
            Forms.ChoiceField field = Choice(fieldName);
            Forms.Option option = field?.Options.FirstOrDefault(o => o.Name == itemName);
            if (option != null) ((System.Collections.ObjectModel.Collection<Forms.Option>)field.Options).Remove(option);
        }

        public bool SetFieldScript(string fieldName, string script)
        {
            if (Document.Form[fieldName] == null) return false;
            _scripts[fieldName] = script;
            return true;
        }

        public bool AddFieldScript(string fieldName, string script) => SetFieldScript(fieldName, _scripts.TryGetValue(fieldName, out string old) ? old + script : script);

        public void DecorateField(string fieldName) { }

        public void DecorateField() { }
    }

    /// <summary>Replaces text in the form's in-memory text fields and records document actions.</summary>
    public class PdfContentEditor : Facade
    {
        private readonly Dictionary<string, string> _actions = new Dictionary<string, string>();

        public PdfContentEditor() { }

        public PdfContentEditor(Document document)
        {
            Document = document;
        }

        public void AddDocumentAdditionalAction(string eventType, string code) => _actions[eventType] = code;

        public const string DocumentClose = "WC";
        public const string DocumentOpen = "DO";
        public const string DocumentWillPrint = "WP";
        public const string DocumentWillSave = "WS";

        public bool ReplaceText(string srcString, string destString)
        {
            bool replaced = false;
            foreach (Forms.Field field in Document.Form.Fields.Where(f => f.Value != null && f.Value.Contains(srcString)))
            {
                field.Value = field.Value.Replace(srcString, destString);
                replaced = true;
            }
            return replaced;
        }
    }
}
