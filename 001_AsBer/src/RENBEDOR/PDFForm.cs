using AsBer.Helpers;
using PdfSharp.Pdf;
using PdfSharp.Pdf.IO;
using System;
using System.Diagnostics;
using System.IO;
using Telerik.WinControls;
using Telerik.WinControls.UI;

namespace AsBer.RENBEDOR
{
    /// <summary>
    /// Shows one of the PDF documents shipped beside the program (terms, help). The program has no
    /// PDF renderer of its own: the window names the document and its pages and hands it to the
    /// system's PDF viewer.
    /// </summary>
    public partial class PDFForm : RadForm
    {
        private readonly string pdfPath;

        /// <summary>
        /// Throws when the document is missing or no PDF; the callers report that.
        /// </summary>
        public PDFForm(string pdfName, string title)
        {
            InitializeComponent();

            pdfPath = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, pdfName);

            int pages;
            using (PdfDocument doc = PdfReader.Open(pdfPath, PdfDocumentOpenMode.Import))
            {
                pages = doc.PageCount;
            }

            this.Text = Utils.SoftwareName + title;
            lblDocument.Text = string.Format("<html><b>{0}</b><br/>{1} Seite(n)</html>", pdfName, pages);
        }

        private void btnOpen_Click(object sender, EventArgs e)
        {
            try
            {
                Process.Start(pdfPath);
            }
            catch (Exception ex)
            {
                Utils.ShowErrorMessage("Fehler beim Öffnen der PDF-Datei!\r\n" + ex, RadMessageIcon.Error);
            }
        }
    }
}
