// Stand-in for Aspose.Words (the real library is not served): reading and writing documents.
// DOCX through DocumentFormat.OpenXml; text, HTML and RTF read as plain paragraphs; RTF, text,
// HTML written here; PDF as text pages (TextPdf). DOC and ODT output are written as DOCX and
// images are not rendered (nothing served does either).
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Text.RegularExpressions;
using Aspose.Words.Drawing;
using Aspose.Words.Saving;
using Aspose.Words.Tables;
using DocumentFormat.OpenXml;
using DocumentFormat.OpenXml.CustomProperties;
using DocumentFormat.OpenXml.Packaging;
using DocumentFormat.OpenXml.VariantTypes;
using W = DocumentFormat.OpenXml.Wordprocessing;

namespace Aspose.Words
{
    internal static class DocumentReader
    {
        private static Body ResetBody(Document document)
        {
            document.RemoveAllChildren();
            Section section = new Section(document);
            document.AppendChild(section);
            Body body = new Body(document);
            section.AppendChild(body);
            return body;
        }

        public static void ReadText(Document document, string text, LoadFormat format)
        {
            Body body = ResetBody(document);
            if (format == LoadFormat.Html || format == LoadFormat.Mhtml)
            {
                text = Regex.Replace(text, @"<(script|style)[^>]*>.*?</\1>", string.Empty, RegexOptions.Singleline | RegexOptions.IgnoreCase);
                text = Regex.Replace(text, @"<(br|/p|/div|/h\d|/li|/tr)[^>]*>", "\n", RegexOptions.IgnoreCase);
                text = WebUtility.HtmlDecode(Regex.Replace(text, "<[^>]+>", string.Empty));
            }
            else if (format == LoadFormat.Rtf)
            {
                text = Regex.Replace(text, @"\\par[d]?\b ?", "\n");
                text = Regex.Replace(text, @"\{\\(fonttbl|colortbl|stylesheet|info)(?:[^{}]|\{[^{}]*\})*\}", string.Empty);
                text = Regex.Replace(text, @"\\u(-?\d+)\??", m => ((char)short.Parse(m.Groups[1].Value)).ToString());
                text = Regex.Replace(text, @"\\'([0-9a-fA-F]{2})", m => ((char)Convert.ToInt32(m.Groups[1].Value, 16)).ToString());
                text = Regex.Replace(text, @"\{\\\*[^{}]*\}|\\[a-z]+-?\d* ?|[{}]", string.Empty);
            }
            foreach (string line in text.Replace("\r\n", "\n").TrimEnd('\n').Split('\n'))
            {
                Paragraph paragraph = new Paragraph(document);
                if (line.Length > 0) paragraph.AppendChild(new Run(document, line));
                body.AppendChild(paragraph);
            }
        }

