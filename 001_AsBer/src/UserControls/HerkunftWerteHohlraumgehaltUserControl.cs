/*
 * Shows and edits the values listed under the "Hohlraumgehalt" header for one sollwert record.
 * Each quantity has three parts: a reference value set through SetRVSData, an optional override
 * held in a spin editor, and an effective value shown in the bottom-row label. Callers run
 * SetRVSData first, then LoadData. LoadData fills the editors from a CustomSollwertModel, falls
 * back to the reference value wherever the model holds null, and can subscribe the change handlers
 * at the end. Each handler recomputes its effective value the same way and raises
 * HerkunftWerteChanged. SaveData writes only the editor overrides back, and ErstpruefungValues
 * returns a snapshot of the effective values.
 */
using System;
using System.Windows.Forms;

using AsBerData.Models;

using AsBer.MGA;

namespace AsBer.UserControls
{
    public partial class HerkunftWerteHohlraumgehaltUserControl : UserControl

    {
        #region Member Variables

        /// <summary>
        /// Reference values are set through the *RVS properties, which in this class only
        /// SetRVSData calls. They serve as the fallback whenever the matching editor or stored
        /// value is null, and they stay 0 until SetRVSData runs.
        /// </summary>
        private double dblSollwertUnterGrenzeRVS;

        /// <summary>
        /// Effective values: each is the editor override when one is present and otherwise the
        /// matching reference value. They feed the bottom-row labels and ErstpruefungValues.
        /// </summary>
        private double dblSollwertUnterGrenze;

        private double dblSollwertOberGrenzeRVS;

        private double dblSollwertOberGrenze;

        private double dblKeineUebernahmeOberGrenzeRVS;

        private double dblKeineUebernahmeOberGrenze;

        private double dblAbzugsfaktorRVS;

        private double dblAbzugsfaktor;

        private double dblMindestAbzugsfaktorRVS;

        private double dblMindestAbzugsfaktor;

        /// <summary>
        /// This bound has no reference counterpart, so when its editor is empty the effective value
        /// falls back to 0 instead of to a reference value.
        /// </summary>
        private double dblKeineUebernahmeUnterGrenze;

        /// <summary>
        /// Mirrors the check box. Setting it through QualitaetsAbzugUnterschreitung also enables or
        /// disables the lower-bound editor.
        /// </summary>
        private bool qualitaetsAbzugUnterschreitung;

        #endregion Member Variables


        /// <summary>
        /// Beim Ändern des Wertes wird das Label entsprechend formatiert
        /// </summary>
        public Double SollwertUnterGrenzeRVS
        {
            get { return dblSollwertUnterGrenzeRVS; }
            // Every setter in this group stores the value and then rewrites its label in the
            // current culture's number format, so the field and the label never diverge. The
            // prefix shows the kind of bound: 2.5 appears as "≥ 2.5" here, while 12 appears as "≤
            // 12.0" for an upper target bound and "> 12.0" for the upper no-acceptance bound.
            set
            {
                dblSollwertUnterGrenzeRVS = value;
                lblSollwertUntereGrenzeRVS.Text = string.Format("≥ {0:F1}", dblSollwertUnterGrenzeRVS);
            }
        }

        /// <summary>
        /// Beim Ändern des Wertes wird das Label entsprechend formatiert
        /// </summary>
        public Double SollwertUnterGrenze
        {
            get { return dblSollwertUnterGrenze; }
            set
            {
                dblSollwertUnterGrenze = value;
                lblSollwertUntereGrenze.Text = "≥ " + dblSollwertUnterGrenze.ToString("F1");
            }
        }

        /// <summary>
        /// Beim Ändern des Wertes wird das Label entsprechend formatiert
        /// </summary>
        public Double SollwertOberGrenzeRVS
        {
            get { return dblSollwertOberGrenzeRVS; }
            set
            {
                dblSollwertOberGrenzeRVS = value;
                lblSollwertObereGrenzeRVS.Text = "≤ " + dblSollwertOberGrenzeRVS.ToString("F1");
            }
        }

