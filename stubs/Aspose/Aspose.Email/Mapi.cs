// Stand-in for Aspose.Email's MAPI classes (the real library is not served): an Outlook MSG file
// read through MsgReader.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using MsgReader.Outlook;

namespace Aspose.Email.Mapi
{
    public enum BodyContentType { PlainText, Html, Rtf }

    public class MapiRecipient
    {
        internal MapiRecipient(string emailAddress, string displayName)
        {
            EmailAddress = emailAddress ?? string.Empty;
            DisplayName = displayName ?? string.Empty;
        }

        public string EmailAddress { get; }
        public string DisplayName { get; }
    }

    public class MapiAttachment
    {
        internal MapiAttachment(string longFileName, string displayName, byte[] data)
        {
            LongFileName = longFileName;
            DisplayName = displayName;
            BinaryData = data;
        }

        public string LongFileName { get; }
        public string DisplayName { get; }
        public byte[] BinaryData { get; }
    }

    public class MapiMessage : IDisposable
    {
        private MapiMessage() { }

        public string Subject { get; private set; }
        public string Body { get; private set; }
        public string BodyHtml { get; private set; }
        public string BodyRtf { get; private set; }
        public BodyContentType BodyType { get; private set; }
        public MapiRecipient Sender { get; private set; }
        public List<MapiRecipient> Recipients { get; } = new List<MapiRecipient>();
        public List<MapiAttachment> Attachments { get; } = new List<MapiAttachment>();
        public DateTime? DeliveryTime { get; private set; }

        public static MapiMessage FromFile(string fileName)
        {
            using (FileStream stream = File.OpenRead(fileName))
                return FromStream(stream);
        }

        public static MapiMessage FromStream(Stream stream)
        {
            MemoryStream memory = new MemoryStream();
            stream.CopyTo(memory);
            memory.Position = 0;
            using (Storage.Message message = new Storage.Message(memory))
            {
                MapiMessage result = new MapiMessage
                {
                    Subject = message.Subject,
                    Body = message.BodyText,
                    BodyHtml = message.BodyHtml,
                    BodyRtf = message.BodyRtf,
                    Sender = new MapiRecipient(message.Sender?.Email, message.Sender?.DisplayName),
                    DeliveryTime = message.SentOn?.LocalDateTime,
                };
                result.BodyType = !string.IsNullOrEmpty(message.BodyRtf) && string.IsNullOrEmpty(message.BodyHtml) ? BodyContentType.Rtf
                    : !string.IsNullOrEmpty(message.BodyHtml) ? BodyContentType.Html : BodyContentType.PlainText;
                foreach (Storage.Recipient recipient in message.Recipients)
                    result.Recipients.Add(new MapiRecipient(recipient.Email, recipient.DisplayName));
                foreach (Storage.Attachment attachment in message.Attachments.OfType<Storage.Attachment>())
                    result.Attachments.Add(new MapiAttachment(attachment.FileName, attachment.FileName, attachment.Data));
                return result;
            }
        }

        internal MailMessage ToMailMessage()
        {
            MailMessage mail = new MailMessage { Subject = Subject, TextBody = Body };
            if (!string.IsNullOrEmpty(BodyHtml)) mail.HtmlBody = BodyHtml;
            if (DeliveryTime.HasValue) mail.Date = DeliveryTime.Value;
            if (!string.IsNullOrEmpty(Sender?.EmailAddress)) mail.From = new MailAddress(Sender.EmailAddress, Sender.DisplayName, true);
            mail.To.AddRange(Recipients.Select(r => new MailAddress(r.EmailAddress, r.DisplayName, true)));
            foreach (MapiAttachment attachment in Attachments)
                mail.Attachments.Add(new Attachment(new MemoryStream(attachment.BinaryData ?? new byte[0]), attachment.LongFileName));
            return mail;
        }

        public void Dispose() { }
    }
}
