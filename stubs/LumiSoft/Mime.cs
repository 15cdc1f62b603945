// Stand-in for LumiSoft.Net.Mime (the MIME parser of the LumiSoft mail library): Mime.Parse
// reads an RFC 822 / MIME message (a mail dropped on the client's documents) into its header
// fields and text body. Encoded words (=?charset?B|Q?...?=), quoted-printable and base64
// bodies and multipart messages (first text/plain and text/html parts) are decoded.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;

namespace LumiSoft.Net.Mime
{
    public class Mime
    {
        private Mime(MimeEntity main, byte[] data) { MainEntity = main; _data = data; }
        private readonly byte[] _data;

        public MimeEntity MainEntity { get; }

        /// <summary>The first text/plain part, decoded.</summary>
        public string BodyText => MainEntity.AllEntities().FirstOrDefault(e => e.ContentTypeString.StartsWith("text/plain", StringComparison.OrdinalIgnoreCase) || e.ContentTypeString.Length == 0 && e.ChildEntities.Count == 0)?.DataText;

        /// <summary>The first text/html part, decoded.</summary>
        public string BodyHtml => MainEntity.AllEntities().FirstOrDefault(e => e.ContentTypeString.StartsWith("text/html", StringComparison.OrdinalIgnoreCase))?.DataText;

        /// <summary>The message as it was parsed.</summary>
        public byte[] ToByteData() => (byte[])_data.Clone();

        public void ToFile(string fileName) => File.WriteAllBytes(fileName, _data);

        public static Mime Parse(Stream stream)
        {
            using (var ms = new MemoryStream()) { stream.CopyTo(ms); return Parse(ms.ToArray()); }
        }

        public static Mime Parse(byte[] data) => new Mime(MimeEntity.Parse(Encoding.GetEncoding("iso-8859-1").GetString(data)), data);

        public static Mime Parse(string file) => Parse(File.ReadAllBytes(file));
    }

    public class MimeEntity
    {
        private readonly List<KeyValuePair<string, string>> _header = new List<KeyValuePair<string, string>>();
        private string _rawBody = "";

        public List<MimeEntity> ChildEntities { get; } = new List<MimeEntity>();

        /// <summary>The decoded value of the first header field of that name, or null.</summary>
        public string HeaderValue(string name) => _header.Where(h => h.Key.Equals(name, StringComparison.OrdinalIgnoreCase)).Select(h => DecodeWords(h.Value)).FirstOrDefault();

        public string Subject => HeaderValue("Subject") ?? "";
        public AddressList From => new AddressList(HeaderValue("From"));
        public AddressList To => new AddressList(HeaderValue("To"));
        public AddressList Cc => new AddressList(HeaderValue("Cc"));
        public string MessageID => HeaderValue("Message-ID") ?? "";
        public DateTime Date
        {
            get
            {
                var v = HeaderValue("Date");
                if (v == null) return DateTime.MinValue;
                v = Regex.Replace(v, @"\s*\([^)]*\)\s*$", "");
                return DateTime.TryParse(v, System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None, out var d) ? d : DateTime.MinValue;
            }
        }
        public string ContentTypeString => (HeaderValue("Content-Type") ?? "").Trim();
        public string ContentTransferEncoding => (HeaderValue("Content-Transfer-Encoding") ?? "").Trim().ToLowerInvariant();

        /// <summary>The body after its transfer encoding is undone.</summary>
        public byte[] Data
        {
            get
            {
                var latin1 = Encoding.GetEncoding("iso-8859-1");
                if (ContentTransferEncoding == "base64") return Convert.FromBase64String(Regex.Replace(_rawBody, @"\s", ""));
                if (ContentTransferEncoding == "quoted-printable") return QuotedPrintable(_rawBody);
                return latin1.GetBytes(_rawBody);
            }
        }

        /// <summary>The body as text in the charset its Content-Type names (UTF-8 if none).</summary>
        public string DataText => CharsetOf(ContentTypeString).GetString(Data);

