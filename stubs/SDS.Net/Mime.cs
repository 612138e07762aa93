// Stand-in for the vendor's mail library SDS.Net, namespace SDS.Net.Mime (Mime, MimeEntity, HeaderField,
// HeaderFieldCollection, AddressList, MailboxAddress), which can't be had. It parses through MimeKit.
// Written from the caller frmMailinglist.3.vb (getKontoMails, readIncomingTo).
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;

namespace SDS.Net.Mime
{
    /// <summary>A parsed message: its main entity, text and HTML body and attachments.</summary>
    public class Mime
    {
        private readonly MimeKit.MimeMessage message;

        private Mime(MimeKit.MimeMessage message)
        {
            this.message = message;
            MainEntity = new MimeEntity(message);
            var list = new List<MimeEntity>();
            foreach (var part in message.Attachments)
                list.Add(new MimeEntity(part));
            Attachments = list.ToArray();
        }

        /// <summary>Parses a message or a header alone (raw bytes).</summary>
        public static Mime Parse(byte[] data)
        {
            using (var ms = new MemoryStream(data ?? new byte[0]))
                return new Mime(MimeKit.MimeMessage.Load(ms));
        }

        public MimeEntity MainEntity { get; private set; }

        /// <summary>The plain-text body, or Nothing.</summary>
        public string BodyText { get { return message.TextBody; } }

        /// <summary>The HTML body, or Nothing.</summary>
        public string BodyHtml { get { return message.HtmlBody; } }

        public MimeEntity[] Attachments { get; private set; }
    }

    /// <summary>The message's main entity (addresses, subject, date, header) or an attachment.</summary>
    public class MimeEntity
    {
        private readonly MimeKit.MimeEntity part;

        internal MimeEntity(MimeKit.MimeMessage message)
        {
            From = new AddressList(message.From);
            To = message.To.Count > 0 || message.Headers.Contains(MimeKit.HeaderId.To) ? new AddressList(message.To) : null;
            Subject = message.Subject;
            Date = message.Headers.Contains(MimeKit.HeaderId.Date) ? message.Date.LocalDateTime : DateTime.MinValue;
            Header = new HeaderFieldCollection(message.Headers);
        }

        internal MimeEntity(MimeKit.MimeEntity part)
        {
            this.part = part;
            Header = new HeaderFieldCollection(part.Headers);
            From = new AddressList(new MimeKit.InternetAddressList());
            var mp = part as MimeKit.MimePart;
            ContentType_Name = mp != null ? (mp.FileName ?? part.ContentType.Name) : part.ContentType.Name;
        }

        public AddressList From { get; private set; }
        public AddressList To { get; private set; }
        public string Subject { get; private set; }
        public DateTime Date { get; private set; }
        public HeaderFieldCollection Header { get; private set; }

        /// <summary>The attachment's name.</summary>
        public string ContentType_Name { get; private set; }

        /// <summary>Writes the attachment's decoded data to a file.</summary>
        public void DataToFile(string fileName)
        {
            if (part == null) throw new InvalidOperationException("Dieser Teil der Nachricht hat keine Daten.");
            using (var fs = File.Create(fileName.Replace('\\', Path.DirectorySeparatorChar)))
            {
                var mp = part as MimeKit.MimePart;
                if (mp != null && mp.Content != null)
                    mp.Content.DecodeTo(fs);
                else
                {
                    var rfc = part as MimeKit.MessagePart;
                    if (rfc != null && rfc.Message != null) rfc.Message.WriteTo(fs);
                    else part.WriteTo(fs);
                }
            }
        }
    }

    public class HeaderField
    {
        internal HeaderField(string name, string value) { Name = name; Value = value; }
        public string Name { get; private set; }
        public string Value { get; private set; }
    }

    public class HeaderFieldCollection : IEnumerable<HeaderField>
    {
        private readonly List<HeaderField> items;

        internal HeaderFieldCollection(MimeKit.HeaderList headers)
        {
            items = headers.Select(h => new HeaderField(h.Field, h.Value)).ToList();
        }

        public int Count { get { return items.Count; } }
        public HeaderField this[int index] { get { return items[index]; } }
        public IEnumerator<HeaderField> GetEnumerator() { return items.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return items.GetEnumerator(); }
    }

    public class AddressList
    {
        internal AddressList(MimeKit.InternetAddressList list)
        {
            Mailboxes = list.Mailboxes.Select(m => new MailboxAddress(m.Name ?? "", m.Address ?? "")).ToArray();
            Count = list.Count;
        }

        public int Count { get; private set; }
        public MailboxAddress[] Mailboxes { get; private set; }
    }

    public class MailboxAddress
    {
        internal MailboxAddress(string displayName, string emailAddress)
        {
            DisplayName = displayName;
            EmailAddress = emailAddress;
        }

        public string DisplayName { get; private set; }
        public string EmailAddress { get; private set; }
    }
}
