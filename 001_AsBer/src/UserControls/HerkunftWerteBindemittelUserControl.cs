/*
 * Shows the binder reference values from RVS, lets the user override them in seven spin editors,
 * and keeps the values that actually apply ("Maßgebliche Werte") in fields mirrored by labels.
 * Callers first set the decimal places, then call SetRVSData to fill the RVS and current values,
 * then LoadData to apply stored overrides, each falling back to the RVS field when empty. LoadData
 * can then hook the editors' ValueChanged handlers. Each handler recomputes one current value the
 * same way and raises HerkunftWerteChanged. SaveData writes the raw editor contents back, and
 * ErstpruefungValues returns a snapshot of the current values.
 */
using AsBer.MGA;
using AsBerData.Models;
using System;
using System.ComponentModel;
using System.Windows.Forms;
namespace AsBer.UserControls
{
    /// <summary>
    /// AsBer.UserControls.HerkunftWerteBindemittelUserControl
    /// </summary>
    public partial class HerkunftWerteBindemittelUserControl : UserControl
    {
        #region Feldvariablen
        /// <summary>
        /// Aktuelle Untere Grenze Sollwert aus RVS
        /// </summary>
        double dblSollwertUnterGrenzeRVS;
        /// <summary>
        /// Aktuelle Untere Grenze Sollwert
        /// </summary>
        double dblSollwertUnterGrenze;
        /// <summary>
        /// Aktuelle Obere Grenze Sollwert aus RVS
        /// </summary>
        double dblSollwertOberGrenzeRVS;
        /// <summary>
        /// Aktuelle Obere Grenze Sollwert
        /// </summary>
        double dblSollwertOberGrenze;
        /// <summary>
        /// Aktuelle Untere Grenze Keine Übernahme aus RVS
        /// </summary>
        double dblKeineUebernahmeUnterGrenzeRVS;
        /// <summary>
        /// Aktuelle Untere Grenze Keine Übernahme
        /// </summary>
        double dblKeineUebernahmeUnterGrenze;
        /// <summary>
        /// Aktuelle Obere Grenze Keine Übernahme aus RVS
        /// </summary>
        double dblKeineUebernahmeOberGrenzeRVS;
        /// <summary>
        /// Aktuelle Obere Grenze Keine Übernahme
        /// </summary>
        double dblKeineUebernahmeOberGrenze;
        /// <summary>
        /// Abzugsfaktor 0.1 % aus RVS
        /// </summary>
        double dblAbzugsfaktorRVS1;
        /// <summary>
        /// Abzugsfaktor 0.2 % aus RVS
        /// </summary>
        double dblAbzugsfaktorRVS2;
        /// <summary>
        /// Abzugsfaktor 0.3 % aus RVS
        /// </summary>
        double? dblAbzugsfaktorRVS3;
        /// <summary>
        /// Aktueller Abzugsfaktor 0.1 %
        /// </summary>
        double dblAbzugsfaktor1;
        /// <summary>
        /// Aktueller Abzugsfaktor 0.2 %
        /// </summary>
        double dblAbzugsfaktor2;
        /// <summary>
        /// Aktueller Abzugsfaktor 0.3 %
        /// </summary>
        double? dblAbzugsfaktor3;
        #endregion

        #region Ereignisse
        /// <summary>
        /// Herkunft-Werte wurden geändert
        /// </summary>
        public event EventHandler HerkunftWerteChanged;
        #endregion

