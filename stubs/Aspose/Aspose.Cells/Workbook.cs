// Stand-in for Aspose.Cells (the real library is not served): a workbook held in memory.
// XLSX is read and written through ClosedXML; CSV and tab-delimited text, HTML and (as text
// pages) PDF are written here. Old binary XLS cannot be read (CellsException).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using Aspose.Cells.Drawing;
using ClosedXML.Excel;

namespace Aspose.Cells
{
    public class Workbook
    {
        public Workbook()
        {
            Worksheets = new WorksheetCollection();
            Worksheets.Add("Sheet1");
            FileFormat = FileFormatType.Xlsx;
        }

        public Workbook(string file, LoadOptions loadOptions)
        {
            using (FileStream stream = File.OpenRead(file))
                Load(stream, loadOptions);
        }

        public Workbook(Stream stream, LoadOptions loadOptions)
        {
            Load(stream, loadOptions);
        }

        public Workbook(string file) : this(file, new LoadOptions()) { }

        public Workbook(Stream stream) : this(stream, new LoadOptions()) { }

        public WorksheetCollection Worksheets { get; private set; }

        public FileFormatType FileFormat { get; private set; }

        public BuiltInDocumentPropertyCollection BuiltInDocumentProperties { get; } = new BuiltInDocumentPropertyCollection();

        public CustomDocumentPropertyCollection CustomDocumentProperties { get; } = new CustomDocumentPropertyCollection();

        private void Load(Stream stream, LoadOptions loadOptions)
        {
            Worksheets = new WorksheetCollection();
            MemoryStream memory = new MemoryStream();
            stream.CopyTo(memory);
            memory.Position = 0;
            LoadFormat format = loadOptions?.LoadFormat ?? LoadFormat.Auto;
            if (format == LoadFormat.Auto) format = FileFormatUtil.Detect(memory);
            switch (format)
            {
                case LoadFormat.Xlsx:
                case LoadFormat.Xlsb:
                    LoadXlsx(memory);
                    FileFormat = FileFormatType.Xlsx;
                    break;
                case LoadFormat.CSV:
                case LoadFormat.TabDelimited:
                    LoadText(memory, format == LoadFormat.TabDelimited ? '\t' : (char?)null);
                    FileFormat = format == LoadFormat.CSV ? FileFormatType.CSV : FileFormatType.TabDelimited;
                    break;
                default:
                    throw new CellsException(ExceptionType.FileFormat, "This file's format is not supported or you don't specify a correct format.");
            }
        }

        private void LoadXlsx(Stream stream)
        {
            XLWorkbook workbook;
            try
            {
                workbook = new XLWorkbook(stream);
            }
            catch (Exception ex) when (!(ex is CellsException))
            {
                throw new CellsException(ExceptionType.FileFormat, ex.Message);
            }
            using (workbook)
            {
                BuiltInDocumentProperties.Author = workbook.Properties.Author;
                BuiltInDocumentProperties.Title = workbook.Properties.Title;
                BuiltInDocumentProperties.CreatedTime = workbook.Properties.Created;
                foreach (IXLWorksheet sheet in workbook.Worksheets)
                {
                    Worksheet worksheet = Worksheets.Add(sheet.Name);
                    worksheet.IsVisible = sheet.Visibility == XLWorksheetVisibility.Visible;
                    foreach (IXLCell cell in sheet.CellsUsed())
                        worksheet.Cells[cell.Address.RowNumber - 1, cell.Address.ColumnNumber - 1].Value = ToObject(cell);
                    foreach (ClosedXML.Excel.Drawings.IXLPicture picture in sheet.Pictures)
                    {
                        using (MemoryStream data = new MemoryStream())
                        {
                            picture.ImageStream.Position = 0;
                            picture.ImageStream.CopyTo(data);
                            Enum.TryParse(picture.Format.ToString(), true, out ImageType imageType);
                            worksheet.Pictures.Add(new Picture(data.ToArray(), imageType, picture.TopLeftCell.Address.RowNumber - 1, picture.TopLeftCell.Address.ColumnNumber - 1));
                        }
                    }
                }
            }
        }

        private static object ToObject(IXLCell cell)
        {
            if (cell.IsEmpty()) return null;
            switch (cell.DataType)
            {
                case XLDataType.Number: return cell.GetDouble();
                case XLDataType.Boolean: return cell.GetBoolean();
                case XLDataType.DateTime: return cell.GetDateTime();
                case XLDataType.TimeSpan: return cell.GetTimeSpan();
                default: return cell.GetString();
            }
        }