        /// <summary>
        /// Beim Ändern des Wertes wird das Label entsprechend formatiert
        /// </summary>
        public Double SollwertOberGrenze
        {
            get { return dblSollwertOberGrenze; }
            set
            {
                dblSollwertOberGrenze = value;
                lblSollwertObereGrenze.Text = "≤ " + dblSollwertOberGrenze.ToString("F1");
            }
        }

        /// <summary>
        /// Beim Ändern des Wertes wird das Label entsprechend formatiert
        /// </summary>
        public Double KeineUebernahmeOberGrenzeRVS
        {
            get { return dblKeineUebernahmeOberGrenzeRVS; }
            set
            {
                dblKeineUebernahmeOberGrenzeRVS = value;
                lblKeineUebernahmeOberGrenzeRVS.Text = "> " + dblKeineUebernahmeOberGrenzeRVS.ToString("F1");
            }
        }

        /// <summary>
        /// Beim Ändern des Wertes wird das Label entsprechend formatiert
        /// </summary>
        public Double KeineUebernahmeOberGrenze
        {
            get { return dblKeineUebernahmeOberGrenze; }
            set
            {
                dblKeineUebernahmeOberGrenze = value;
                lblKeineUbernahmeOberGrenze.Text = "> " + dblKeineUebernahmeOberGrenze.ToString("F1");
            }
        }

        /// <summary>
        /// Beim Ändern des Wertes wird das Label entsprechend formatiert
        /// </summary>
        public Double AbzugsfaktorRVS
        {
            get { return dblAbzugsfaktorRVS; }
            set
            {
                dblAbzugsfaktorRVS = value;
                // Factors use four decimals, matching the editor's DecimalPlaces of 4, so 0.5
                // displays as "0.5000" with the culture's decimal separator.
                lblAbzugsfaktorRVS.Text = dblAbzugsfaktorRVS.ToString("F4");
            }
        }

        /// <summary>
        /// Beim Ändern des Wertes wird das Label entsprechend formatiert
        /// </summary>
        public Double Abzugsfaktor
        {
            get { return dblAbzugsfaktor; }
            set
            {
                dblAbzugsfaktor = value;
                lblAbzugsfaktor.Text = dblAbzugsfaktor.ToString("F4");
            }
        }

        /// <summary>
        /// Beim Ändern des Wertes wird das Label entsprechend formatiert
        /// </summary>
        public Double MindestAbzugsfaktorRVS
        {
            get { return dblMindestAbzugsfaktorRVS; }
            set
            {
                dblMindestAbzugsfaktorRVS = value;
                // The minimum deduction uses one decimal like the percentage bounds, so 3 displays
                // as "3.0".
                lblMindestabzugRVS.Text = dblMindestAbzugsfaktorRVS.ToString("F1");
            }
        }

        /// <summary>
        /// Beim Ändern des Wertes wird das Label entsprechend formatiert
        /// </summary>
        public Double MindestAbzugsfaktor
        {
            get { return dblMindestAbzugsfaktor; }
            set
            {
                dblMindestAbzugsfaktor = value;
                lblMindestAbzug.Text = dblMindestAbzugsfaktor.ToString("F1");
            }
        }

        /// <summary>
        /// Beim Ändern des Wertes wird das Label entsprechend formatiert
        /// </summary>
        public Double KeineUebernahmeUnterGrenze
        {
            get { return dblKeineUebernahmeUnterGrenze; }
            set
            {
                dblKeineUebernahmeUnterGrenze = value;
                // The lower no-acceptance bound is prefixed with "<". The "-" placeholder is
                // written by QualitaetsAbzugUnterschreitung when the check is off, not here.
                lblKeineUbernahmeUnterGrenze.Text = "< " + dblKeineUebernahmeUnterGrenze.ToString("F1");
            }
        }