        #region Eigenschaften
        /// <summary>
        /// Text für den Header
        /// </summary>
        [Category("Appearance"), Description("The header text control."), Browsable(true), EditorBrowsable(EditorBrowsableState.Always)]
        public string Header { get => lblHeader.Text; set => lblHeader.Text = value; }
        /// <summary>
        /// Sollwert Einheit
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public string EinheitSollwert { set { lblSollwertHeader.Text = "Sollwert [" + value + "]"; lblKeineUebernahme.Text = "Keine Übernahme [" + value + "]"; } }
        /// <summary>
        /// Kommastellen Sollwertwerte
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public int DecimalPlacesSollwert
        {
            // The getter is private because it only builds the "F" format string for the four
            // limit labels, read from the first editor; with 2 decimal places, 4.5 is shown as
            // "4.50", using the current culture's decimal separator.
            private get { return seSollwertUnterGrenze.DecimalPlaces; }
            set
            {
                // Only the four limit editors get this setting; the three factor editors take
                // theirs from DecimalPlacesAbzugsfaktor, so the two groups can show different
                // precision.
                seSollwertUnterGrenze.DecimalPlaces = value;
                seSollwertOberGrenze.DecimalPlaces = value;
                seKeineUebernahmeUnterGrenze.DecimalPlaces = value;
                // Labels are formatted once, when their value is assigned, so changing the
                // precision afterwards leaves already shown label text as it was until the value
                // is set again.
                seKeineUebernahmeOberGrenze.DecimalPlaces = value;
            }
        }
        /// <summary>
        /// Kommastellen Abzugsfaktorwerte
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public int DecimalPlacesAbzugsfaktor
        {
            // Reads only seAbzugsfaktor1, so all three factor editors and labels rely on the
            // setter below keeping them at the same precision.
            private get { return seAbzugsfaktor1.DecimalPlaces; }
            set
            {
                // Setting the precision before any value is assigned matters, because the factor
                // setters format their labels right away with whatever DecimalPlacesAbzugsfaktor
                // holds at that moment.
                seAbzugsfaktor1.DecimalPlaces = value;
                seAbzugsfaktor2.DecimalPlaces = value;
                seAbzugsfaktor3.DecimalPlaces = value;
            }
        }
        /// <summary>
        /// Aktuelle Untere Grenze Sollwert aus RVS
        /// </summary>
        public double SollwertUnterGrenzeRVS
        {
            // This field is the fallback used by LoadData and the spin editor handler whenever the
            // lower target editor is empty, so it must be filled by SetRVSData before either runs.
            get => dblSollwertUnterGrenzeRVS;
            set
            {
                dblSollwertUnterGrenzeRVS = value;
                // Only the RVS label in the reference row is updated here; the current value and
                // its label stay untouched until SollwertUnterGrenze is set.
                lblSollwertUntereGrenzeRVS.Text = dblSollwertUnterGrenzeRVS.ToString("F" + DecimalPlacesSollwert);
            }
        }
        /// <summary>
        /// Aktuelle Untere Grenze Sollwert
        /// </summary>
        public double SollwertUnterGrenze
        {
            // The value currently in force: either the user's entry or, when the editor is empty,
            // the RVS value.
            get => dblSollwertUnterGrenze;
            set
            {
                dblSollwertUnterGrenze = value;
                // The label in the bottom row always follows the field, so the label and
                // ErstpruefungValues show the same number.
                lblSollwertUntereGrenze.Text = dblSollwertUnterGrenze.ToString("F" + DecimalPlacesSollwert);
            }
        }
        /// <summary>
        /// Aktuelle Obere Grenze Sollwert aus RVS
        /// </summary>
        public double SollwertOberGrenzeRVS
        {
            // Fallback for the upper target editor, set by SetRVSData.
            get => dblSollwertOberGrenzeRVS;
            set
            {
                dblSollwertOberGrenzeRVS = value;
                lblSollwertObereGrenzeRVS.Text = dblSollwertOberGrenzeRVS.ToString("F" + DecimalPlacesSollwert);
            }
        }
        /// <summary>
        /// Aktuelle Obere Grenze Sollwert
        /// </summary>
        public double SollwertOberGrenze
        {
            // Current upper target value: editor value if present, otherwise the RVS value.
            get => dblSollwertOberGrenze;
            set
            {
                dblSollwertOberGrenze = value;
                lblSollwertObereGrenze.Text = dblSollwertOberGrenze.ToString("F" + DecimalPlacesSollwert);
            }
        }
        /// <summary>
        /// Aktuelle Untere Grenze Keine Übernahme aus RVS
        /// </summary>
        public double KeineUebernahmeUnterGrenzeRVS
        {
            // Fallback for the lower "Keine Übernahme" editor; it is formatted with the target
            // precision because both pairs share DecimalPlacesSollwert.
            get => dblKeineUebernahmeUnterGrenzeRVS;
            set
            {
                dblKeineUebernahmeUnterGrenzeRVS = value;
                lblKeineUebernahmeUntereGrenzeRVS.Text = dblKeineUebernahmeUnterGrenzeRVS.ToString("F" + DecimalPlacesSollwert);
            }
        }
        /// <summary>
        /// Aktuelle Untere Grenze Keine Übernahme
        /// </summary>
        public double KeineUebernahmeUnterGrenze
        {
            // Current lower "Keine Übernahme" limit, shown in the bottom row and returned by
            // ErstpruefungValues.
            get => dblKeineUebernahmeUnterGrenze;
            set
            {
                dblKeineUebernahmeUnterGrenze = value;
                lblKeineUebernahmeUnterGrenze.Text = dblKeineUebernahmeUnterGrenze.ToString("F" + DecimalPlacesSollwert);
            }
        }
        /// <summary>
        /// Aktuelle Obere Grenze Keine Übernahme aus RVS
        /// </summary>
        public double KeineUebernahmeOberGrenzeRVS
        {
            // Fallback for the upper "Keine Übernahme" editor.
            get => dblKeineUebernahmeOberGrenzeRVS;
            set
            {
                dblKeineUebernahmeOberGrenzeRVS = value;
                lblKeineUebernahmeOberGrenzeRVS.Text = dblKeineUebernahmeOberGrenzeRVS.ToString("F" + DecimalPlacesSollwert);
            }
        }
        /// <summary>
        /// Aktuelle Obere Grenze Keine Übernahme
        /// </summary>
        public double KeineUebernahmeOberGrenze
        {
            // Current upper "Keine Übernahme" limit.
            get => dblKeineUebernahmeOberGrenze;
            set
            {
                dblKeineUebernahmeOberGrenze = value;
                lblKeineUbernahmeOberGrenze.Text = dblKeineUebernahmeOberGrenze.ToString("F" + DecimalPlacesSollwert);
            }
        }
        /// <summary>
        /// Abzugsfaktor 0.1 % aus RVS
        /// </summary>
        public double AbzugsfaktorRVS1
        {
            // RVS factor for the first column, used as the fallback when seAbzugsfaktor1 is empty.
            get => dblAbzugsfaktorRVS1;
            set
            {
                dblAbzugsfaktorRVS1 = value;
                lblAbzugsfaktorRVS1.Text = dblAbzugsfaktorRVS1.ToString("F" + DecimalPlacesAbzugsfaktor);
            }
        }
        /// <summary>
        /// Abzugsfaktor 0.2 % aus RVS
        /// </summary>
        public double AbzugsfaktorRVS2
        {
            // RVS factor for the second column, used as the fallback when seAbzugsfaktor2 is
            // empty.
            get => dblAbzugsfaktorRVS2;
            set
            {
                dblAbzugsfaktorRVS2 = value;
                lblAbzugsfaktorRVS2.Text = dblAbzugsfaktorRVS2.ToString("F" + DecimalPlacesAbzugsfaktor);
            }
        }
        /// <summary>
        /// Abzugsfaktor 0.3 % aus RVS
        /// </summary>
        public double? AbzugsfaktorRVS3
        {
            // Unlike the other two factors this one is nullable, so RVS may supply no value for
            // the third column.
            get => dblAbzugsfaktorRVS3;
            set
            {
                dblAbzugsfaktorRVS3 = value;
                // A null RVS value shows the fixed text "k.Ü.!" instead of a number, so the label
                // never shows an empty string or a formatted zero.
                if (dblAbzugsfaktorRVS3.HasValue)
                    lblAbzugsfaktorRVS3.Text = dblAbzugsfaktorRVS3.Value.ToString("F" + DecimalPlacesAbzugsfaktor);
                else
                    lblAbzugsfaktorRVS3.Text = "k.Ü.!";
            }
        }
        /// <summary>
        /// Aktueller Abzugsfaktor 0.1 %
        /// </summary>
        public double Abzugsfaktor1
        {
            // Current first-column factor, shown in the bottom row.
            get => dblAbzugsfaktor1;
            set
            {
                dblAbzugsfaktor1 = value;
                lblAbzugsfaktor1.Text = dblAbzugsfaktor1.ToString("F" + DecimalPlacesAbzugsfaktor);
            }
        }
        /// <summary>
        /// Aktueller Abzugsfaktor 0.2 %
        /// </summary>
        public double Abzugsfaktor2
        {
            // Current second-column factor, shown in the bottom row.
            get => dblAbzugsfaktor2;
            set
            {
                dblAbzugsfaktor2 = value;
                lblAbzugsfaktor2.Text = dblAbzugsfaktor2.ToString("F" + DecimalPlacesAbzugsfaktor);
            }
        }
        /// <summary>
        /// Aktueller Abzugsfaktor 0.3 %
        /// </summary>
        public double? Abzugsfaktor3
        {
            // Nullable current third-column factor; it stays null when both the editor and the RVS
            // value are empty.
            get => dblAbzugsfaktor3;
            set
            {
                dblAbzugsfaktor3 = value;
                // Uses the same null placeholder as the RVS label, so with no value anywhere both
                // rows in this column read "k.Ü.!".
                if (dblAbzugsfaktor3.HasValue)
                    lblAbzugsfaktor3.Text = dblAbzugsfaktor3.Value.ToString("F" + DecimalPlacesAbzugsfaktor);
                else
                    lblAbzugsfaktor3.Text = "k.Ü.!";
            }
        }
        /// <summary>
        /// Returns a new object on each read, built from the current values only; the RVS fields
        /// are not included. Changing the result does not affect the control.
        /// </summary>
        public HerkunftWerte ErstpruefungValues
        {
            get => new HerkunftWerte
            {
                SollwertUnterGrenze = SollwertUnterGrenze,
                SollwertOberGrenze = SollwertOberGrenze,
                KeineUebernahmeUnterGrenze = KeineUebernahmeUnterGrenze,
                KeineUebernahmeOberGrenze = KeineUebernahmeOberGrenze,
                Abzugsfaktor1 = Abzugsfaktor1,
                Abzugsfaktor2 = Abzugsfaktor2,
                Abzugsfaktor3 = Abzugsfaktor3
            };
        }
        #endregion