        private void LoadText(Stream stream, char? separator)
        {
            string[] lines = new StreamReader(stream, Encoding.UTF8, true).ReadToEnd().Replace("\r\n", "\n").Split('\n');
            char sep = separator ?? (lines.Length > 0 && lines[0].Count(c => c == ';') > lines[0].Count(c => c == ',') ? ';' : ',');
            Worksheet worksheet = Worksheets.Add("Sheet1");
            for (int row = 0; row < lines.Length; row++)
            {
                if (row == lines.Length - 1 && lines[row].Length == 0) break;
                List<string> fields = TextTable.Split(lines[row], sep);
                for (int column = 0; column < fields.Count; column++)
                    if (fields[column].Length > 0)
                        worksheet.Cells[row, column].Value = fields[column];
            }
        }

        public void Save(string fileName, SaveOptions saveOptions)
        {
            using (FileStream stream = File.Create(fileName))
                Save(stream, saveOptions);
        }

        public void Save(Stream stream, SaveOptions saveOptions)
        {
            switch (saveOptions.SaveFormat)
            {
                case SaveFormat.CSV:
                case SaveFormat.TabDelimited:
                    TxtSaveOptions txt = saveOptions as TxtSaveOptions ?? new TxtSaveOptions(saveOptions.SaveFormat);
                    byte[] text = Encoding.UTF8.GetBytes(TextTable.Write(Worksheets.FirstOrDefault(), txt.Separator, txt.QuoteType));
                    stream.Write(text, 0, text.Length);
                    break;
                case SaveFormat.Html:
                case SaveFormat.MHtml:
                    byte[] html = Encoding.UTF8.GetBytes(TextTable.WriteHtml(this));
                    stream.Write(html, 0, html.Length);
                    break;
                case SaveFormat.Pdf:
                    StandIn.TextPdf.Write(stream, Worksheets.Where(w => w.IsVisible).SelectMany(w => TextTable.Write(w, '\t', TxtValueQuoteType.Never).Split('\n')));
                    break;
                default:
                    SaveXlsx(stream);
                    break;
            }
        }

        /// <summary>XLSX; also for the old XLS format, which nothing served writes.</summary>
        private void SaveXlsx(Stream stream)
        {
            using (XLWorkbook workbook = new XLWorkbook())
            {
                if (BuiltInDocumentProperties.Author != null) workbook.Properties.Author = BuiltInDocumentProperties.Author;
                if (BuiltInDocumentProperties.Title != null) workbook.Properties.Title = BuiltInDocumentProperties.Title;
                workbook.Properties.Created = BuiltInDocumentProperties.CreatedTime;
                foreach (KeyValuePair<string, object> property in CustomDocumentProperties)
                    workbook.CustomProperties.Add(property.Key, property.Value);
                foreach (Worksheet worksheet in Worksheets)
                {
                    IXLWorksheet sheet = workbook.Worksheets.Add(worksheet.Name);
                    if (!worksheet.IsVisible) sheet.Visibility = XLWorksheetVisibility.Hidden;
                    foreach (Cell cell in worksheet.Cells.All)
                        sheet.Cell(cell.Row + 1, cell.Column + 1).Value = ToCellValue(cell.Value);
                }
                if (workbook.Worksheets.Count == 0) workbook.Worksheets.Add("Sheet1");
                workbook.SaveAs(stream);
            }
        }

        private static object ToCellValue(object value)
        {
            switch (value)
            {
                case null: return string.Empty;
                case bool b: return b;
                case DateTime d: return d;
                case TimeSpan t: return t;
                case string s: return s;
                case IConvertible c when value is double || value is float || value is int || value is long || value is decimal || value is short || value is byte:
                    return c.ToDouble(CultureInfo.InvariantCulture);
                default: return Convert.ToString(value, CultureInfo.InvariantCulture);
            }
        }
    }

    public class BuiltInDocumentPropertyCollection
    {
        public string Author { get; set; }
        public string Title { get; set; }
        public DateTime CreatedTime { get; set; } = DateTime.Now;

        /// <summary>A property by its name (Author, Title, CreatedTime); null for another name.</summary>
        public object this[string name]
        {
            get
            {
                switch ((name ?? string.Empty).ToLowerInvariant())
                {
                    case "author": return Author;
                    case "title": return Title;
                    case "createdtime": return CreatedTime;
                    default: return null;
                }
            }
        }
    }

