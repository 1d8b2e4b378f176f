// Stand-in for Aspose.Email's mail message (the real library is not served): the message is held
// in plain properties; EML, EMLX and MHT are read and written as MIME through MimeKit, Outlook
// MSG is read through MsgReader. Nothing served writes MSG, so MSG output is written as MIME;
// HTML output is the HTML body (with a header block when asked).
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Mail;
using System.Text;
using Aspose.Email.Mime;
using MimeKit;

namespace Aspose.Email
{
    public class MailAddress
    {
        public MailAddress(string address) : this(address, string.Empty, false) { }

        public MailAddress(string address, bool ignoreSmtpCheck) : this(address, string.Empty, ignoreSmtpCheck) { }

        public MailAddress(string address, string displayName) : this(address, displayName, false) { }

        public MailAddress(string address, string displayName, bool ignoreSmtpCheck)
        {
            if (!ignoreSmtpCheck && (string.IsNullOrEmpty(address) || address.IndexOf('@') <= 0))
                throw new FormatException($"'{address}' is not a mail address.");
            Address = address ?? string.Empty;
            DisplayName = displayName ?? string.Empty;
        }

        public string Address { get; set; }

        public string DisplayName { get; set; }

        public override string ToString() => string.IsNullOrEmpty(DisplayName) ? Address : $"\"{DisplayName}\" <{Address}>";
    }

    public class MailAddressCollection : List<MailAddress>
    {
        public void Add(string addresses)
        {
            foreach (string address in (addresses ?? string.Empty).Split(new[] { ',', ';' }, StringSplitOptions.RemoveEmptyEntries))
                Add(new MailAddress(address.Trim()));
        }
    }

    public class Attachment : IDisposable
    {
        public Attachment(string fileName) : this(new MemoryStream(File.ReadAllBytes(fileName)), Path.GetFileName(fileName)) { }

        public Attachment(Stream contentStream, string name) : this(contentStream, name, null) { }

        public Attachment(Stream contentStream, string name, string mediaType)
        {
            ContentStream = contentStream;
            ContentType = new System.Net.Mime.ContentType(string.IsNullOrEmpty(mediaType) ? MimeTypes.GetMimeType(name ?? "file.bin") : mediaType);
            ContentDisposition = new System.Net.Mime.ContentDisposition("attachment");
            Name = name;
        }

        public Stream ContentStream { get; }

        public System.Net.Mime.ContentType ContentType { get; }

        public System.Net.Mime.ContentDisposition ContentDisposition { get; }

        public string Name
        {
            get => ContentType.Name;
            set
            {
                ContentType.Name = value;
                ContentDisposition.FileName = value;
            }
        }

        public void Save(string fileName)
        {
            using (FileStream stream = File.Create(fileName))
                Save(stream);
        }

        public void Save(Stream stream)
        {
            if (ContentStream.CanSeek) ContentStream.Position = 0;
            ContentStream.CopyTo(stream);
        }

        public void Dispose() => ContentStream?.Dispose();
    }

    public class AttachmentCollection : List<Attachment>
    {
    }

    public class LinkedResource : IDisposable
    {
        public LinkedResource(string fileName, string mediaType) : this(new MemoryStream(File.ReadAllBytes(fileName)), mediaType) { }

        public LinkedResource(Stream contentStream, string mediaType)
        {
            ContentStream = contentStream;
            ContentType = new System.Net.Mime.ContentType(string.IsNullOrEmpty(mediaType) ? "application/octet-stream" : mediaType);
            ContentId = MimeKit.Utils.MimeUtils.GenerateMessageId();
        }

        public string ContentId { get; set; }

        public Stream ContentStream { get; }

        public System.Net.Mime.ContentType ContentType { get; }

        public void Dispose() => ContentStream?.Dispose();
    }

    public class LinkedResourceCollection : List<LinkedResource>
    {
    }

    public class AlternateView
    {
        public AlternateView(string content, string mediaType)
        {
            Content = content;
            ContentType = new System.Net.Mime.ContentType(mediaType);
        }

        internal string Content { get; }

        public System.Net.Mime.ContentType ContentType { get; }

        public LinkedResourceCollection LinkedResources { get; } = new LinkedResourceCollection();
    }

    public class AlternateViewCollection : List<AlternateView>
    {
    }

    public class MailMessage : IDisposable
    {
        private string _htmlBody;

        public MailMessage() { }

        public MailMessage(string from, string to)
        {
            From = new MailAddress(from);
            To.Add(to);
        }

        public string Subject { get; set; }