        #region Konstruktor
        /// <summary>
        /// AsBer.UserControls.HerkunftWerteBindemittelUserControl
        /// </summary>
        public HerkunftWerteBindemittelUserControl()
        {
            // Creates the grid of labels and editors; no ValueChanged handlers are attached yet,
            // so editor changes do nothing until LoadData runs with setEventHandler true.
            InitializeComponent();
        }
        #endregion

        #region Methoden
        /// <summary>
        /// Dient zur Initialisierung aller Leerwerte im Spin Editor, um Fehler bei der Validierung der aktuellen Daten zu ermöglichen, da entweder Werte von RVS oder Bauvertrag benötigt werden.
        /// </summary>
        internal void SetSENullValues()
        {
            // Raising each minimum to 0 first keeps the value assignment below inside the allowed
            // range, and afterwards negative entries fall below the minimum.
            seAbzugsfaktor1.Minimum = new decimal(0);
            seAbzugsfaktor2.Minimum = new decimal(0);
            seAbzugsfaktor3.Minimum = new decimal(0);
            seKeineUebernahmeOberGrenze.Minimum = new decimal(0);
            seKeineUebernahmeUnterGrenze.Minimum = new decimal(0);
            seSollwertOberGrenze.Minimum = new decimal(0);
            seSollwertUnterGrenze.Minimum = new decimal(0);

            // Each editor is given a concrete value of 0 before being cleared.
            seAbzugsfaktor1.Value = new decimal(0);
            seAbzugsfaktor2.Value = new decimal(0);
            seAbzugsfaktor3.Value = new decimal(0);
            seKeineUebernahmeOberGrenze.Value = new decimal(0);
            seKeineUebernahmeUnterGrenze.Value = new decimal(0);
            seSollwertOberGrenze.Value = new decimal(0);
            seSollwertUnterGrenze.Value = new decimal(0);

            // Clearing NullableValue leaves every editor empty, so each current value falls back
            // to its RVS field instead of a typed entry.
            seAbzugsfaktor1.NullableValue = null;
            seAbzugsfaktor2.NullableValue = null;
            seAbzugsfaktor3.NullableValue = null;
            seKeineUebernahmeOberGrenze.NullableValue = null;
            seKeineUebernahmeUnterGrenze.NullableValue = null;
            seSollwertOberGrenze.NullableValue = null;
            seSollwertUnterGrenze.NullableValue = null;
        }

