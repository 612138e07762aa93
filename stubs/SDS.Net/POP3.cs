// Stand-in for the vendor's mail library SDS.Net, namespace SDS.Net.POP3.Client (POP3_Client, POP3_ClientMessage,
// POP3_ClientMessageCollection), which can't be had. It hands the work on to MailKit's Pop3Client.
// Written from the caller frmMailinglist.3.vb (getKontoMails).
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using MailKit.Net.Pop3;
using MailKit.Security;

namespace SDS.Net.POP3.Client
{
    /// <summary>A POP3 session: connect, authenticate, list messages, mark them for deletion, disconnect.</summary>
    public class POP3_Client : IDisposable
    {
        private readonly Pop3Client client = new Pop3Client();
        private POP3_ClientMessageCollection messages;

        /// <summary>Connects; ssl True uses SSL/TLS on connect, otherwise STARTTLS when the server offers it.</summary>
        public void Connect(string host, int port, bool ssl)
        {
            client.Connect(host, port, ssl ? SecureSocketOptions.SslOnConnect : SecureSocketOptions.Auto);
            messages = null;
        }

        /// <summary>Logs in; tryApop is left to MailKit, which picks the best mechanism the server offers.</summary>
        public void Authenticate(string userName, string password, bool tryApop)
        {
            client.Authenticate(userName, password);
            messages = null;
        }

        /// <summary>The messages in the mailbox (read once after login).</summary>
        public POP3_ClientMessageCollection Messages
        {
            get
            {
                if (messages == null)
                {
                    if (!client.IsConnected || !client.IsAuthenticated)
                        throw new InvalidOperationException("Keine Verbindung zum POP3-Server.");
                    messages = new POP3_ClientMessageCollection(this, client.Count);
                }
                return messages;
            }
        }

        /// <summary>Ends the session; messages marked for deletion are deleted then.</summary>
        public void Disconnect()
        {
            if (client.IsConnected) client.Disconnect(true);
            messages = null;
        }

        public void Dispose()
        {
            Disconnect();
            client.Dispose();
        }

        internal Pop3Client Inner { get { return client; } }
    }

    public class POP3_ClientMessageCollection : IEnumerable<POP3_ClientMessage>
    {
        private readonly List<POP3_ClientMessage> items = new List<POP3_ClientMessage>();

        internal POP3_ClientMessageCollection(POP3_Client owner, int count)
        {
            IList<int> sizes = count > 0 ? owner.Inner.GetMessageSizes() : new List<int>();
            for (int i = 0; i < count; i++)
                items.Add(new POP3_ClientMessage(owner, i, i < sizes.Count ? sizes[i] : 0));
        }

        public int Count { get { return items.Count; } }

        public POP3_ClientMessage this[int index] { get { return items[index]; } }

        public IEnumerator<POP3_ClientMessage> GetEnumerator() { return items.GetEnumerator(); }

        IEnumerator IEnumerable.GetEnumerator() { return items.GetEnumerator(); }
    }

    public class POP3_ClientMessage
    {
        private readonly POP3_Client owner;
        private readonly int index;

        internal POP3_ClientMessage(POP3_Client owner, int index, int size)
        {
            this.owner = owner;
            this.index = index;
            Size = size;
        }

        /// <summary>Size of the message in bytes.</summary>
        public int Size { get; private set; }

        public int SequenceNumber { get { return index + 1; } }

        public bool IsMarkedForDeletion { get; private set; }

        /// <summary>The message header (raw bytes, ending with the empty line).</summary>
        public byte[] HeaderToByte()
        {
            using (var ms = new MemoryStream())
            {
                owner.Inner.GetMessageHeaders(index).WriteTo(ms);
                var crlf = new byte[] { 13, 10 };
                ms.Write(crlf, 0, 2);
                return ms.ToArray();
            }
        }

        /// <summary>The whole message (raw bytes).</summary>
        public byte[] MessageToByte()
        {
            using (var src = owner.Inner.GetStream(index))
            using (var ms = new MemoryStream())
            {
                src.CopyTo(ms);
                return ms.ToArray();
            }
        }

        /// <summary>Marks the message; the server deletes it when the session ends.</summary>
        public void MarkForDeletion()
        {
            if (IsMarkedForDeletion) return;
            owner.Inner.DeleteMessage(index);
            IsMarkedForDeletion = true;
        }
    }
}