        /// <summary>The body: the HTML text when IsBodyHtml, else the plain text.</summary>
        public string Body
        {
            get => IsBodyHtml ? HtmlBody : TextBody;
            set
            {
                if (IsBodyHtml) HtmlBody = value; else TextBody = value;
            }
        }

        public string TextBody { get; set; }

        public string HtmlBody
        {
            get => _htmlBody;
            set
            {
                _htmlBody = value;
                IsBodyHtml = !string.IsNullOrEmpty(value);
            }
        }

        public bool IsBodyHtml { get; set; }

        public BodyType BodyType => IsBodyHtml ? BodyType.Html : BodyType.PlainText;

        public MailAddress From { get; set; }

        public MailAddressCollection To { get; set; } = new MailAddressCollection();

        public MailAddressCollection CC { get; set; } = new MailAddressCollection();

        public MailAddressCollection Bcc { get; set; } = new MailAddressCollection();

        public MailAddressCollection ReplyToList { get; set; } = new MailAddressCollection();

        public DateTime Date { get; set; } = DateTime.Now;

        public HeaderCollection Headers { get; } = new HeaderCollection();

        public AttachmentCollection Attachments { get; } = new AttachmentCollection();

        public AlternateViewCollection AlternateViews { get; } = new AlternateViewCollection();

        public Encoding BodyEncoding { get; set; } = Encoding.UTF8;

        public Encoding SubjectEncoding { get; set; } = Encoding.UTF8;

        public Encoding PreferredTextEncoding { get; set; } = Encoding.UTF8;

        public DeliveryNotificationOptions DeliveryNotificationOptions { get; set; }

        public bool IsDraft { get; set; }

        public void AddAttachment(Attachment attachment) => Attachments.Add(attachment);

        public static MailMessage Load(string fileName) => Load(fileName, null);

        public static MailMessage Load(string fileName, LoadOptions loadOptions)
        {
            using (FileStream stream = File.OpenRead(fileName))
                return Load(stream, loadOptions);
        }

        public static MailMessage Load(Stream stream) => Load(stream, null);

        /// <summary>Reads MSG (OLE file) through MsgReader, anything else as MIME.</summary>
        public static MailMessage Load(Stream stream, LoadOptions loadOptions)
        {
            MemoryStream memory = new MemoryStream();
            stream.CopyTo(memory);
            memory.Position = 0;
            byte[] head = memory.ToArray().Take(4).ToArray();
            if (loadOptions is MsgLoadOptions || (head.Length == 4 && head[0] == 0xD0 && head[1] == 0xCF && head[2] == 0x11 && head[3] == 0xE0))
                return Mapi.MapiMessage.FromStream(memory).ToMailMessage();
            try
            {
                return FromMime(MimeMessage.Load(memory));
            }
            catch (FormatException ex)
            {
                AsposeException exception = new AsposeException(ex.Message, ex);
                if (Exceptions.ExceptionManager.IgnoreExceptionsHandler?.Invoke(exception, "MailMessage\\Load") == true)
                    return new MailMessage();
                throw exception;
            }
        }

        private static MailMessage FromMime(MimeMessage message)
        {
            MailMessage result = new MailMessage
            {
                Subject = message.Subject,
                TextBody = message.TextBody,
                Date = message.Date.LocalDateTime,
            };
            if (!string.IsNullOrEmpty(message.HtmlBody)) result.HtmlBody = message.HtmlBody;
            MailboxAddress from = message.From.Mailboxes.FirstOrDefault();
            if (from != null) result.From = new MailAddress(from.Address, from.Name, true);
            result.To.AddRange(message.To.Mailboxes.Select(m => new MailAddress(m.Address, m.Name, true)));
            result.CC.AddRange(message.Cc.Mailboxes.Select(m => new MailAddress(m.Address, m.Name, true)));
            result.Bcc.AddRange(message.Bcc.Mailboxes.Select(m => new MailAddress(m.Address, m.Name, true)));
            result.ReplyToList.AddRange(message.ReplyTo.Mailboxes.Select(m => new MailAddress(m.Address, m.Name, true)));
            foreach (Header header in message.Headers)
                result.Headers.Add(header.Field, header.Value);
            foreach (MimeEntity entity in message.Attachments)
            {
                MemoryStream content = new MemoryStream();
                if (entity is MimePart part) part.Content.DecodeTo(content);
                else if (entity is MessagePart messagePart) messagePart.Message.WriteTo(content);
                content.Position = 0;
                string name = (entity as MimePart)?.FileName ?? entity.ContentDisposition?.FileName ?? "attachment";
                result.Attachments.Add(new Attachment(content, name, entity.ContentType.MimeType));
            }
            if (result.IsBodyHtml)
            {
                AlternateView view = new AlternateView(result.HtmlBody, "text/html");
                foreach (MimePart related in message.BodyParts.OfType<MimePart>().Where(p => !p.IsAttachment && !string.IsNullOrEmpty(p.ContentId)))
                {
                    MemoryStream content = new MemoryStream();
                    related.Content.DecodeTo(content);
                    content.Position = 0;
                    view.LinkedResources.Add(new LinkedResource(content, related.ContentType.MimeType) { ContentId = related.ContentId });
                }
                result.AlternateViews.Add(view);
            }
            return result;
        }