        /// <summary>
        /// Switches the lower no-acceptance bound on or off. When on, the editor is enabled and the
        /// effective bound is reset to 0 ("&lt; 0.0"). When off, the editor is disabled and emptied
        /// and the result label shows "-".
        /// </summary>
        public Boolean QualitaetsAbzugUnterschreitung
        {
            get { return qualitaetsAbzugUnterschreitung; }
            set
            {
                qualitaetsAbzugUnterschreitung = value;
                // Once SetEventHandler has run, changing Checked here raises CheckStateChanged.
                // Its handler writes the same value back through this setter and raises
                // HerkunftWerteChanged.
                cbQualitaetsabzugUnterschreitung.Checked = qualitaetsAbzugUnterschreitung;
                if (qualitaetsAbzugUnterschreitung)
                {
                    seKeineUebernahmeUnterGrenze.Enabled = true;
                    KeineUebernahmeUnterGrenze = 0;
                }
                else
                {
                    seKeineUebernahmeUnterGrenze.Enabled = false;
                    seKeineUebernahmeUnterGrenze.NullableValue = null;
                    seKeineUebernahmeUnterGrenze.Value = 0;
                    // This is written after the editor assignments, so even if they raise
                    // ValueChanged and that handler writes "< 0.0", the label ends up showing "-".
                    lblKeineUbernahmeUnterGrenze.Text = "-";
                }
            }
        }

        public HerkunftWerte ErstpruefungValues
        {
            get
            {
                // A new object is built on every read, taken from the effective values rather than
                // the editors, so an empty override appears as its reference value. The lower
                // no-acceptance bound is copied as the field holds it, whatever the check box
                // shows.
                return new HerkunftWerte()
                {
                    SollwertUnterGrenze = SollwertUnterGrenze,
                    SollwertOberGrenze = SollwertOberGrenze,
                    KeineUebernahmeOberGrenze = KeineUebernahmeOberGrenze,
                    Abzugsfaktor1 = Abzugsfaktor,
                    MindestAbzugfaktor = MindestAbzugsfaktor,
                    HRGQualitaetsabzugUnterschreitung = QualitaetsAbzugUnterschreitung,
                    KeineUebernahmeUnterGrenze = KeineUebernahmeUnterGrenze
                };
            }
        }

        /// <summary>
        /// Raised after an editor or the check box changes the effective values, but only after
        /// SetEventHandler has subscribed the handlers.
        /// </summary>
        public event EventHandler HerkunftWerteChanged;

        public HerkunftWerteHohlraumgehaltUserControl()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Setzt die SpinEditoren auf NULL
        /// </summary>
        internal void SetSENullValues()
        {
            // The minimums are lowered to 0 first so that assigning 0 to Value stays within each
            // editor's range.
            this.seMindestAbzugsfaktor.Minimum = 0;
            this.seAbzugsfaktor.Minimum = 0;
            this.seKeineUebernahmeOberGrenze.Minimum = 0;
            this.seSollwertOberGrenze.Minimum = 0;
            this.seSollwertUnterGrenze.Minimum = 0;

            this.seMindestAbzugsfaktor.Value = 0;
            this.seAbzugsfaktor.Value = 0;
            this.seKeineUebernahmeOberGrenze.Value = 0;
            this.seSollwertOberGrenze.Value = 0;
            this.seSollwertUnterGrenze.Value = 0;
            // Setting NullableValue to null afterwards leaves each editor blank. The effective
            // values and labels are not touched, so they keep their previous numbers until
            // LoadData or a handler rewrites them.
            this.seMindestAbzugsfaktor.NullableValue = null;
            this.seAbzugsfaktor.NullableValue = null;
            this.seKeineUebernahmeOberGrenze.NullableValue = null;
            this.seSollwertOberGrenze.NullableValue = null;
            this.seSollwertUnterGrenze.NullableValue = null;

            // Unchecks the box directly instead of going through QualitaetsAbzugUnterschreitung.
            // The field and the editor's Enabled state change only if CheckStateChanged is already
            // subscribed.
            cbQualitaetsabzugUnterschreitung.Checked = false;
            seKeineUebernahmeUnterGrenze.Minimum = 0;
            this.seKeineUebernahmeUnterGrenze.Value = 0;
            this.seKeineUebernahmeUnterGrenze.NullableValue = null;
        }

