using AsBer.Helpers;
using AsBer.MGA;
using AsBer.Qualitaetsabzuege;
using AsBer.Schichtdicke;
using AsBerData.GeneratedModels;
using AsBerData.Models;
using AsBerUserData.GeneratedModels;
using MigraDoc.DocumentObjectModel;
using MigraDoc.DocumentObjectModel.Tables;
using MigraDoc.Rendering;
using PdfSharp.Fonts;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using Telerik.WinControls.UI;

namespace AsBer.PDF
{
    internal static partial class PDFGeneration
    {
        static PDFGeneration()
        {
            // Windows serves Arial itself; elsewhere PDFFontResolver stands in with Debian's fonts.
            GlobalFontSettings.UseWindowsFontsUnderWindows = true;
            GlobalFontSettings.FallbackFontResolver = new PDFFontResolver();
        }

        /// <summary>
        /// Writes the report to fileName: the project data, the summary of the total thickness of
        /// all layers of the project (bp.Schichten), and for each given layer its header, the
        /// chosen details and the totals. The figures are those the dialogs show: each dialog is
        /// loaded unseen and its tables are copied. The detail options count only with schichtdetails.
        /// </summary>
        internal static void CreateZusammenfassungPDF(string fileName, List<SchichtModel> schichtModels, BauprojektModel bp, AsBerDB asberDB, AsBerUserDB asberUserDB,
                                                      bool zusammenfassungSchichtdicke, bool schichtdetails, bool mischgutbezogeneDetails, bool mischgutbezogeneGrenzwerte,
                                                      bool schichtbezogeneDetails, bool schichtbezogeneGrenzwerte, bool schichtTrennseite)
        {
            Document doc = new Document();
            doc.Info.Title = Utils.SoftwareName;
            doc.Styles[StyleNames.Normal].Font.Name = "Arial";
            doc.Styles[StyleNames.Normal].Font.Size = 9;
            Section section = doc.AddSection();
            // 210 mm less the margins leaves the 170 mm of the header table.
            section.PageSetup.LeftMargin = Unit.FromMillimeter(20);
            section.PageSetup.RightMargin = Unit.FromMillimeter(20);

            Paragraph title = section.AddParagraph(Utils.SoftwareName);
            title.Format.Font.Bold = true;
            title.Format.Font.Size = 12;
            title.Format.SpaceAfter = Unit.FromMillimeter(5);
            section.Add(GetProjektTable(bp, asberDB, asberUserDB));

            if (zusammenfassungSchichtdicke)
            {
                using (Form frm = Loaded(new SchichtdickeZusammenfassung(bp.Schichten, bp, asberDB)))
                {
                    AddControl(section, frm, "radLabel1");
                    AddControl(section, frm, "anforderungControl");
                    AddControl(section, frm, "sdZusammenfassungControl");
                }
            }

            foreach (SchichtModel sm in schichtModels)
            {
                section.AddPageBreak();
                if (schichtdetails && schichtTrennseite)
                {
                    Paragraph p = section.AddParagraph("Schicht " + sm.SchichtName + "\n" + sm.Mischgutbezeichnung);
                    p.Format.SpaceBefore = Unit.FromMillimeter(100);
                    p.Format.Alignment = ParagraphAlignment.Center;
                    p.Format.Font.Bold = true;
                    p.Format.Font.Size = 20;
                    section.AddPageBreak();
                }
                section.Add(GetHeaderTable("Qualitätsabzüge Schicht " + sm.SchichtName, sm, true, 2));

                using (Form qa = Loaded(new QualitaetsabzuegeZusammenfassung(sm, bp, asberDB)))
                {
                    if (schichtdetails && mischgutbezogeneDetails)
                    {
                        AddControl(section, qa, "qaLEControl");
                        if (mischgutbezogeneGrenzwerte)
                        {
                            using (Form mga = Loaded(new MGAAddEdit(sm, bp, asberDB)))
                            {
                                // One type test at a time, as the dialog's selection shows them.
                                RadDropDownList ddl = (RadDropDownList)mga.Controls.Find("ddlLEKennzeichnung", true)[0];
                                for (int i = 0; i < ddl.Items.Count; i++)
                                {
                                    ddl.SelectedIndex = i;
                                    AddControl(section, mga, "tlpGrenzwerte");
                                    AddControl(section, mga, "tlpDeckelung");
                                }
                            }
                        }
                    }
                    if (schichtdetails && schichtbezogeneDetails)
                    {
                        AddControl(section, qa, "qaSchichtDatenControl");
                        if (schichtbezogeneGrenzwerte)
                        {
                            using (Form sd = Loaded(new SchichtdickeAddEdit(sm, bp, asberDB)))
                            {
                                AddControl(section, sd, "tlpGrenzwerte");
                                AddControl(section, sd, "deckelungAbzugControl");
                            }
                        }
                    }
                    foreach (string name in new[] { "radLabel1", "anforderungControl", "qaGesamtControl", "qaEbenheitControl", "qaMischgutverbrauchControl", "qaCustomAbzuegeControl" })
                    {
                        AddControl(section, qa, name);
                    }
                }
            }

            PdfDocumentRenderer renderer = new PdfDocumentRenderer { Document = doc };
            renderer.RenderDocument();
            renderer.PdfDocument.Save(fileName);
        }