        /// <summary>
        /// Befüllt die Labels aus den RVS-Sollwerten
        /// </summary>
        /// <param name="sollUnterGrenze">Untere Grenze Sollwert aus RVS</param>
        /// <param name="sollOberGrenze">Obere Grenze Sollwert aus RVS</param>
        /// <param name="keineUebernahmeUntergrenze">Untere Grenze Keine Übernahme aus RVS</param>
        /// <param name="keineUbernahmeObergrenze">Obere Grenze Keine Übernahme aus RVS</param>
        /// <param name="abzugsfaktor1">Abzugsfaktor 1 aus RVS</param>
        /// <param name="abzugsfaktor2">Abzugsfaktor 2 aus RVS</param>
        /// <param name="abzugsfaktor3">Abzugsfaktor 3 aus RVS</param>
        internal void SetRVSData(double sollUnterGrenze, double sollOberGrenze, double keineUebernahmeUntergrenze, double keineUbernahmeObergrenze, double abzugsfaktor1, double abzugsfaktor2, double? abzugsfaktor3)
        {
            // The RVS fields must be set before the current values, since LoadData and the
            // handlers fall back to these fields.
            SollwertUnterGrenzeRVS = sollUnterGrenze;
            SollwertOberGrenzeRVS = sollOberGrenze;
            KeineUebernahmeUnterGrenzeRVS = keineUebernahmeUntergrenze;
            KeineUebernahmeOberGrenzeRVS = keineUbernahmeObergrenze;
            AbzugsfaktorRVS1 = abzugsfaktor1;
            AbzugsfaktorRVS2 = abzugsfaktor2;
            AbzugsfaktorRVS3 = abzugsfaktor3;
            // The current values start as copies of the RVS values; with sollUnterGrenze 3.5, both
            // the RVS label and the bottom-row label show 3.5 until LoadData or the user supplies
            // an override.
            SollwertUnterGrenze = sollUnterGrenze;
            SollwertOberGrenze = sollOberGrenze;
            KeineUebernahmeUnterGrenze = keineUebernahmeUntergrenze;
            KeineUebernahmeOberGrenze = keineUbernahmeObergrenze;
            Abzugsfaktor1 = abzugsfaktor1;
            Abzugsfaktor2 = abzugsfaktor2;
            // A null abzugsfaktor3 leaves both third-column labels showing the null placeholder.
            Abzugsfaktor3 = abzugsfaktor3;
        }