        public static void ReadDocx(Document document, byte[] data)
        {
            using (WordprocessingDocument word = WordprocessingDocument.Open(new MemoryStream(data), false))
            {
                Body body = ResetBody(document);
                foreach (OpenXmlElement element in word.MainDocumentPart.Document.Body.ChildElements)
                    ReadBlock(document, body, element);
                if (!body.HasChildNodes) body.AppendChild(new Paragraph(document));

                W.Settings settings = word.MainDocumentPart.DocumentSettingsPart?.Settings;
                document.HyphenationOptions.AutoHyphenation = IsOn(settings?.GetFirstChild<W.AutoHyphenation>());
                document.TrackRevisions = IsOn(settings?.GetFirstChild<W.TrackRevisions>());
                W.Body wordBody = word.MainDocumentPart.Document.Body;
                document.HasRevisions = wordBody.Descendants<W.InsertedRun>().Any() || wordBody.Descendants<W.DeletedRun>().Any();
                W.LineNumberType lineNumbers = wordBody.Descendants<W.SectionProperties>().Select(p => p.GetFirstChild<W.LineNumberType>()).FirstOrDefault(l => l != null);
                if (lineNumbers != null) document.FirstSection.PageSetup.LineNumberCountBy = lineNumbers.CountBy?.Value ?? 1;

                W.DocumentVariables variables = word.MainDocumentPart.DocumentSettingsPart?.Settings?.GetFirstChild<W.DocumentVariables>();
                if (variables != null)
                    foreach (W.DocumentVariable variable in variables.Elements<W.DocumentVariable>())
                        document.Variables.Add(variable.Name?.Value, variable.Val?.Value);

                document.BuiltInDocumentProperties.Author = word.PackageProperties.Creator;
                document.BuiltInDocumentProperties.Title = word.PackageProperties.Title;
                document.BuiltInDocumentProperties.Subject = word.PackageProperties.Subject;
                document.BuiltInDocumentProperties.Keywords = word.PackageProperties.Keywords;
                document.BuiltInDocumentProperties.CreatedTime = word.PackageProperties.Created ?? DateTime.MinValue;
                document.BuiltInDocumentProperties.LastSavedTime = word.PackageProperties.Modified ?? DateTime.MinValue;

                if (word.CustomFilePropertiesPart?.Properties != null)
                    foreach (CustomDocumentProperty property in word.CustomFilePropertiesPart.Properties.Elements<CustomDocumentProperty>())
                    {
                        OpenXmlElement value = property.FirstChild;
                        switch (value)
                        {
                            case VTInt32 i: document.CustomDocumentProperties.Add(property.Name, int.Parse(i.Text)); break;
                            case VTDouble d: document.CustomDocumentProperties.Add(property.Name, double.Parse(d.Text, System.Globalization.CultureInfo.InvariantCulture)); break;
                            case VTBool b: document.CustomDocumentProperties.Add(property.Name, b.Text == "true" || b.Text == "1"); break;
                            case VTFileTime t: document.CustomDocumentProperties.Add(property.Name, DateTime.Parse(t.Text, System.Globalization.CultureInfo.InvariantCulture)); break;
                            default: document.CustomDocumentProperties.Add(property.Name, value?.InnerText ?? string.Empty); break;
                        }
                    }
            }
        }

        private static bool IsOn(W.OnOffType value) => value != null && (value.Val == null || value.Val.Value);

        private static void ReadBlock(Document document, CompositeNode parent, OpenXmlElement element)
        {
            switch (element)
            {
                case W.Paragraph p:
                    Paragraph paragraph = new Paragraph(document) { StyleName = p.ParagraphProperties?.ParagraphStyleId?.Val?.Value };
                    paragraph.ParagraphFormat.PageBreakBefore = p.ParagraphProperties?.PageBreakBefore != null;
                    parent.AppendChild(paragraph);
                    foreach (OpenXmlElement child in p.ChildElements)
                        ReadInline(document, paragraph, child);
                    break;
                case W.Table t:
                    Table table = new Table(document);
                    parent.AppendChild(table);
                    foreach (W.TableRow tr in t.Elements<W.TableRow>())
                    {
                        Row row = new Row(document);
                        table.AppendChild(row);
                        foreach (W.TableCell tc in tr.Elements<W.TableCell>())
                        {
                            Cell cell = new Cell(document);
                            row.AppendChild(cell);
                            foreach (OpenXmlElement block in tc.ChildElements) ReadBlock(document, cell, block);
                        }
                    }
                    break;
                case W.BookmarkStart bs:
                    parent.AppendChild(new BookmarkStart(document, bs.Name?.Value));
                    break;
                case W.BookmarkEnd be:
                    parent.AppendChild(new BookmarkEnd(document, FindBookmarkName(be)));
                    break;
                case W.SdtBlock sdt:
                    foreach (OpenXmlElement block in sdt.SdtContentBlock?.ChildElements ?? Enumerable.Empty<OpenXmlElement>()) ReadBlock(document, parent, block);
                    break;
            }
        }

        private static string FindBookmarkName(W.BookmarkEnd end)
            => end.Ancestors<W.Body>().FirstOrDefault()?.Descendants<W.BookmarkStart>().FirstOrDefault(s => s.Id?.Value == end.Id?.Value)?.Name?.Value ?? end.Id?.Value;

