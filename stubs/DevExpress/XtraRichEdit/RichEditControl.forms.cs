// Stand-in for DevExpress.XtraRichEdit.RichEditControl as a printable (DevExpress.XtraPrinting.IPrintable): a
// printable link over the editor prints its document's text, line by line.
using System.Drawing;
using DevExpress.XtraPrinting;

namespace DevExpress.XtraRichEdit
{
    public partial class RichEditControl : IPrintable
    {
        void IPrintable.Initialize(PrintingSystemBase ps, LinkBase link) { }

        void IPrintable.CreateArea(string areaName, BrickGraphics graph)
        {
            if (areaName != "Detail") return;
            graph.Font = Font;
            float lineHeight = Font.GetHeight(100f);
            float y = 0;
            foreach (var line in Text.Replace("\r", "").Split('\n'))
            {
                graph.DrawString(line, ForeColor, new RectangleF(0, y, graph.ClientPageSize.Width, lineHeight), BorderSide.None);
                y += lineHeight;
            }
        }
    }
}