        /// <summary>
        /// Lädt die Daten in der TableLayoutPanel
        /// </summary>
        /// <param name="sollwert">Sollwertdaten</param>
        /// <param name="setEventHandler">Legt fest, ob nach dem Laden die Ereignis-Handler geladen werden sollen</param>
        internal void LoadData(CustomSollwertModel sollwert, bool setEventHandler = true)
        {
            // Each of the seven blocks follows the same rule: a stored value goes into the editor
            // and becomes current, while null empties the editor and makes the RVS value current.
            // For example, a stored lower target of null with RVS 3.5 gives an empty editor and
            // 3.5 in the bottom row.
            if (sollwert.SollwertUnterGrenze.HasValue)
            {
                // The explicit double-to-decimal cast throws OverflowException for NaN, infinity
                // or magnitudes outside the decimal range.
                seSollwertUnterGrenze.NullableValue = (decimal)sollwert.SollwertUnterGrenze.Value;
                SollwertUnterGrenze = sollwert.SollwertUnterGrenze.Value;
            }
            else
            {
                seSollwertUnterGrenze.NullableValue = null;
                // Reads the field rather than the stored model, so SetRVSData has to run first or
                // the fallback is 0.
                SollwertUnterGrenze = dblSollwertUnterGrenzeRVS;
            }

            if (sollwert.SollwertOberGrenze.HasValue)
            {
                seSollwertOberGrenze.NullableValue = (decimal)sollwert.SollwertOberGrenze.Value;
                SollwertOberGrenze = sollwert.SollwertOberGrenze.Value;
            }
            else
            {
                seSollwertOberGrenze.NullableValue = null;
                SollwertOberGrenze = dblSollwertOberGrenzeRVS;
            }

            if (sollwert.KeineUebernahmeUnterGrenze.HasValue)
            {
                seKeineUebernahmeUnterGrenze.NullableValue = (decimal)sollwert.KeineUebernahmeUnterGrenze.Value;
                KeineUebernahmeUnterGrenze = sollwert.KeineUebernahmeUnterGrenze.Value;
            }
            else
            {
                seKeineUebernahmeUnterGrenze.NullableValue = null;
                KeineUebernahmeUnterGrenze = dblKeineUebernahmeUnterGrenzeRVS;
            }

            if (sollwert.KeineUebernahmeOberGrenze.HasValue)
            {
                seKeineUebernahmeOberGrenze.NullableValue = (decimal)sollwert.KeineUebernahmeOberGrenze.Value;
                KeineUebernahmeOberGrenze = sollwert.KeineUebernahmeOberGrenze.Value;
            }
            else
            {
                seKeineUebernahmeOberGrenze.NullableValue = null;
                KeineUebernahmeOberGrenze = dblKeineUebernahmeOberGrenzeRVS;
            }

            if (sollwert.Abzugsfaktor1.HasValue)
            {
                seAbzugsfaktor1.NullableValue = (decimal)sollwert.Abzugsfaktor1.Value;
                Abzugsfaktor1 = sollwert.Abzugsfaktor1.Value;
            }
            else
            {
                seAbzugsfaktor1.NullableValue = null;
                Abzugsfaktor1 = dblAbzugsfaktorRVS1;
            }

            if (sollwert.Abzugsfaktor2.HasValue)
            {
                seAbzugsfaktor2.NullableValue = (decimal)sollwert.Abzugsfaktor2.Value;
                Abzugsfaktor2 = sollwert.Abzugsfaktor2.Value;
            }
            else
            {
                seAbzugsfaktor2.NullableValue = null;
                Abzugsfaktor2 = dblAbzugsfaktorRVS2;
            }

            if (sollwert.Abzugsfaktor3.HasValue)
            {
                seAbzugsfaktor3.NullableValue = (decimal)sollwert.Abzugsfaktor3.Value;
                Abzugsfaktor3 = sollwert.Abzugsfaktor3.Value;
            }
            else
            {
                seAbzugsfaktor3.NullableValue = null;
                // Null passes through here as well, so with no stored and no RVS third factor the
                // current value stays null.
                Abzugsfaktor3 = dblAbzugsfaktorRVS3;
            }

            // Handlers are attached only after all editors are filled. Each call with true adds
            // another subscription, so loading twice this way makes every edit run its handler,
            // and raise HerkunftWerteChanged, twice.
            if (setEventHandler)
                SetEventHandler();
        }