        /// <summary>
        /// Setzt die RVS Werte
        /// </summary>
        /// <param name="sollUnterGrenze"></param>
        /// <param name="sollOberGrenze"></param>
        /// <param name="keineUbernahmeObergrenze"></param>
        /// <param name="abzugsfaktor"></param>
        /// <param name="mindestAbzugsfaktor"></param>
        internal void SetRVSData(Double sollUnterGrenze, double sollOberGrenze, double keineUbernahmeObergrenze, double abzugsfaktor, double mindestAbzugsfaktor)
        {
            // The reference labels are filled first, and the effective values below start equal to
            // them. Both rows show the same numbers until LoadData or an edit overrides them.
            SollwertUnterGrenzeRVS = sollUnterGrenze;
            SollwertOberGrenzeRVS = sollOberGrenze;
            KeineUebernahmeOberGrenzeRVS = keineUbernahmeObergrenze;
            AbzugsfaktorRVS = abzugsfaktor;

            SollwertUnterGrenze = sollUnterGrenze;
            SollwertOberGrenze = sollOberGrenze;
            KeineUebernahmeOberGrenze = keineUbernahmeObergrenze;
            Abzugsfaktor = abzugsfaktor;
            MindestAbzugsfaktorRVS = mindestAbzugsfaktor;
            MindestAbzugsfaktor = mindestAbzugsfaktor;
            // Resets the lower-bound option to off, which disables its editor and shows "-"; there
            // is no reference value for that bound.
            QualitaetsAbzugUnterschreitung = false;
        }

        /// <summary>
        /// Laden der Daten, falls vorhanden
        /// Es werden die Standardwerte gelesen und falls nicht vorhanden die RVS Daten gesezt
        /// </summary>
        /// <param name="sollwert"></param>
        internal void LoadData(CustomSollwertModel sollwert, Boolean setEventHandler)
        {
            // Requires sollwert to be non-null. Each block below follows one pattern: a stored
            // value goes into the editor and becomes the effective value, while null empties the
            // editor and uses the reference field, which is 0 unless SetRVSData ran first.
            if (sollwert.SollwertUnterGrenze.HasValue)
            {
                seSollwertUnterGrenze.NullableValue = (Decimal)sollwert.SollwertUnterGrenze.Value;
                SollwertUnterGrenze = sollwert.SollwertUnterGrenze.Value;
            }
            else
            {
                seSollwertUnterGrenze.NullableValue = null;
                SollwertUnterGrenze = dblSollwertUnterGrenzeRVS;
            }

            if (sollwert.SollwertOberGrenze != null)
            {
                seSollwertOberGrenze.NullableValue = (decimal)sollwert.SollwertOberGrenze.Value;
                SollwertOberGrenze = sollwert.SollwertOberGrenze.Value;
            }
            else
            {
                seSollwertOberGrenze.NullableValue = null;
                SollwertOberGrenze = dblSollwertOberGrenzeRVS;
            }

            if (sollwert.KeineUebernahmeOberGrenze != null)
            {
                seKeineUebernahmeOberGrenze.NullableValue = (decimal)sollwert.KeineUebernahmeOberGrenze;
                KeineUebernahmeOberGrenze = sollwert.KeineUebernahmeOberGrenze.Value;
            }
            else
            {
                seKeineUebernahmeOberGrenze.NullableValue = null;
                KeineUebernahmeOberGrenze = dblKeineUebernahmeOberGrenzeRVS;
            }

            // Applied before the lower-bound block so that a stored bound can override what the
            // setter just did. For example, with the flag false and a stored 2.5, the setter
            // disables the editor and shows "-", then the block below re-enables it and shows "<
            // 2.5".
            QualitaetsAbzugUnterschreitung = sollwert.HRGQualitaetsabzugUnterschreitung;

            if (sollwert.KeineUebernahmeUnterGrenze.HasValue)
            {
                seKeineUebernahmeUnterGrenze.Enabled = true;
                seKeineUebernahmeUnterGrenze.NullableValue = (decimal)sollwert.KeineUebernahmeUnterGrenze;
                KeineUebernahmeUnterGrenze = sollwert.KeineUebernahmeUnterGrenze.Value;
            }
            else if (QualitaetsAbzugUnterschreitung)
            {
                seKeineUebernahmeUnterGrenze.Enabled = true;
                KeineUebernahmeUnterGrenze = 0;
            }
            else
            {
                // With neither a stored bound nor the flag, the editor stays disabled and empty,
                // and the label keeps the "-" written by the setter above.
                seKeineUebernahmeUnterGrenze.Enabled = false;
                seKeineUebernahmeUnterGrenze.NullableValue = null;
                seKeineUebernahmeUnterGrenze.Value = 0;
            }

            if (sollwert.Abzugsfaktor1 != null)
            {
                seAbzugsfaktor.NullableValue = (decimal)sollwert.Abzugsfaktor1.Value;
                Abzugsfaktor = sollwert.Abzugsfaktor1.Value;
            }
            else
            {
                seAbzugsfaktor.NullableValue = null;
                Abzugsfaktor = dblAbzugsfaktorRVS;
            }

            if (sollwert.MindestAbzugsfaktor != null)
            {
                seMindestAbzugsfaktor.NullableValue = (Decimal)sollwert.MindestAbzugsfaktor.Value;
                MindestAbzugsfaktor = sollwert.MindestAbzugsfaktor.Value;
            }
            else
            {
                seMindestAbzugsfaktor.NullableValue = null;
                MindestAbzugsfaktor = dblMindestAbzugsfaktorRVS;
            }

            // Subscribing last keeps the assignments above from raising HerkunftWerteChanged on
            // the first load. Each call with true adds the handlers again, so after two such calls
            // every edit runs its handler once per subscription.
            if (setEventHandler)
            {
                SetEventHandler();
            }
        }