        internal IEnumerable<MimeEntity> AllEntities() => new[] { this }.Concat(ChildEntities.SelectMany(c => c.AllEntities()));

        internal static MimeEntity Parse(string text)
        {
            var entity = new MimeEntity();
            text = text.Replace("\r\n", "\n");
            var split = text.IndexOf("\n\n", StringComparison.Ordinal);
            var head = split < 0 ? text : text.Substring(0, split);
            entity._rawBody = split < 0 ? "" : text.Substring(split + 2);
            foreach (var line in head.Split('\n'))
            {
                if ((line.StartsWith(" ") || line.StartsWith("\t")) && entity._header.Count > 0)
                {
                    var last = entity._header[entity._header.Count - 1];
                    entity._header[entity._header.Count - 1] = new KeyValuePair<string, string>(last.Key, last.Value + " " + line.Trim());
                }
                else if (line.Contains(":"))
                {
                    var i = line.IndexOf(':');
                    entity._header.Add(new KeyValuePair<string, string>(line.Substring(0, i).Trim(), line.Substring(i + 1).Trim()));
                }
            }
            var boundary = Regex.Match(entity.ContentTypeString, "boundary=\"?([^\";]+)\"?", RegexOptions.IgnoreCase);
            if (entity.ContentTypeString.StartsWith("multipart/", StringComparison.OrdinalIgnoreCase) && boundary.Success)
            {
                var parts = entity._rawBody.Split(new[] { "--" + boundary.Groups[1].Value }, StringSplitOptions.None);
                for (var i = 1; i < parts.Length; i++)
                {
                    if (parts[i].StartsWith("--")) break;
                    entity.ChildEntities.Add(Parse(parts[i].TrimStart('\n').TrimEnd('\n')));
                }
            }
            return entity;
        }

        private static Encoding CharsetOf(string contentType)
        {
            var m = Regex.Match(contentType, "charset=\"?([^\";]+)\"?", RegexOptions.IgnoreCase);
            try { return m.Success ? Encoding.GetEncoding(m.Groups[1].Value) : Encoding.UTF8; }
            catch (ArgumentException) { return Encoding.UTF8; }
        }

        private static byte[] QuotedPrintable(string s)
        {
            s = Regex.Replace(s, "=\n", "");
            var bytes = new List<byte>();
            for (var i = 0; i < s.Length; i++)
            {
                if (s[i] == '=' && i + 2 < s.Length && Uri.IsHexDigit(s[i + 1]) && Uri.IsHexDigit(s[i + 2]))
                {
                    bytes.Add(Convert.ToByte(s.Substring(i + 1, 2), 16));
                    i += 2;
                }
                else bytes.AddRange(Encoding.GetEncoding("iso-8859-1").GetBytes(s[i].ToString()));
            }
            return bytes.ToArray();
        }

        /// <summary>Decodes RFC 2047 encoded words in a header value.</summary>
        private static string DecodeWords(string value) =>
            Regex.Replace(value, @"=\?([^?]+)\?([BbQq])\?([^?]*)\?=", m =>
            {
                var charset = CharsetOf("charset=" + m.Groups[1].Value);
                var bytes = m.Groups[2].Value.ToUpperInvariant() == "B"
                    ? Convert.FromBase64String(m.Groups[3].Value)
                    : QuotedPrintable(m.Groups[3].Value.Replace('_', ' '));
                return charset.GetString(bytes);
            });
    }

    /// <summary>The addresses of a From/To/Cc field.</summary>
    public class AddressList
    {
        /// <summary>
        /// This stub keeps the field's decoded text as one string and splits out no addresses,
        /// unlike LumiSoft's AddressList, which parses the field into its mailboxes and groups.
        /// </summary>
        private readonly string _value;
        public AddressList(string value) { _value = value ?? ""; }
        public string ToAddressListString() => _value;
        public override string ToString() => _value;
    }
}