        /// <summary>
        /// Speichert die Daten aus der TableLayoutPanel
        /// </summary>
        /// <param name="sollwert">Sollwertdaten</param>
        internal void SaveData(CustomSollwertModel sollwert)
        {
            // Saves only what the user typed, not the current value: an empty editor is stored as
            // null even though an RVS value is shown, so the next LoadData uses the RVS value
            // again.
            if (seSollwertUnterGrenze.NullableValue != null)
                sollwert.SollwertUnterGrenze = (double)seSollwertUnterGrenze.NullableValue.Value;
            else
                sollwert.SollwertUnterGrenze = null;

            if (seSollwertOberGrenze.NullableValue != null)
                sollwert.SollwertOberGrenze = (double)seSollwertOberGrenze.NullableValue.Value;
            else
                sollwert.SollwertOberGrenze = null;

            if (seKeineUebernahmeUnterGrenze.NullableValue != null)
                sollwert.KeineUebernahmeUnterGrenze = (double)seKeineUebernahmeUnterGrenze.NullableValue.Value;
            else
                sollwert.KeineUebernahmeUnterGrenze = null;

            if (seKeineUebernahmeOberGrenze.NullableValue != null)
                sollwert.KeineUebernahmeOberGrenze = (double)seKeineUebernahmeOberGrenze.NullableValue.Value;
            else
                sollwert.KeineUebernahmeOberGrenze = null;

            if (seAbzugsfaktor1.NullableValue != null)
                sollwert.Abzugsfaktor1 = (double)seAbzugsfaktor1.NullableValue.Value;
            else
                sollwert.Abzugsfaktor1 = null;

            if (seAbzugsfaktor2.NullableValue != null)
                sollwert.Abzugsfaktor2 = (double)seAbzugsfaktor2.NullableValue.Value;
            else
                sollwert.Abzugsfaktor2 = null;

            // The third factor uses the same rule; its RVS value may be null.
            if (seAbzugsfaktor3.NullableValue != null)
                sollwert.Abzugsfaktor3 = (double)seAbzugsfaktor3.NullableValue.Value;
            else
                sollwert.Abzugsfaktor3 = null;
        }

