/*
 * Adds up the deductions stored on BK and works out a capped maximum deduction from area, unit
 * price and a percentage. It then writes the sum, the cap and the billable amount into three
 * labels. Assigning MaxAbzug runs the calculation, so BK, Einheitspreis and all three labels must
 * be set first.
 */
using AsBerData.Models;
using System;
using Telerik.WinControls.UI;

namespace AsBer.Schichtdicke
{
    public class SDAbzugData
    {
        private double dblMaxAbzug;

        public BohrkernModel BK { get; internal set; }

        public RadLabel LblAbzugSum { get; set; }

        public RadLabel LblAbzugMax { get; set; }

        public RadLabel LblAbzugVerrechenbar { get; set; }

        /// <summary>
        /// Write-only: each assignment stores the percentage and at once recalculates and redraws
        /// the labels.
        /// </summary>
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
            var sum = 0D;

            sum += BK.AbzugSchichtdicke.HasValue ? BK.AbzugSchichtdicke.Value : 0D;

            sum += BK.AbzugVerdichtungsgrad.HasValue ? BK.AbzugVerdichtungsgrad.Value : 0D;

            sum += BK.AbzugSchichtverbund.HasValue ? BK.AbzugSchichtverbund.Value : 0D;

            sum += BK.AbzugHohlraumgehalt.HasValue ? BK.AbzugHohlraumgehalt.Value : 0D;

            // The cap is a percentage of area times unit price, e.g. 1000 × 12.5 × (4 / 100) =
            // 500, before the factor below is applied.
            var abzugMax = BK.Prueflosflaeche * Einheitspreis * (dblMaxAbzug / 100);

            abzugMax *= Helpers.Utils.DblAbzugsNegativeFactor;

            LblAbzugMax.Text = abzugMax.ToString("C2");

            if (BK.KeineUebernahme)
            {
                LblAbzugSum.Text = "k.Ü.!";
                LblAbzugSum.BackColor = Helpers.Utils.ColorlKeineUebernahme;

                LblAbzugVerrechenbar.Text = "k.Ü.!";
                LblAbzugVerrechenbar.BackColor = Helpers.Utils.ColorlKeineUebernahme;
            }
            else
            {
                LblAbzugSum.Text = sum.ToString("C2");
                LblAbzugSum.BackColor = System.Drawing.Color.White;

                // The larger of summed and capped value is billed. When KeineUebernahme is set
                // this branch is skipped, and Abzug keeps its previous value.
                Abzug = Math.Max(sum, abzugMax);

                LblAbzugVerrechenbar.Text = Abzug.ToString("C2");
                LblAbzugVerrechenbar.BackColor = System.Drawing.Color.White;
            }
        }
    }
}