    public class CustomDocumentPropertyCollection : IEnumerable<KeyValuePair<string, object>>
    {
        private readonly Dictionary<string, object> _properties = new Dictionary<string, object>();

        public void Add(string name, string value) => _properties[name] = value;
        public void Add(string name, int value) => _properties[name] = value;
        public void Add(string name, double value) => _properties[name] = value;
        public void Add(string name, DateTime value) => _properties[name] = value;
        public void Add(string name, bool value) => _properties[name] = value;

        public int Count => _properties.Count;

        public object this[string name] => _properties.TryGetValue(name, out object value) ? value : null;

        public IEnumerator<KeyValuePair<string, object>> GetEnumerator() => _properties.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class WorksheetCollection : IEnumerable<Worksheet>
    {
        private readonly List<Worksheet> _worksheets = new List<Worksheet>();

        public int Count => _worksheets.Count;

        public Worksheet this[int index] => _worksheets[index];

        public Worksheet this[string name] => _worksheets.FirstOrDefault(w => string.Equals(w.Name, name, StringComparison.OrdinalIgnoreCase));

        public Worksheet Add(string sheetName)
        {
            Worksheet worksheet = new Worksheet(string.IsNullOrEmpty(sheetName) ? "Sheet" + (_worksheets.Count + 1) : sheetName);
            _worksheets.Add(worksheet);
            return worksheet;
        }

        public void Clear() => _worksheets.Clear();

        public IEnumerator<Worksheet> GetEnumerator() => _worksheets.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class Worksheet
    {
        internal Worksheet(string name)
        {
            Name = name;
        }

        public string Name { get; set; }

        public bool IsVisible { get; set; } = true;

        public Cells Cells { get; } = new Cells();

        public PictureCollection Pictures { get; } = new PictureCollection();
    }

    public class Cell
    {
        internal Cell(int row, int column)
        {
            Row = row;
            Column = column;
        }

        public int Row { get; internal set; }

        public int Column { get; internal set; }

        public object Value { get; set; }

        public string StringValue => Value is IFormattable f ? f.ToString(null, CultureInfo.CurrentCulture) : Convert.ToString(Value) ?? string.Empty;
    }

    public class Range
    {
        internal Range(int rowCount, int columnCount)
        {
            RowCount = rowCount;
            ColumnCount = columnCount;
        }

        public int RowCount { get; }
        public int ColumnCount { get; }
    }

    public class Row
    {
        private readonly Cells _cells;
        private readonly int _index;

        internal Row(Cells cells, int index)
        {
            _cells = cells;
            _index = index;
        }

        public Cell this[int column] => _cells[_index, column];
    }

    public class RowCollection
    {
        private readonly Cells _cells;

        internal RowCollection(Cells cells)
        {
            _cells = cells;
        }

        public int Count => _cells.MaxRow + 1;

        public Row this[int index] => new Row(_cells, index);
    }

    public class ColumnCollection
    {
        private readonly Cells _cells;

        internal ColumnCollection(Cells cells)
        {
            _cells = cells;
        }

        public int Count => _cells.MaxColumn + 1;
    }

    public class Cells
    {
        private readonly Dictionary<long, Cell> _cells = new Dictionary<long, Cell>();

        private static long Key(int row, int column) => ((long)row << 20) | (uint)column;

        internal IEnumerable<Cell> All => _cells.Values.Where(c => c.Value != null).OrderBy(c => c.Row).ThenBy(c => c.Column);

        internal int MaxRow => All.Select(c => c.Row).DefaultIfEmpty(-1).Max();

        internal int MaxColumn => All.Select(c => c.Column).DefaultIfEmpty(-1).Max();

        public int MaxDataColumn => MaxColumn;

        public Cell this[int row, int column]
        {
            get
            {
                long key = Key(row, column);
                if (!_cells.TryGetValue(key, out Cell cell))
                    _cells[key] = cell = new Cell(row, column);
                return cell;
            }
        }

        public RowCollection Rows => new RowCollection(this);

        public ColumnCollection Columns => new ColumnCollection(this);

        /// <summary>The last used cell, or null on an empty sheet.</summary>
        public Cell LastCell => MaxRow < 0 ? null : this[MaxRow, MaxColumn];

        public Range MaxDisplayRange => new Range(MaxRow + 1, MaxColumn + 1);

        public void InsertColumn(int columnIndex)
        {
            List<Cell> moved = _cells.Values.Where(c => c.Column >= columnIndex).OrderByDescending(c => c.Column).ToList();
            foreach (Cell cell in moved)
            {
                _cells.Remove(Key(cell.Row, cell.Column));
                cell.Column++;
                _cells[Key(cell.Row, cell.Column)] = cell;
            }
        }

        public int ImportData(DataTable table, int firstRow, int firstColumn, ImportTableOptions options)
        {
            int row = firstRow;
            if (options?.IsFieldNameShown == true)
            {
                for (int c = 0; c < table.Columns.Count; c++)
                    this[row, firstColumn + c].Value = table.Columns[c].ColumnName;
                row++;
            }
            foreach (DataRow dataRow in table.Rows)
            {
                for (int c = 0; c < table.Columns.Count; c++)
                    this[row, firstColumn + c].Value = dataRow.IsNull(c) ? null : dataRow[c];
                row++;
            }
            return row - firstRow;
        }

        public DataTable ExportDataTable(int firstRow, int firstColumn, int totalRows, int totalColumns, ExportTableOptions options)
        {
            DataTable table = new DataTable();
            bool names = options?.ExportColumnName == true;
            for (int c = 0; c < totalColumns; c++)
            {
                string name = names ? this[firstRow, firstColumn + c].StringValue : "Column" + (c + 1);
                if (string.IsNullOrEmpty(name)) name = "Column" + (c + 1);
                string unique = name;
                for (int n = 0; table.Columns.Contains(unique); n++)
                    unique = name + (char)('A' + n % 26);
                table.Columns.Add(unique, options?.ExportAsString == true ? typeof(string) : typeof(object));
            }
            for (int r = names ? 1 : 0; r < totalRows; r++)
            {
                DataRow dataRow = table.NewRow();
                for (int c = 0; c < totalColumns; c++)
                {
                    Cell cell = this[firstRow + r, firstColumn + c];
                    dataRow[c] = cell.Value == null ? DBNull.Value : (options?.ExportAsString == true ? (object)cell.StringValue : cell.Value);
                }
                table.Rows.Add(dataRow);
            }
            return table;
        }
    }

    internal static class TextTable
    {
        public static List<string> Split(string line, char separator)
        {
            List<string> fields = new List<string>();
            StringBuilder field = new StringBuilder();
            bool quoted = false;
            for (int i = 0; i < line.Length; i++)
            {
                char c = line[i];
                if (quoted)
                {
                    if (c == '"' && i + 1 < line.Length && line[i + 1] == '"') { field.Append('"'); i++; }
                    else if (c == '"') quoted = false;
                    else field.Append(c);
                }
                else if (c == '"') quoted = true;
                else if (c == separator) { fields.Add(field.ToString()); field.Clear(); }
                else field.Append(c);
            }
            fields.Add(field.ToString());
            return fields;
        }

        public static string Write(Worksheet worksheet, char separator, TxtValueQuoteType quoteType)
        {
            StringBuilder text = new StringBuilder();
            if (worksheet == null) return string.Empty;
            int rows = worksheet.Cells.MaxRow + 1, columns = worksheet.Cells.MaxColumn + 1;
            for (int r = 0; r < rows; r++)
            {
                for (int c = 0; c < columns; c++)
                {
                    if (c > 0) text.Append(separator);
                    string value = worksheet.Cells[r, c].StringValue;
                    bool quote = quoteType == TxtValueQuoteType.Always
                        || (quoteType == TxtValueQuoteType.Normal && (value.IndexOf(separator) >= 0 || value.IndexOf('"') >= 0 || value.IndexOf('\n') >= 0));
                    text.Append(quote ? "\"" + value.Replace("\"", "\"\"") + "\"" : value);
                }
                text.Append("\r\n");
            }
            return text.ToString();
        }

        public static string WriteHtml(Workbook workbook)
        {
            StringBuilder html = new StringBuilder("<html><head><meta charset=\"utf-8\"></head><body>");
            foreach (Worksheet worksheet in workbook.Worksheets.Where(w => w.IsVisible))
            {
                html.Append("<h2>").Append(WebUtility.HtmlEncode(worksheet.Name)).Append("</h2><table>");
                for (int r = 0; r <= worksheet.Cells.MaxRow; r++)
                {
                    html.Append("<tr>");
                    for (int c = 0; c <= worksheet.Cells.MaxColumn; c++)
                        html.Append("<td>").Append(WebUtility.HtmlEncode(worksheet.Cells[r, c].StringValue)).Append("</td>");
                    html.Append("</tr>");
                }
                html.Append("</table>");
            }
            return html.Append("</body></html>").ToString();
        }
    }
}
