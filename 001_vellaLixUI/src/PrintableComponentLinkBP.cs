/*
 * Print link that renders an IPrintable component on landscape A4 with 25-unit margins. It adds a
 * bold centred text header and a footer carrying the date and time on the left and a page count on
 * the right. The constructor wires both area handlers before calling CreateDocument, since the
 * document is built at that point and the handlers supply its header and footer.
 */
using System;
using DevExpress.XtraPrinting;
using DevExpress.XtraPrinting.Native;
using System.Drawing.Printing;
using System.Drawing;
using DevExpress.Xpo;
using DevExpress.Xpo.DB;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid;
using DevExpress.XtraRichEdit;
using System.Windows.Forms;

namespace vellaLix.UI
{
    public class PrintableComponentLinkBP : PrintableComponentLink
    {
        #region Ctor

        public PrintableComponentLinkBP(IPrintable LinkComponent, string reportHeader)
        {
            // Stored before CreateDocument because the header handler reads it while the document
            // is built.
            RtfReportHeader = reportHeader;
            PrintingSystem = new PrintingSystem();
            this.Component = LinkComponent;
            this.CreateReportHeaderArea += new DevExpress.XtraPrinting.CreateAreaEventHandler(PrintableComponentLink1_CreateReportHeaderArea);
            this.CreateMarginalFooterArea += new CreateAreaEventHandler(this.PrintableComponentLink1_CreateMarginalFooterArea);
            PaperKind = System.Drawing.Printing.PaperKind.A4;
            System.Drawing.Printing.Margins margins = Margins;
            margins.Left = 25;
            margins.Right = 25;
            margins.Top = 25;
            margins.Bottom = 25;
            Landscape = true;
            CreateDocument();
        }
        #endregion
        #region Event methods
        private void PrintableComponentLink1_CreateReportHeaderArea(object sender, CreateAreaEventArgs e)
        {
            e.Graph.StringFormat = new BrickStringFormat(StringAlignment.Center);
            e.Graph.Font = new Font("Tahoma", 12, FontStyle.Bold);
            // The header text sits in a band 50 units tall spanning the full printable width.
            RectangleF r = new RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50);
            e.Graph.DrawString(RtfReportHeader, Color.Black, r, DevExpress.XtraPrinting.BorderSide.None);
        }
        private void PrintableComponentLink1_CreateMarginalFooterArea(object sender, CreateAreaEventArgs e)
        {
            string footerText = "Page {0} of {1}";
            e.Graph.Font = e.Graph.DefaultFont;
            e.Graph.BackColor = Color.Transparent;
            // Zero width plus AutoWidth on each brick lets the text size itself, while Near and
            // Far alignment put the date on the left and the page count on the right, for example
            // "Page 2 of 5".
            RectangleF r = new RectangleF(0, 0, 0, e.Graph.Font.Height);
            PageInfoBrick brick2 = e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, footerText, Color.Black, r, DevExpress.XtraPrinting.BorderSide.None);
            brick2.Alignment = BrickAlignment.Far;
            brick2.AutoWidth = true;
            PageInfoBrick brick = e.Graph.DrawPageInfo(PageInfo.DateTime, "", Color.Black, r, DevExpress.XtraPrinting.BorderSide.None);
            brick.Alignment = BrickAlignment.Near;
            brick.AutoWidth = true;
        }
        #endregion
    }
}