        private static void ReadInline(Document document, Paragraph paragraph, OpenXmlElement element)
        {
            switch (element)
            {
                case W.Run r:
                    StringBuilder text = new StringBuilder();
                    foreach (OpenXmlElement part in r.ChildElements)
                    {
                        switch (part)
                        {
                            case W.Text t: text.Append(t.Text); break;
                            case W.TabChar _: text.Append('\t'); break;
                            case W.Break br: text.Append(br.Type?.Value == W.BreakValues.Page ? ControlChar.PageBreak : ControlChar.LineBreak); break;
                            case W.FieldChar fc:
                                Flush(document, paragraph, text);
                                W.FieldCharValues type = fc.FieldCharType?.Value ?? W.FieldCharValues.Begin;
                                paragraph.AppendChild(new Mark(document, type == W.FieldCharValues.Begin ? NodeType.FieldStart : type == W.FieldCharValues.End ? NodeType.FieldEnd : NodeType.FieldSeparator));
                                break;
                            case W.Drawing drawing:
                                Flush(document, paragraph, text);
                                Shape shape = new Shape(document) { AlternativeText = drawing.Descendants<DocumentFormat.OpenXml.Drawing.Wordprocessing.DocProperties>().FirstOrDefault()?.Description?.Value ?? string.Empty };
                                paragraph.AppendChild(shape);
                                break;
                        }
                    }
                    Flush(document, paragraph, text);
                    break;
                case W.BookmarkStart bs:
                    paragraph.AppendChild(new BookmarkStart(document, bs.Name?.Value));
                    break;
                case W.BookmarkEnd be:
                    paragraph.AppendChild(new BookmarkEnd(document, FindBookmarkName(be)));
                    break;
                case W.CommentRangeEnd _:
                    paragraph.AppendChild(new Mark(document, NodeType.CommentRangeEnd));
                    break;
                case W.Hyperlink _:
                case W.SimpleField _:
                case W.SdtRun _:
                case W.InsertedRun _:
                    foreach (OpenXmlElement child in element.Descendants<W.Run>()) ReadInline(document, paragraph, child);
                    break;
            }
        }

        private static void Flush(Document document, Paragraph paragraph, StringBuilder text)
        {
            if (text.Length == 0) return;
            paragraph.AppendChild(new Run(document, text.ToString()));
            text.Clear();
        }
    }

    internal static class DocumentWriter
    {
        public static void Write(Document document, Stream stream, SaveOptions saveOptions)
        {
            switch (saveOptions.SaveFormat)
            {
                case SaveFormat.Text:
                    WriteBytes(stream, Encoding.UTF8.GetBytes(PlainText(document)));
                    break;
                case SaveFormat.Html:
                case SaveFormat.Mhtml:
                case SaveFormat.Epub:
                    WriteBytes(stream, ((saveOptions as HtmlSaveOptions)?.Encoding ?? Encoding.UTF8).GetBytes(Html(document)));
                    break;
                case SaveFormat.Rtf:
                    WriteBytes(stream, Encoding.ASCII.GetBytes(Rtf(document)));
                    break;
                case SaveFormat.Pdf:
                    PageSet pageSet = (saveOptions as PdfSaveOptions)?.PageSet;
                    List<string> lines = PlainText(document).Replace("\r\n", "\n").Split('\n').ToList();
                    StandIn.TextPdf.Write(stream, lines);
                    break;
                case SaveFormat.Png:
                case SaveFormat.Jpeg:
                case SaveFormat.Bmp:
                case SaveFormat.Gif:
                case SaveFormat.Tiff:
                case SaveFormat.Svg:
                    throw new NotSupportedException("Rendering pages to images is not available.");
                default:
                    WriteDocx(document, stream);
                    break;
            }
        }

        private static void WriteBytes(Stream stream, byte[] bytes) => stream.Write(bytes, 0, bytes.Length);

        private static IEnumerable<Paragraph> Paragraphs(Document document) => document.GetChildNodes(NodeType.Paragraph, true).OfType<Paragraph>();

        private static string ParagraphText(Paragraph paragraph) => string.Concat(paragraph.GetChildNodes(NodeType.Run, true).OfType<Run>().Select(r => r.Text));

        public static string PlainText(Document document)
            => string.Join("\r\n", Paragraphs(document).Select(ParagraphText)) + "\r\n";