        /// <summary>
        /// Setzt die Ereignis-Handler für der Spin-Editoren
        /// </summary>
        private void SetEventHandler()
        {
            // Each editor gets its own handler. Each handler updates one current value and then
            // raises HerkunftWerteChanged.
            seSollwertUnterGrenze.ValueChanged += SeSollwertUntereGrenze_ValueChanged;
            seSollwertOberGrenze.ValueChanged += SeSollwertOberGrenze_ValueChanged;
            seKeineUebernahmeOberGrenze.ValueChanged += SeKeineUebernahmeOberGrenze_ValueChanged;
            seKeineUebernahmeUnterGrenze.ValueChanged += SeKeineUebernahmeUnterGrenze_ValueChanged;
            seAbzugsfaktor1.ValueChanged += SeAbzugsfaktor1_ValueChanged;
            seAbzugsfaktor2.ValueChanged += SeAbzugsfaktor2_ValueChanged;
            seAbzugsfaktor3.ValueChanged += SeAbzugsfaktor3_ValueChanged;
        }

        /// <summary>
        /// Ereignis, wenn seSollwertUnterGrenze geändert wurde
        /// </summary>
        /// <param name="sender">Sender des Ereignisses</param>
        /// <param name="e">Event-Argumente des Ereignisses</param>
        private void SeSollwertUntereGrenze_ValueChanged(object sender, EventArgs e)
        {
            // A typed value wins; clearing the editor reverts the current value to the RVS value
            // rather than to 0.
            if (seSollwertUnterGrenze.NullableValue != null)
                SollwertUnterGrenze = (double)seSollwertUnterGrenze.NullableValue;
            else
                SollwertUnterGrenze = dblSollwertUnterGrenzeRVS;

            // Raised after the field and label are updated, so subscribers reading
            // ErstpruefungValues see the new value; it is raised even when the value fell back to
            // RVS.
            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }

        /// <summary>
        /// Ereignis, wenn seSollwertOberGrenze geändert wurde
        /// </summary>
        /// <param name="sender">Sender des Ereignisses</param>
        /// <param name="e">Event-Argumente des Ereignisses</param>
        private void SeSollwertOberGrenze_ValueChanged(object sender, EventArgs e)
        {
            // Same rule for the upper target: typed value if present, otherwise the RVS value.
            if (seSollwertOberGrenze.NullableValue != null)
                SollwertOberGrenze = (double)seSollwertOberGrenze.NullableValue;
            else
                SollwertOberGrenze = dblSollwertOberGrenzeRVS;

            // Notifies listeners after the upper target has been recomputed.
            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }

