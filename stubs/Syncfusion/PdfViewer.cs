// Stand-in for the Syncfusion PdfViewerControl (Syncfusion.Windows.Forms.PdfViewer, paid licence):
// shows one page of a loaded document as a bitmap, rendered by Docnet.Core (pdfium); with ShowToolBar, a
// toolbar of previous page, next page and "page n of N".
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using Docnet.Core;
using Docnet.Core.Models;
using Syncfusion.Pdf.Parsing;

namespace Syncfusion.Windows.Forms.PdfViewer
{
    public class PdfViewerControl : UserControl
    {
        /// <summary>Pixels per point of a rendered page (96 dpi).</summary>
        private const double Scale = 96.0 / 72.0;
        private readonly PictureBox picture = new PictureBox { SizeMode = PictureBoxSizeMode.AutoSize };
        private readonly ToolStrip bar = new ToolStrip { Dock = DockStyle.Top, GripStyle = ToolStripGripStyle.Hidden, Visible = false };
        private readonly ToolStripButton previous = new ToolStripButton("Previous") { Enabled = false };
        private readonly ToolStripButton next = new ToolStripButton("Next") { Enabled = false };
        private readonly ToolStripLabel pageLabel = new ToolStripLabel();
        private PdfLoadedDocument doc;
        private bool showToolBar;
        private int current;

        public PdfViewerControl()
        {
            AutoScroll = true;
            Controls.Add(picture);
            previous.Click += (s, e) => GoToPageAtIndex(current - 1);
            next.Click += (s, e) => GoToPageAtIndex(current + 1);
            bar.Items.AddRange(new ToolStripItem[] { previous, next, pageLabel });
            Controls.Add(bar);
        }

        public bool ShowToolBar
        {
            get { return showToolBar; }
            set { showToolBar = bar.Visible = value; picture.Top = value ? bar.Height : 0; }
        }

        public void Load(PdfLoadedDocument document)
        {
            Unload();
            doc = document;
        }

        /// <summary>Shows the page (from 1) of the loaded document.</summary>
        public void GoToPageAtIndex(int page)
        {
            picture.Image = ExportAsImage(page);
            current = page;
            int count = doc == null ? 0 : doc.Pages.Count;
            previous.Enabled = page > 1;
            next.Enabled = page < count;
            pageLabel.Text = "page " + page + " of " + count;
        }

        /// <summary>The page (from 1) of the loaded document as a bitmap on white; Nothing when it has no such page.</summary>
        public Bitmap ExportAsImage(int page)
        {
            if (doc == null || page < 1 || page > doc.Pages.Count) return null;
            using (var reader = DocLib.Instance.GetDocReader(doc.Bytes, doc.Password, new PageDimensions(Scale)))
            using (var pr = reader.GetPageReader(page - 1))
            {
                int w = pr.GetPageWidth(), h = pr.GetPageHeight();
                byte[] bgra = pr.GetImage();
                using (var raw = new Bitmap(w, h, PixelFormat.Format32bppArgb))
                {
                    BitmapData data = raw.LockBits(new Rectangle(0, 0, w, h), ImageLockMode.WriteOnly, PixelFormat.Format32bppArgb);
                    Marshal.Copy(bgra, 0, data.Scan0, Math.Min(bgra.Length, data.Stride * h));
                    raw.UnlockBits(data);
                    var page1 = new Bitmap(w, h, PixelFormat.Format32bppArgb);
                    using (var g = Graphics.FromImage(page1))
                    {
                        g.Clear(Color.White);
                        g.DrawImage(raw, 0, 0, w, h);
                    }
                    return page1;
                }
            }
        }

        public void Unload()
        {
            picture.Image = null;
            doc = null;
        }
    }
}
