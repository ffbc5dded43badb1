/*
 * Builds the pieces of the PDF reports: shared colours, a diagonal watermark drawn straight onto a
 * page with PDFsharp, and MigraDoc tables for the report header. GetHeaderTable asks
 * GetStandardTable for a bordered, padded grid of empty rows. It then sets column widths, merges
 * cells and fills them from a SchichtModel. SetHeaderCell applies the same grey, bold, white,
 * centred style to a given cell.
 */
using MigraDoc.DocumentObjectModel;
using MigraDoc.DocumentObjectModel.Tables;
using MigraDoc.Rendering;
using PdfSharp.Drawing;
using PdfSharp.Pdf;
using System;
using System.Windows.Forms;

namespace AsBer.PDF
{
    internal static partial class PDFGeneration
    {
        private static Color colHeaderBack = Color.FromRgb(0x80, 0x80, 0x80);
        private static Color colHeaderText = Color.FromRgb(0xFF, 0xFF, 0xFF);
        private static Color colRed = Color.FromRgb(0xFF, 0x00, 0x00);
        private static Color colBlue = Color.FromRgb(16, 110, 190);
        private static Color colOK = Color.Parse("0xFF90EE90");
        /// <summary>
        /// The three background colours copy only the RGB channels of the Helpers.Utils colours and
        /// force alpha to 255, so they always come out opaque.
        /// </summary>
        private static Color colBackOK = Color.FromArgb(255, Helpers.Utils.ColorOK.R, Helpers.Utils.ColorOK.G, Helpers.Utils.ColorOK.B);
        private static Color colBackAbzug = Color.FromArgb(255, Helpers.Utils.ColorAbzug.R, Helpers.Utils.ColorAbzug.G, Helpers.Utils.ColorAbzug.B);
        private static Color colBackKeineUebernahme = Color.FromArgb(255, Helpers.Utils.ColorlKeineUebernahme.R, Helpers.Utils.ColorlKeineUebernahme.G, Helpers.Utils.ColorlKeineUebernahme.B);

        /// <summary>
        /// Leaves the translate and rotate transforms on gfx after it returns, so anything drawn
        /// later with the same gfx is rotated as well.
        /// </summary>
        private static void AddWatermark(PdfPage page, XGraphics gfx, string watermarkText)
        {
            XFont font = new XFont("Arial", 120, XFontStyleEx.Bold);
            // Alpha 0x78 (120 of 255) makes the text partly transparent, so the page content stays
            // readable beneath it.
            XBrush brush = new XSolidBrush(XColor.FromArgb(0x78, 0x99, 0xcc, 0xff));

            XSize layoutSize;

            // Gesamte Größe des Wasserzeichen-Textes berechnen
            layoutSize = gfx.MeasureString(watermarkText, font);

            // ... und an der Mitte des Blatts drehen
            gfx.TranslateTransform(page.Width.Point / 2, page.Height.Point / 2);

            // Das Wasserzeichen entlang der Diagonalen des Blatts drehen
            gfx.RotateTransform(-Math.Atan(page.Height.Point / page.Width.Point) * 180 / Math.PI);

            // ... und wieder zurück verschieben
            gfx.TranslateTransform(-page.Width.Point / 2, -page.Height.Point / 2);

            // With Near alignment the point given to DrawString is the text's top-left corner, so
            // the measured size is subtracted below to centre the text.
            XStringFormat format = new XStringFormat();
            format.Alignment = XStringAlignment.Near;
            format.LineAlignment = XLineAlignment.Near;

            // Text in Blattmittelpunkt zeichnen (und die Mitte des Wasserzeichen-Textes liegt am Blattmittelpunkt)
            gfx.DrawString(watermarkText, font, brush, new XPoint((page.Width.Point - layoutSize.Width) / 2, (page.Height.Point - layoutSize.Height) / 2), format);
        }

        /// <summary>
        /// fontSize is set per cell, so the table's default font size does not apply to cells
        /// styled here.
        /// </summary>
        private static void SetHeaderCell(Cell c, Unit fontSize)
        {
            // set cell's background to gray
            c.Shading.Color = colHeaderBack;

            // format the cell's font 
            c.Format.Font.Bold = true;
            c.Format.Alignment = ParagraphAlignment.Center;
            c.Format.Font.Color = colHeaderText;
            c.Format.Font.Size = fontSize;
        }

