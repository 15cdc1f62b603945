// Stand-in for DevExpress.XtraReports.UI.XRRichText (DevExpress Reporting): keeps RTF and prints its plain text.
using System.Text.RegularExpressions;
using System.Windows.Forms;

namespace DevExpress.XtraReports.UI
{
    public partial class XRRichText : XRLabel
    {
        string _rtf;

        /// <summary>The control's RTF; setting it also sets Text to the plain text.</summary>
        public string Rtf
        {
            get { return _rtf; }
            set { _rtf = value; base.Text = ToPlain(value); }
        }

        public string SerializableRtfString { get { return Rtf; } set { Rtf = value; } }

        internal string PlainText { get { return Text; } }

        public void LoadFile(string path) { Rtf = System.IO.File.ReadAllText(path); }

        static string ToPlain(string rtf)
        {
            if (string.IsNullOrEmpty(rtf) || !rtf.TrimStart().StartsWith(@"{\rtf")) return rtf ?? string.Empty;
            try
            {
                using (var box = new RichTextBox()) { box.Rtf = rtf; return box.Text; }
            }
            catch
            {
                // Without a working rich text box: drop groups of control data, control words and braces.
                string s = Regex.Replace(rtf, @"\{\\\*[^{}]*\}|\{\\(fonttbl|colortbl|stylesheet|info)[^{}]*(\{[^{}]*\}[^{}]*)*\}", "");
                s = Regex.Replace(s, @"\\par[d]?\s?", "\n");
                s = Regex.Replace(s, @"\\[a-z]+-?\d*\s?|[{}]", "");
                return s.Trim();
            }
        }
    }
}