        private static string Html(Document document)
        {
            StringBuilder html = new StringBuilder("<html><head><meta charset=\"utf-8\"><title>")
                .Append(WebUtility.HtmlEncode(document.BuiltInDocumentProperties.Title ?? string.Empty)).Append("</title></head><body>");
            foreach (Body body in document.GetChildNodes(NodeType.Body, true).OfType<Body>())
                foreach (Node node in body.ChildNodes)
                    AppendHtml(html, node);
            return html.Append("</body></html>").ToString();
        }

        private static void AppendHtml(StringBuilder html, Node node)
        {
            switch (node)
            {
                case Paragraph paragraph:
                    html.Append("<p>").Append(WebUtility.HtmlEncode(ParagraphText(paragraph))).Append("</p>");
                    break;
                case Table table:
                    html.Append("<table>");
                    foreach (Row row in table.Rows)
                    {
                        html.Append("<tr>");
                        foreach (Cell cell in row.Cells)
                        {
                            html.Append("<td>");
                            foreach (Node child in cell.ChildNodes) AppendHtml(html, child);
                            html.Append("</td>");
                        }
                        html.Append("</tr>");
                    }
                    html.Append("</table>");
                    break;
            }
        }

        private static string Rtf(Document document)
        {
            StringBuilder rtf = new StringBuilder(@"{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\f0\fs22 ");
            foreach (Paragraph paragraph in Paragraphs(document))
            {
                foreach (char c in ParagraphText(paragraph))
                {
                    if (c == '\\' || c == '{' || c == '}') rtf.Append('\\').Append(c);
                    else if (c == '\t') rtf.Append(@"\tab ");
                    else if (c == '\f') rtf.Append(@"\page ");
                    else if (c > 127) rtf.Append(@"\u").Append((short)c).Append('?');
                    else rtf.Append(c);
                }
                rtf.Append(@"\par ");
            }
            return rtf.Append('}').ToString();
        }

        private static void WriteDocx(Document document, Stream stream)
        {
            MemoryStream memory = new MemoryStream();
            using (WordprocessingDocument word = WordprocessingDocument.Create(memory, WordprocessingDocumentType.Document))
            {
                MainDocumentPart main = word.AddMainDocumentPart();
                W.Body body = new W.Body();
                int bookmarkId = 0;
                Dictionary<string, int> bookmarkIds = new Dictionary<string, int>();
                foreach (Body source in document.GetChildNodes(NodeType.Body, true).OfType<Body>())
                    foreach (Node node in source.ChildNodes)
                        foreach (OpenXmlElement element in WriteBlock(node, bookmarkIds, ref bookmarkId))
                            body.AppendChild(element);
                main.Document = new W.Document(body);

                if (document.Variables.Count > 0)
                {
                    DocumentSettingsPart settings = main.AddNewPart<DocumentSettingsPart>();
                    settings.Settings = new W.Settings(new W.DocumentVariables(document.Variables.Select(v => new W.DocumentVariable { Name = v.Key, Val = v.Value })));
                }

                word.PackageProperties.Creator = document.BuiltInDocumentProperties.Author;
                word.PackageProperties.Title = document.BuiltInDocumentProperties.Title;
                word.PackageProperties.Subject = document.BuiltInDocumentProperties.Subject;
                word.PackageProperties.Keywords = document.BuiltInDocumentProperties.Keywords;
                if (document.BuiltInDocumentProperties.CreatedTime != DateTime.MinValue) word.PackageProperties.Created = document.BuiltInDocumentProperties.CreatedTime;

                if (document.CustomDocumentProperties.Count > 0)
                {
                    CustomFilePropertiesPart custom = word.AddCustomFilePropertiesPart();
                    DocumentFormat.OpenXml.CustomProperties.Properties properties = new DocumentFormat.OpenXml.CustomProperties.Properties();
                    int pid = 2;
                    foreach (Properties.DocumentProperty property in document.CustomDocumentProperties)
                    {
                        CustomDocumentProperty item = new CustomDocumentProperty { FormatId = "{D5CDD505-2E9C-101B-9397-08002B2CF9AE}", PropertyId = pid++, Name = property.Name };
                        switch (property.Value)
                        {
                            case int i: item.AppendChild(new VTInt32(i.ToString(System.Globalization.CultureInfo.InvariantCulture))); break;
                            case double d: item.AppendChild(new VTDouble(d.ToString(System.Globalization.CultureInfo.InvariantCulture))); break;
                            case bool b: item.AppendChild(new VTBool(b ? "true" : "false")); break;
                            case DateTime t: item.AppendChild(new VTFileTime(t.ToUniversalTime().ToString("yyyy-MM-ddTHH:mm:ssZ"))); break;
                            default: item.AppendChild(new VTLPWSTR(Convert.ToString(property.Value))); break;
                        }
                        properties.AppendChild(item);
                    }
                    custom.Properties = properties;
                }
            }
            memory.Position = 0;
            memory.CopyTo(stream);
        }