        /// <summary>
        /// Shows the dialog unseen, so that its Load computes and fills its controls as on screen.
        /// </summary>
        private static Form Loaded(Form frm)
        {
            frm.Opacity = 0;
            frm.ShowInTaskbar = false;
            frm.Show();
            return frm;
        }

        private static Table GetProjektTable(BauprojektModel bp, AsBerDB asberDB, AsBerUserDB asberUserDB)
        {
            Firma firma = asberUserDB.Firma.SingleOrDefault(x => x.IdFirma == bp.FirmaID);
            Sachbearbeiter sachbearbeiter = asberUserDB.Sachbearbeiter.SingleOrDefault(x => x.IdSachbearbeiter == bp.SachbearbeiterID);
            Baufirma baufirma = asberUserDB.Baufirma.SingleOrDefault(x => x.IdBaufirma == bp.BaufirmaID);

            string[,] rows =
            {
                { "Berichtersteller (Firma):", firma == null ? null : Adresse(firma.Firmenname, firma.StrasseHausnummer, firma.PlzOrt) },
                { "Sachbearbeiter:", sachbearbeiter?.VollerName },
                { "Erstelldatum:", $"{bp.Erstelldatum:d}" },
                { "Baufirma:", baufirma == null ? null : Adresse(baufirma.Firmenname, baufirma.StrasseHausnummer, baufirma.PlzOrt) },
                { "Straße:", bp.Strasse },
                { "Kilometrierung:", bp.Kilometrierung },
                { "Baulos:", bp.Baulos },
                { "Straßentyp:", asberDB.Strassentyp.SingleOrDefault(x => x.IdStrassentyp == bp.StrassentypID)?.Bezeichnung },
                { "BNLW:", asberDB.Bnlw.SingleOrDefault(x => x.IdBnlw == bp.BnlwID)?.Bezeichnung },
                { "Stichtag:", $"{bp.Stichtag:d}" },
                { "Anmerkung:", bp.Anmerkung }
            };

            Table retval = GetStandardTable(2, rows.GetLength(0) + 1, 2);
            retval.Columns[0].Width = Unit.FromMillimeter(45);
            retval.Columns[1].Width = Unit.FromMillimeter(125);
            retval[0, 0].MergeRight = 1;
            retval[0, 0].AddParagraph("Projektdaten");
            SetHeaderCell(retval[0, 0], 10);
            for (int i = 0; i < rows.GetLength(0); i++)
            {
                retval[i + 1, 0].AddParagraph(rows[i, 0]);
                // As in the layer header, an empty value prints "-".
                retval[i + 1, 1].AddParagraph(!string.IsNullOrEmpty(rows[i, 1]) ? rows[i, 1] : "-");
            }
            return retval;
        }

        /// <summary>
        /// The given parts of a company's address, empty ones left out.
        /// </summary>
        private static string Adresse(params string[] teile)
        {
            return string.Join(", ", teile.Where(x => !string.IsNullOrEmpty(x)));
        }

        /// <summary>
        /// Adds the dialog's control named name as the dialog shows it; its page is selected
        /// first, since a page in the background hides its controls.
        /// </summary>
        private static void AddControl(Section section, Form frm, string name)
        {
            Control control = frm.Controls.Find(name, true)[0];
            for (Control c = control; c != null; c = c.Parent)
            {
                if (c is RadPageViewPage page)
                    ((RadPageView)page.Parent).SelectedPage = page;
            }
            AddControl(section, control);
        }

