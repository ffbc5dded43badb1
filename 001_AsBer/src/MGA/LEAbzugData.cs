/*
 * Sums the per-property deductions stored on an MGA model and computes a cap from lot area, unit
 * price and a percentage. It writes the sum, the cap and the chargeable amount to three labels.
 * Setting MaxAbzug stores the percentage and recalculates at once, so MGA, Einheitspreis and all
 * three labels must be assigned before it is set. When the model is flagged KeineUebernahme, the
 * sum and chargeable labels show a marker instead of amounts.
 */
using AsBerData;
using AsBerData.Models;
using System;
using System.Linq;
using System.Windows.Forms;
using Telerik.WinControls.UI;
using AsBer.Helpers;
using System.Drawing;

namespace AsBer.MGA
{
    public class LEAbzugData
    {
        /// <summary>
        /// Cap as a percentage of lot value. SetAbzug reads it as this.dblMaxAbzug because a local
        /// variable there has the same name.
        /// </summary>
        private double dblMaxAbzug;

        public LeistungserklaerungMGAModel MGA { get; internal set; }
        public RadLabel LblAbzugSum { get; set; }
        public RadLabel LblAbzugMax { get; set; }
        public RadLabel LblAbzugVerrechenbar { get; set; }
        public double MaxAbzug
        {
            set
            {
                dblMaxAbzug = value;
                SetAbzug();
            }
        }
        public double Abzug { get; private set; }
        public double Einheitspreis { get; internal set; }

        internal void SetAbzug()
        {
            // A missing (null) deduction counts as zero.
            double dblSum = 0;
            dblSum += MGA.AbzugBindemittelgehalt.HasValue ? MGA.AbzugBindemittelgehalt.Value : 0;
            dblSum += MGA.AbzugSiebdurchgang0063.HasValue ? MGA.AbzugSiebdurchgang0063.Value : 0;
            dblSum += MGA.AbzugSiebdurchgang2.HasValue ? MGA.AbzugSiebdurchgang2.Value : 0;
            dblSum += MGA.AbzugSiebdurchgangGrobsieb.HasValue ? MGA.AbzugSiebdurchgangGrobsieb.Value : 0;
            dblSum += MGA.AbzugSpurbildung.HasValue ? MGA.AbzugSpurbildung.Value : 0;
            dblSum += MGA.AbzugKalkhydrat.HasValue ? MGA.AbzugKalkhydrat.Value : 0;
            dblSum += MGA.AbzugPSV.HasValue ? MGA.AbzugPSV.Value : 0;

            // Example: area 1000, unit price 10 and percentage 20 give 1000 * 10 * 0.2 = 2000,
            // before the sign factor on the next line is applied.
            double dblMaxAbzug = MGA.Prueflosflaeche * Einheitspreis * (this.dblMaxAbzug / 100);
            dblMaxAbzug *= Utils.DblAbzugsNegativeFactor;
            LblAbzugMax.Text = dblMaxAbzug.ToString("C2");

            // This returns before Abzug is assigned, so Abzug keeps its previous value.
            if (MGA.KeineUebernahme)
            {
                LblAbzugSum.Text = "k.Ü.!";
                LblAbzugSum.BackColor = Utils.ColorlKeineUebernahme;
                LblAbzugVerrechenbar.Text = "k.Ü.!";
                LblAbzugVerrechenbar.BackColor = Utils.ColorlKeineUebernahme;
                return;
            }

            LblAbzugSum.Text = dblSum.ToString("C2");
            LblAbzugSum.BackColor = Color.White;
            // Math.Max keeps the larger of the sum and the cap, with the factor already applied to
            // the cap.
            Abzug = Math.Max(dblSum, dblMaxAbzug);
            LblAbzugVerrechenbar.Text = Abzug.ToString("C2");
            LblAbzugVerrechenbar.BackColor = Color.White;
        }
    }
}
