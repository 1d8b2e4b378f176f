// Stand-in for Aspose.Email (the real library is not served): licence, load and save options,
// exceptions and header collection as the callers use them.
using System;
using System.Collections.Specialized;
using System.Text;

namespace Aspose.Email
{
    public class License
    {
        /// <summary>Takes the licence and grants nothing.</summary>
        public void SetLicense(string licenseName) { }
        public void SetLicense(System.IO.Stream stream) { }
    }

    public class AsposeException : Exception
    {
        public AsposeException(string message) : base(message) { }
        public AsposeException(string message, Exception innerException) : base(message, innerException) { }
    }

    public enum BodyType { PlainText, Html }

    public enum MailMessageSaveType { EmlFormat, OutlookMessageFormat, OutlookMessageFormatUnicode, MHtmlFromat, HtmlFormat }

    [Flags]
    public enum HtmlFormatOptions { None = 0, WriteHeader = 1, DisplayAsOutlook = 2 }

    public abstract class LoadOptions
    {
    }

    public class EmlLoadOptions : LoadOptions { }

    public class EmlxLoadOptions : LoadOptions { }

    public class MhtmlLoadOptions : LoadOptions { }

    public class MsgLoadOptions : LoadOptions
    {
        public Encoding PrefferedTextEncoding { get; set; }
        public bool PreserveTnefAttachments { get; set; }
    }

    public abstract class SaveOptions
    {
        internal abstract MailMessageSaveType SaveType { get; }

        public static EmlSaveOptions DefaultEml => new EmlSaveOptions();

        public static HtmlSaveOptions DefaultHtml => new HtmlSaveOptions();

        public static MhtSaveOptions DefaultMhtml => new MhtSaveOptions();
    }

    public class EmlSaveOptions : SaveOptions
    {
        internal override MailMessageSaveType SaveType => MailMessageSaveType.EmlFormat;
    }

    public class MhtSaveOptions : SaveOptions
    {
        internal override MailMessageSaveType SaveType => MailMessageSaveType.MHtmlFromat;
    }

    public class HtmlSaveOptions : SaveOptions
    {
        internal override MailMessageSaveType SaveType => MailMessageSaveType.HtmlFormat;
        public bool EmbedResources { get; set; }
        public HtmlFormatOptions HtmlFormatOptions { get; set; }
    }

    public class MsgSaveOptions : SaveOptions
    {
        private readonly MailMessageSaveType _saveType;

        public MsgSaveOptions(MailMessageSaveType saveType)
        {
            _saveType = saveType;
        }

        internal override MailMessageSaveType SaveType => _saveType;

        public bool PreserveOriginalDates { get; set; }
    }
}

namespace Aspose.Email.Exceptions
{
    /// <summary>Called with an exception met while loading and a path naming where; true ignores it.</summary>
    public delegate bool IgnoreExceptionsCallback(AsposeException exception, string path);

    public static class ExceptionManager
    {
        public static IgnoreExceptionsCallback IgnoreExceptionsHandler { get; set; }
    }
}

namespace Aspose.Email.Mime
{
    /// <summary>Mail headers by name; a name may hold several values.</summary>
    public class HeaderCollection : NameValueCollection
    {
        public HeaderCollection() : base(StringComparer.OrdinalIgnoreCase) { }

        public new bool IsReadOnly => base.IsReadOnly;

        /// <summary>Adds a header written as "Name: value".</summary>
        public void Add(string header)
        {
            int colon = header?.IndexOf(':') ?? -1;
            if (colon <= 0) throw new FormatException("A header is 'Name: value'.");
            Add(header.Substring(0, colon).Trim(), header.Substring(colon + 1).Trim());
        }

        public bool Contains(string name) => Get(name) != null;

        /// <summary>The value with RFC 2047 encoded words decoded.</summary>
        public string GetDecodedValue(string name)
        {
            string value = Get(name);
            return value == null ? null : MimeKit.Utils.Rfc2047.DecodeText(Encoding.UTF8.GetBytes(value));
        }

        public new bool Remove(string name)
        {
            bool found = Contains(name);
            base.Remove(name);
            return found;
        }
    }
}