        /// <summary>
        /// A label becomes a heading, a panel of user controls its visible, enabled parts in turn, a
        /// user control or a table panel of labels and editors a table.
        /// </summary>
        private static void AddControl(Section section, Control control)
        {
            if (!control.Visible || !control.Enabled)
                return;

            if (control is RadLabel)
            {
                Paragraph p = section.AddParagraph(control.Text.Trim());
                p.Format.Font.Bold = true;
                p.Format.SpaceBefore = Unit.FromMillimeter(5);
                p.Format.KeepWithNext = true;
                return;
            }

            TableLayoutPanel tlp = control as TableLayoutPanel ?? control.Controls.OfType<TableLayoutPanel>().First();
            if (tlp.Controls.OfType<UserControl>().Any())
            {
                foreach (Control c in tlp.Controls.Cast<Control>().OrderBy(x => tlp.GetPositionFromControl(x).Row))
                {
                    if (c is RadLabel || c is UserControl)
                        AddControl(section, c);
                }
                return;
            }

            section.AddParagraph();
            section.Add(GetControlTable(tlp));
        }

        /// <summary>
        /// The texts and colours of the table panel's cells, its columns scaled to the 170 mm of
        /// the header table. Rows and columns where no text starts (fillers) are left out; a
        /// header cell (white text) gets the report's header look.
        /// </summary>
        private static Table GetControlTable(TableLayoutPanel tlp)
        {
            List<Control> cells = tlp.Controls.Cast<Control>().Where(c => c.Visible && !(c is Panel)).ToList();
            List<int> cols = cells.Select(c => tlp.GetPositionFromControl(c).Column).Distinct().OrderBy(x => x).ToList();
            List<int> rows = cells.Select(c => tlp.GetPositionFromControl(c).Row).Distinct().OrderBy(x => x).ToList();
            int[] widths = tlp.GetColumnWidths();
            double sumWidths = cols.Sum(x => widths[x]);

            Table retval = GetStandardTable(cols.Count, rows.Count, 2);
            retval.Format.Font.Size = 7;
            // A table that fits on a page is not split.
            retval.Rows[0].KeepWith = rows.Count - 1;
            for (int i = 0; i < cols.Count; i++)
            {
                retval.Columns[i].Width = Unit.FromMillimeter(170 * widths[cols[i]] / sumWidths);
            }

            foreach (Control c in cells)
            {
                TableLayoutPanelCellPosition pos = tlp.GetPositionFromControl(c);
                Cell cell = retval[rows.IndexOf(pos.Row), cols.IndexOf(pos.Column)];
                cell.MergeRight = cols.Count(x => x > pos.Column && x < pos.Column + tlp.GetColumnSpan(c));
                cell.MergeDown = rows.Count(x => x > pos.Row && x < pos.Row + tlp.GetRowSpan(c));
                cell.VerticalAlignment = VerticalAlignment.Center;

                string text = c.Text;
                if (c is RadSpinEditor se)
                    text = se.SpinElement.TextBoxItem.Text;
                else if (c is RadCheckBox cb)
                    text += cb.Checked ? ": ja" : ": nein";
                cell.AddParagraph(text ?? "");

                if (c is RadLabel l)
                {
                    string align = l.TextAlignment.ToString();
                    cell.Format.Alignment = align.EndsWith("Right") ? ParagraphAlignment.Right : align.EndsWith("Center") ? ParagraphAlignment.Center : ParagraphAlignment.Left;
                }

                if (c.ForeColor.ToArgb() == System.Drawing.Color.White.ToArgb())
                {
                    SetHeaderCell(cell, 8);
                    continue;
                }
                if (!c.BackColor.IsSystemColor && c.BackColor.A == 255 && c.BackColor.ToArgb() != System.Drawing.Color.White.ToArgb())
                    cell.Shading.Color = Color.FromArgb(255, c.BackColor.R, c.BackColor.G, c.BackColor.B);
                if (!c.ForeColor.IsSystemColor && c.ForeColor.ToArgb() != System.Drawing.Color.Black.ToArgb())
                    cell.Format.Font.Color = Color.FromArgb(255, c.ForeColor.R, c.ForeColor.G, c.ForeColor.B);
                cell.Format.Font.Bold = c.Font.Bold;
            }
            return retval;
        }
    }
}
