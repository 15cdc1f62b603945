// Stand-in for DevExpress.XtraRichEdit.API.Native.Paragraph: a run of text up to and including its paragraph mark.
using System;

namespace DevExpress.XtraRichEdit.API.Native
{
    public partial class Paragraph
    {
        Paragraph(DocumentRange range) { Range = range; }
        public DocumentRange Range { get; private set; }

        /// <summary>The paragraph whose mark is at offset: from the start of its line through the mark.</summary>
        internal static Paragraph Ending(SubDocument doc, int markOffset)
        {
            int start = markOffset == 0 ? 0 : doc.Text.LastIndexOf('\n', markOffset - 1) + 1;
            return new Paragraph(doc.MakeRange(start, markOffset + 1 - start));
        }
    }
}