        /// <summary>
        /// Speicherung der Werte
        /// </summary>
        /// <param name="sollwert"></param>
        internal void SaveData(CustomSollwertModel sollwert)
        {
            // Only the editor contents are persisted, not the effective values. An empty editor is
            // saved as null, so a later LoadData falls back to the reference value again.
            if (seSollwertUnterGrenze.NullableValue != null)
            {
                sollwert.SollwertUnterGrenze = (Double)seSollwertUnterGrenze.NullableValue;
            }
            else
            {
                sollwert.SollwertUnterGrenze = null;
            }
            if (seSollwertOberGrenze.NullableValue != null)
            {
                sollwert.SollwertOberGrenze = (Double)seSollwertOberGrenze.NullableValue;
            }
            else
            {
                sollwert.SollwertOberGrenze = null;
            }
            if (seKeineUebernahmeOberGrenze.NullableValue != null)
            {
                sollwert.KeineUebernahmeOberGrenze = (Double)seKeineUebernahmeOberGrenze.NullableValue;
            }
            else
            {
                sollwert.KeineUebernahmeOberGrenze = null;
            }


            if (seAbzugsfaktor.NullableValue != null)
            {
                sollwert.Abzugsfaktor1 = (Double)seAbzugsfaktor.NullableValue;
            }
            else
            {
                sollwert.Abzugsfaktor1 = null;
            }

            if (seMindestAbzugsfaktor.NullableValue != null)
            {
                sollwert.MindestAbzugsfaktor = (Double)seMindestAbzugsfaktor.NullableValue;
            }
            else
            {
                sollwert.MindestAbzugsfaktor = null;
            }

            sollwert.HRGQualitaetsabzugUnterschreitung = QualitaetsAbzugUnterschreitung;
            // The lower bound is kept only while the option is on and the editor holds a number.
            // With the option on but the editor empty, the effective value is 0, yet null is
            // saved.
            if (QualitaetsAbzugUnterschreitung && seKeineUebernahmeUnterGrenze.NullableValue != null)
            {
                sollwert.KeineUebernahmeUnterGrenze = (Double)seKeineUebernahmeUnterGrenze.NullableValue;
            }
            else
            {
                sollwert.KeineUebernahmeUnterGrenze = null;
            }
        }