        private static Table GetHeaderTable(string header, AsBerData.Models.SchichtModel sm, bool showAnmerkung, int padding)
        {
            // The fifth row exists only for the note line, so no empty row is left when it is
            // hidden.
            int rows = 4;
            if (showAnmerkung)
            {
                rows = 5;
            }
            Table retval = GetStandardTable(6, rows, padding);
            retval.Format.Font.Size = 10;

            // The six widths add up to 170 mm.
            retval.Columns[0].Width = Unit.FromMillimeter(30);
            retval.Columns[1].Width = Unit.FromMillimeter(25);
            retval.Columns[2].Width = Unit.FromMillimeter(30);
            retval.Columns[3].Width = Unit.FromMillimeter(25);
            retval.Columns[4].Width = Unit.FromMillimeter(30);
            retval.Columns[5].Width = Unit.FromMillimeter(30);

            // merge cells to form the header
            retval[0, 0].MergeRight = 5;
            // MergeRight counts extra cells to the right, so 5 makes rows 0 and 1 span all six
            // columns. The value 4 makes the description and note cells span columns 1 to 5.
            retval[1, 0].MergeRight = 5;
            retval[2, 1].MergeRight = 4;
            if (showAnmerkung)
            {
                retval[4, 1].MergeRight = 4;
            }

            // Header gray
            retval[0, 0].Shading.Color = colHeaderBack;

            // add text of report
            Paragraph p = retval[0, 0].AddParagraph(header);
            p.Format.Font.Bold = true;
            p.Format.Font.Size = 12;
            p.Format.Alignment = ParagraphAlignment.Center;
            p.Format.Font.Color = colHeaderText;

            p = retval[1, 0].AddParagraph("gemäß RVS 08.16.01 vom 01.02.2019 und RVS 11.03.21 vom 01.02.2019");
            p.Format.Font.Bold = true;
            p.Format.Alignment = ParagraphAlignment.Center;

            // fill with data
            retval[2, 0].AddParagraph("Bezeichnung:");
            // When billing is by tonnes, the label says so and no target thickness is shown.
            if (sm.AbrechnungNachTonnen)
            {
                retval[2, 1].AddParagraph(sm.Mischgutbezeichnung + " (Abrechnung nach Tonnen)");
            }
            else
            {
                retval[2, 1].AddParagraph(sm.Mischgutbezeichnung);
            }

            retval[3, 0].AddParagraph("Sollschichtdicke:");
            if (sm.AbrechnungNachTonnen)
            {
                retval[3, 1].AddParagraph("- cm");
            }
            else
            {
                // F1 prints one decimal, so 4 becomes "4.0 cm". C2 and N2 below follow the current
                // culture.
                retval[3, 1].AddParagraph($"{sm.Solldicke:F1} cm");
            }

            retval[3, 2].AddParagraph("Einheitspreis:");
            retval[3, 3].AddParagraph($"{sm.Einheitspreis:C2}/m²");

            retval[3, 4].AddParagraph("Fläche:");
            retval[3, 5].AddParagraph($"{sm.Flaeche:N2} m²");

            if (showAnmerkung)
            {
                retval[4, 0].AddParagraph("Anmerkung:");
                // Both null and empty notes show "-".
                retval[4, 1].AddParagraph(!string.IsNullOrEmpty(sm.Anmerkung) ? sm.Anmerkung : "-");
            }

            return retval;
        }

        /// <summary>
        /// All cells start empty. Padding is given as a whole number and applied to all four sides,
        /// and the border width is 0.5.
        /// </summary>
        private static Table GetStandardTable(int cols, int rows, int padding)
        {
            Table retVal = new Table();
            // columns
            for (int i = 0; i < cols; i++)
            {
                retVal.AddColumn();
            }
            // rows
            for (int i = 0; i < rows; i++)
            {
                retVal.AddRow();
            }
            // paddings
            retVal.RightPadding = padding;
            retVal.LeftPadding = padding;
            retVal.TopPadding = padding;
            retVal.BottomPadding = padding;
            // borderwidth
            retVal.Borders.Width = 0.5;
            return retVal;
        }

    }
}