        /// <summary>
        /// Ereignis, wenn seKeineUebernahmeOberGrenze geändert wurde
        /// </summary>
        /// <param name="sender">Sender des Ereignisses</param>
        /// <param name="e">Event-Argumente des Ereignisses</param>
        private void SeKeineUebernahmeOberGrenze_ValueChanged(object sender, EventArgs e)
        {
            // Clearing the upper "Keine Übernahme" editor restores the RVS value as the current
            // one.
            if (seKeineUebernahmeOberGrenze.NullableValue != null)
                KeineUebernahmeOberGrenze = (double)seKeineUebernahmeOberGrenze.NullableValue;
            else
                KeineUebernahmeOberGrenze = dblKeineUebernahmeOberGrenzeRVS;

            // Notifies listeners after the upper "Keine Übernahme" limit has changed.
            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }

        /// <summary>
        /// Ereignis, wenn seKeineUebernahmeUnterGrenze geändert wurde
        /// </summary>
        /// <param name="sender">Sender des Ereignisses</param>
        /// <param name="e">Event-Argumente des Ereignisses</param>
        private void SeKeineUebernahmeUnterGrenze_ValueChanged(object sender, EventArgs e)
        {
            // Clearing the lower "Keine Übernahme" editor restores the RVS value as the current
            // one.
            if (seKeineUebernahmeUnterGrenze.NullableValue != null)
                KeineUebernahmeUnterGrenze = (double)seKeineUebernahmeUnterGrenze.NullableValue;
            else
                KeineUebernahmeUnterGrenze = dblKeineUebernahmeUnterGrenzeRVS;

            // Notifies listeners after the lower "Keine Übernahme" limit has changed.
            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }

        /// <summary>
        /// Ereignis, wenn seAbzugsfaktor1 geändert wurde
        /// </summary>
        /// <param name="sender">Sender des Ereignisses</param>
        /// <param name="e">Event-Argumente des Ereignisses</param>
        private void SeAbzugsfaktor1_ValueChanged(object sender, EventArgs e)
        {
            // The first factor falls back to the RVS value when the editor is empty.
            if (seAbzugsfaktor1.NullableValue != null)
                Abzugsfaktor1 = (double)seAbzugsfaktor1.NullableValue;
            else
                Abzugsfaktor1 = dblAbzugsfaktorRVS1;

            // Notifies listeners after the first factor has changed.
            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }

        /// <summary>
        /// Ereignis, wenn seAbzugsfaktor2 geändert wurde
        /// </summary>
        /// <param name="sender">Sender des Ereignisses</param>
        /// <param name="e">Event-Argumente des Ereignisses</param>
        private void SeAbzugsfaktor2_ValueChanged(object sender, EventArgs e)
        {
            // The second factor falls back to the RVS value when the editor is empty.
            if (seAbzugsfaktor2.NullableValue != null)
                Abzugsfaktor2 = (double)seAbzugsfaktor2.NullableValue;
            else
                Abzugsfaktor2 = dblAbzugsfaktorRVS2;

            // Notifies listeners after the second factor has changed.
            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }

        /// <summary>
        /// Ereignis, wenn seAbzugsfaktor3 geändert wurde
        /// </summary>
        /// <param name="sender">Sender des Ereignisses</param>
        /// <param name="e">Event-Argumente des Ereignisses</param>
        private void SeAbzugsfaktor3_ValueChanged(object sender, EventArgs e)
        {
            // The fallback here may be null, in which case the current third factor becomes null
            // and its label shows the placeholder.
            if (seAbzugsfaktor3.NullableValue != null)
                Abzugsfaktor3 = (double)seAbzugsfaktor3.NullableValue;
            else
                Abzugsfaktor3 = dblAbzugsfaktorRVS3;

            // Notifies listeners after the third factor has changed, including when it became
            // null.
            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }
        #endregion
    }
}