        private static IEnumerable<OpenXmlElement> WriteBlock(Node node, Dictionary<string, int> ids, ref int nextId)
        {
            List<OpenXmlElement> result = new List<OpenXmlElement>();
            switch (node)
            {
                case Paragraph paragraph:
                    W.Paragraph p = new W.Paragraph();
                    if (paragraph.ParagraphFormat.PageBreakBefore || !string.IsNullOrEmpty(paragraph.StyleName))
                    {
                        W.ParagraphProperties properties = new W.ParagraphProperties();
                        if (!string.IsNullOrEmpty(paragraph.StyleName)) properties.AppendChild(new W.ParagraphStyleId { Val = paragraph.StyleName });
                        if (paragraph.ParagraphFormat.PageBreakBefore) properties.AppendChild(new W.PageBreakBefore());
                        p.AppendChild(properties);
                    }
                    foreach (Node child in paragraph.ChildNodes)
                    {
                        OpenXmlElement inline = WriteInline(child, ids, ref nextId);
                        if (inline != null) p.AppendChild(inline);
                    }
                    result.Add(p);
                    break;
                case Table table:
                    W.Table t = new W.Table(new W.TableProperties(new W.TableBorders(new W.TopBorder { Val = W.BorderValues.Single }, new W.BottomBorder { Val = W.BorderValues.Single }, new W.InsideHorizontalBorder { Val = W.BorderValues.Single }, new W.InsideVerticalBorder { Val = W.BorderValues.Single })));
                    foreach (Row row in table.Rows)
                    {
                        W.TableRow tr = new W.TableRow();
                        foreach (Cell cell in row.Cells)
                        {
                            W.TableCell tc = new W.TableCell();
                            foreach (Node child in cell.ChildNodes)
                                foreach (OpenXmlElement block in WriteBlock(child, ids, ref nextId)) tc.AppendChild(block);
                            if (!tc.Elements<W.Paragraph>().Any()) tc.AppendChild(new W.Paragraph());
                            tr.AppendChild(tc);
                        }
                        t.AppendChild(tr);
                    }
                    result.Add(t);
                    break;
                default:
                    OpenXmlElement element = WriteInline(node, ids, ref nextId);
                    if (element != null) result.Add(element);
                    break;
            }
            return result;
        }

        private static OpenXmlElement WriteInline(Node node, Dictionary<string, int> ids, ref int nextId)
        {
            switch (node)
            {
                case Run run:
                    W.Run r = new W.Run();
                    string[] pages = run.Text.Split('\f');
                    for (int i = 0; i < pages.Length; i++)
                    {
                        if (i > 0) r.AppendChild(new W.Break { Type = W.BreakValues.Page });
                        string[] tabs = pages[i].Split('\t');
                        for (int j = 0; j < tabs.Length; j++)
                        {
                            if (j > 0) r.AppendChild(new W.TabChar());
                            if (tabs[j].Length > 0) r.AppendChild(new W.Text(tabs[j]) { Space = SpaceProcessingModeValues.Preserve });
                        }
                    }
                    return r;
                case BookmarkStart start:
                    if (!ids.ContainsKey(start.Name ?? string.Empty)) ids[start.Name ?? string.Empty] = nextId++;
                    return new W.BookmarkStart { Name = start.Name, Id = ids[start.Name ?? string.Empty].ToString() };
                case BookmarkEnd end:
                    if (!ids.ContainsKey(end.Name ?? string.Empty)) ids[end.Name ?? string.Empty] = nextId++;
                    return new W.BookmarkEnd { Id = ids[end.Name ?? string.Empty].ToString() };
                default:
                    return null;
            }
        }
    }
}