        /// <summary>
        /// Runs only when LoadData is called with setEventHandler true. Before that, editor changes
        /// leave the effective values and labels unchanged.
        /// </summary>
        private void SetEventHandler()
        {
            seSollwertUnterGrenze.ValueChanged += SeSollwertUntereGrenze_ValueChanged;
            seSollwertOberGrenze.ValueChanged += SeSollwertOberGrenze_ValueChanged;
            seKeineUebernahmeOberGrenze.ValueChanged += SeKeineUebernahmeOberGrenze_ValueChanged;
            seKeineUebernahmeUnterGrenze.ValueChanged += SeKeineUebernahmeUnterGrenze_ValueChanged;
            seAbzugsfaktor.ValueChanged += SeAbzugsfaktor_ValueChanged;
            seMindestAbzugsfaktor.ValueChanged += SeMindestAbzug_ValueChanged;
            cbQualitaetsabzugUnterschreitung.CheckStateChanged += CbQualitaetsabzugUnterschreitung_CheckStateChanged;
        }

        private void CbQualitaetsabzugUnterschreitung_CheckStateChanged(object sender, EventArgs e)
        {
            // Routes the new state through the property setter so the lower-bound editor is
            // enabled or cleared before listeners are notified.
            QualitaetsAbzugUnterschreitung = cbQualitaetsabzugUnterschreitung.Checked;
            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }

        #region SE Value Changed

        /// <summary>
        /// All editor handlers share one pattern: a number in the editor becomes the effective
        /// value, and an empty editor reverts to the reference value. For example, with a reference
        /// of 2.0, typing 3.5 shows "≥ 3.5" and clearing the field shows "≥ 2.0"; listeners are
        /// told afterwards.
        /// </summary>
        private void SeSollwertUntereGrenze_ValueChanged(object sender, EventArgs e)
        {
            if (seSollwertUnterGrenze.NullableValue != null)
            {
                SollwertUnterGrenze = (Double)seSollwertUnterGrenze.NullableValue;
            }
            else
            {
                SollwertUnterGrenze = dblSollwertUnterGrenzeRVS;
            }

            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }

        private void SeSollwertOberGrenze_ValueChanged(object sender, EventArgs e)
        {
            if (seSollwertOberGrenze.NullableValue != null)
            {
                SollwertOberGrenze = (Double)seSollwertOberGrenze.NullableValue;
            }
            else
            {
                SollwertOberGrenze = dblSollwertOberGrenzeRVS;
            }

            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }

        private void SeKeineUebernahmeOberGrenze_ValueChanged(object sender, EventArgs e)
        {
            if (seKeineUebernahmeOberGrenze.NullableValue != null)
            {
                KeineUebernahmeOberGrenze = (Double)seKeineUebernahmeOberGrenze.NullableValue;
            }
            else
            {
                KeineUebernahmeOberGrenze = dblKeineUebernahmeOberGrenzeRVS;
            }

            HerkunftWerteChanged?.Invoke(this, new EventArgs());

        }

        private void SeKeineUebernahmeUnterGrenze_ValueChanged(object sender, EventArgs e)
        {
            if (seKeineUebernahmeUnterGrenze.NullableValue != null)
            {
                KeineUebernahmeUnterGrenze = (Double)seKeineUebernahmeUnterGrenze.NullableValue;
            }
            else
            {
                // No reference value exists for this bound, so an empty editor gives 0, shown as
                // "< 0.0".
                KeineUebernahmeUnterGrenze = 0;
            }

            HerkunftWerteChanged?.Invoke(this, new EventArgs());

        }

        private void SeAbzugsfaktor_ValueChanged(object sender, EventArgs e)
        {
            if (seAbzugsfaktor.NullableValue != null)
            {
                Abzugsfaktor = (Double)seAbzugsfaktor.NullableValue;
            }
            else
            {
                Abzugsfaktor = dblAbzugsfaktorRVS;
            }

            HerkunftWerteChanged?.Invoke(this, new EventArgs());


        }

        /// <summary>
        /// Works like the other handlers, but reverts to the reference minimum deduction when the
        /// editor is empty.
        /// </summary>
        private void SeMindestAbzug_ValueChanged(object sender, EventArgs e)
        {
            if (seMindestAbzugsfaktor.NullableValue != null)
            {
                MindestAbzugsfaktor = (Double)seMindestAbzugsfaktor.NullableValue;
            }
            else
            {
                MindestAbzugsfaktor = dblMindestAbzugsfaktorRVS;
            }

            HerkunftWerteChanged?.Invoke(this, new EventArgs());


        }

        #endregion SE Value Changed


    }
}