        internal MimeMessage ToMime()
        {
            MimeMessage message = new MimeMessage { Subject = Subject ?? string.Empty, Date = Date };
            if (From != null) message.From.Add(new MailboxAddress(From.DisplayName, From.Address));
            message.To.AddRange(To.Select(a => new MailboxAddress(a.DisplayName, a.Address)));
            message.Cc.AddRange(CC.Select(a => new MailboxAddress(a.DisplayName, a.Address)));
            message.Bcc.AddRange(Bcc.Select(a => new MailboxAddress(a.DisplayName, a.Address)));
            message.ReplyTo.AddRange(ReplyToList.Select(a => new MailboxAddress(a.DisplayName, a.Address)));
            foreach (string key in Headers.AllKeys)
            {
                if (message.Headers.Contains(key) || key.Equals("Content-Type", StringComparison.OrdinalIgnoreCase) || key.Equals("MIME-Version", StringComparison.OrdinalIgnoreCase)
                    || key.StartsWith("Content-", StringComparison.OrdinalIgnoreCase))
                    continue;
                foreach (string value in Headers.GetValues(key) ?? new string[0])
                    message.Headers.Add(key, value);
            }
            BodyBuilder builder = new BodyBuilder { TextBody = TextBody };
            if (IsBodyHtml) builder.HtmlBody = HtmlBody;
            foreach (LinkedResource resource in AlternateViews.SelectMany(v => v.LinkedResources))
            {
                if (resource.ContentStream.CanSeek) resource.ContentStream.Position = 0;
                MimeEntity entity = builder.LinkedResources.Add(resource.ContentId, resource.ContentStream, ContentType.Parse(resource.ContentType.MediaType));
                entity.ContentId = resource.ContentId;
            }
            foreach (Attachment attachment in Attachments)
            {
                if (attachment.ContentStream.CanSeek) attachment.ContentStream.Position = 0;
                builder.Attachments.Add(attachment.Name ?? "attachment", attachment.ContentStream, ContentType.Parse(attachment.ContentType.MediaType));
            }
            message.Body = builder.ToMessageBody();
            return message;
        }

        public void Save(string fileName) => Save(fileName, SaveOptions.DefaultEml);

        public void Save(string fileName, SaveOptions saveOptions)
        {
            using (FileStream stream = File.Create(fileName))
                Save(stream, saveOptions);
        }

        public void Save(Stream stream) => Save(stream, SaveOptions.DefaultEml);

        public void Save(Stream stream, SaveOptions saveOptions)
        {
            if (saveOptions is HtmlSaveOptions html)
            {
                byte[] bytes = Encoding.UTF8.GetBytes(ToHtml(html));
                stream.Write(bytes, 0, bytes.Length);
                return;
            }
            ToMime().WriteTo(stream);
        }

        private string ToHtml(HtmlSaveOptions options)
        {
            StringBuilder html = new StringBuilder("<html><head><meta charset=\"utf-8\"></head><body>");
            if ((options.HtmlFormatOptions & HtmlFormatOptions.WriteHeader) != 0)
            {
                html.Append("<table>");
                void Row(string label, string value) => html.Append("<tr><td><b>").Append(label).Append(":</b></td><td>").Append(WebUtility.HtmlEncode(value ?? string.Empty)).Append("</td></tr>");
                Row("From", From?.ToString());
                Row("Sent", Date.ToString("f"));
                Row("To", string.Join("; ", To));
                if (CC.Count > 0) Row("Cc", string.Join("; ", CC));
                Row("Subject", Subject);
                html.Append("</table><hr/>");
            }
            html.Append(IsBodyHtml ? HtmlBody : "<pre>" + WebUtility.HtmlEncode(TextBody ?? string.Empty) + "</pre>");
            return html.Append("</body></html>").ToString();
        }

        public void Dispose()
        {
            foreach (Attachment attachment in Attachments) attachment.Dispose();
        }
    }
}
