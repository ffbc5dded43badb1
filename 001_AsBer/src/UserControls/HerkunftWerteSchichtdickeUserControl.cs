using AsBer.Schichtdicke;
using AsBerData.Models;
using System;
using System.Windows.Forms;

namespace AsBer.UserControls
{
    /// <summary>
    /// Limits of the layer thickness: each of Sollwert, Keine Übernahme and Max. Vergütung is
    /// given relative (in % of the Solldicke) and optionally absolute (in cm). The RVS values
    /// apply unless a contract value is entered; from the values in force each limit becomes a
    /// thickness in cm (see CalcWerte).
    /// </summary>
    public partial class HerkunftWerteSchichtdickeUserControl : UserControl
    {
        public event EventHandler HerkunftWerteChanged;

        public double SollSchichtdicke { get; set; }

        /// <summary>
        /// True when the RVS factor is meant per cm of Solldicke.
        /// </summary>
        public bool AbzugsfaktorDivisor { get; set; }

        public double AbzugsfaktorRVS { get; set; }

        /// <summary>
        /// Factor in force as entered (contract value, else RVS).
        /// </summary>
        public double Abzugsfaktor { get; set; }

        /// <summary>
        /// Factor applied to the deduction: Abzugsfaktor, divided by SollSchichtdicke when
        /// AbzugsfaktorDivisor is set.
        /// </summary>
        public double AbzugsfaktorGrenzwert { get; set; }

        // RVS values: relative in %, absolute in cm (null: the RVS gives none).
        public double SollwertRVSRelativ { get; set; }
        public double? SollwertRVSAbsolut { get; set; }
        public double KeineUebernahmeRVSRelativ { get; set; }
        public double? KeineUebernahmeRVSAbsolut { get; set; }
        public double MaxVerguetungRVSRelativ { get; set; }
        public double? MaxVerguetungRVSAbsolut { get; set; }

        // Values in force: relative in %, absolute in cm.
        public double SollwertRelativ { get; set; }
        public double? SollwertAbsolut { get; set; }
        public double KeineUebernahmeRelativ { get; set; }
        public double? KeineUebernahmeAbsolut { get; set; }
        public double MaxVerguetungRelativ { get; set; }
        public double? MaxVerguetungAbsolut { get; set; }

        // Each limit as a thickness in cm, once from the relative value (…RelativPercent) and
        // once from the absolute value (…AbsolutCM, null without one).
        public double SollwertRelativPercent { get; set; }
        public double? SollwertAbsolutCM { get; set; }
        public double KeineUebernahmeRelativPercent { get; set; }
        public double? KeineUebernahmeAbsolutCM { get; set; }
        public double MaxVerguetungRelativPercent { get; set; }
        public double? MaxVerguetungAbsolutCM { get; set; }

        // The limits in force, as thicknesses in cm.
        public double Sollwert { get; set; }
        public double KeineUebernahme { get; set; }
        public double MaxVerguetung { get; set; }

        public HerkunftWerteSchichtdicke ErstpruefungValues
        {
            get
            {
                return new HerkunftWerteSchichtdicke()
                {
                    Sollwert = Sollwert,
                    KeineUebernahme = KeineUebernahme,
                    MaxVerguetung = MaxVerguetung,
                    Abzugsfaktor = AbzugsfaktorGrenzwert
                };
            }
        }

        public HerkunftWerteSchichtdickeUserControl()
        {
            InitializeComponent();
        }

        /// <summary>
        /// After this the editors accept no negative input and start empty, so the values in
        /// force are the RVS values.
        /// </summary>
        internal void SetSENullValues()
        {
            foreach (var se in new[] { seSollwertRelativ, seSollwertAbsolut, seKeineUebernahmeRelativ, seKeineUebernahmeAbsolut, seMaxVerguetungRelativ, seMaxVerguetungAbsolut, seAbzugsfaktor })
            {
                se.Minimum = 0;
                se.Value = 0M;
                se.NullableValue = null;
            }
        }

        internal void SetRVSData(double sollwertRelativ, double? sollwertAbsolut, double keineUebernahmeRelativ, double? keineUebernahmeAbsolut,
            double maxVerguetungRelativ, double? maxVerguetungAbsolut, bool abzugsfaktorDivisor, double abzugsfaktor)
        {
            SollwertRVSRelativ = sollwertRelativ;
            SollwertRVSAbsolut = sollwertAbsolut;
            KeineUebernahmeRVSRelativ = keineUebernahmeRelativ;
            KeineUebernahmeRVSAbsolut = keineUebernahmeAbsolut;
            MaxVerguetungRVSRelativ = maxVerguetungRelativ;
            MaxVerguetungRVSAbsolut = maxVerguetungAbsolut;
            AbzugsfaktorDivisor = abzugsfaktorDivisor;
            AbzugsfaktorRVS = abzugsfaktor;

            lblSollwertRVSRelativ.Text = SollwertRVSRelativ.ToString("F1");
            lblSollwertRVSAbsolut.Text = SollwertRVSAbsolut.HasValue ? SollwertRVSAbsolut.Value.ToString("F2") : "-";
            lblKeineUebernahmeRVSRelativ.Text = KeineUebernahmeRVSRelativ.ToString("F1");
            lblKeineUebernahmeRVSAbsolut.Text = KeineUebernahmeRVSAbsolut.HasValue ? KeineUebernahmeRVSAbsolut.Value.ToString("F2") : "-";
            lblMaxVerguetungRVSRelativ.Text = MaxVerguetungRVSRelativ.ToString("F1");
            lblMaxVerguetungRVSAbsolut.Text = MaxVerguetungRVSAbsolut.HasValue ? MaxVerguetungRVSAbsolut.Value.ToString("F2") : "-";
            lblAbzugsfaktorRVS.Text = AbzugsfaktorRVS.ToString("F4") + (AbzugsfaktorDivisor ? " / SD" : "");

            CalcWerte();
        }

        /// <summary>
        /// An empty editor means no contract value, so the RVS value applies.
        /// </summary>
        internal void LoadData(SchichtDickeModel sd, bool setEventHandler)
        {
            seSollwertRelativ.NullableValue = (decimal?)sd.SollwertRelativ;
            seSollwertAbsolut.NullableValue = (decimal?)sd.SollwertAbsolut;
            seKeineUebernahmeRelativ.NullableValue = (decimal?)sd.KeineUebernahmeRelativ;
            seKeineUebernahmeAbsolut.NullableValue = (decimal?)sd.KeineUebernahmeAbsolut;
            seMaxVerguetungRelativ.NullableValue = (decimal?)sd.MaxVerguetungRelativ;
            seMaxVerguetungAbsolut.NullableValue = (decimal?)sd.MaxVerguetungAbsolut;
            seAbzugsfaktor.NullableValue = (decimal?)sd.Abzugsfaktor;

            CalcWerte();

            //eventhandler erst nach laden des models zuweisen
            if (setEventHandler)
            {
                foreach (var se in new[] { seSollwertRelativ, seSollwertAbsolut, seKeineUebernahmeRelativ, seKeineUebernahmeAbsolut, seMaxVerguetungRelativ, seMaxVerguetungAbsolut, seAbzugsfaktor })
                {
                    se.ValueChanged += SpinEditor_ValueChanged;
                }
            }
        }

        /// <summary>
        /// Writes only the contract values; an empty editor writes null.
        /// </summary>
        internal void SaveData(SchichtDickeModel sd)
        {
            sd.SollwertRelativ = (double?)seSollwertRelativ.NullableValue;
            sd.SollwertAbsolut = (double?)seSollwertAbsolut.NullableValue;
            sd.KeineUebernahmeRelativ = (double?)seKeineUebernahmeRelativ.NullableValue;
            sd.KeineUebernahmeAbsolut = (double?)seKeineUebernahmeAbsolut.NullableValue;
            sd.MaxVerguetungRelativ = (double?)seMaxVerguetungRelativ.NullableValue;
            sd.MaxVerguetungAbsolut = (double?)seMaxVerguetungAbsolut.NullableValue;
            sd.Abzugsfaktor = (double?)seAbzugsfaktor.NullableValue;
        }

        private void SpinEditor_ValueChanged(object sender, EventArgs e)
        {
            CalcWerte();
            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }

        /// <summary>
        /// Sollwert and Keine Übernahme lie below the Solldicke, Max. Vergütung above it. Where a
        /// relative and an absolute value are both given, the smaller deviation applies. Example:
        /// Solldicke 4 cm, Sollwert 10 % and 0.5 cm give 3.60 and 3.50 cm, so 3.60 cm.
        /// </summary>
        private void CalcWerte()
        {
            SollwertRelativ = seSollwertRelativ.NullableValue.HasValue ? (double)seSollwertRelativ.NullableValue.Value : SollwertRVSRelativ;
            SollwertAbsolut = seSollwertAbsolut.NullableValue.HasValue ? (double)seSollwertAbsolut.NullableValue.Value : SollwertRVSAbsolut;
            KeineUebernahmeRelativ = seKeineUebernahmeRelativ.NullableValue.HasValue ? (double)seKeineUebernahmeRelativ.NullableValue.Value : KeineUebernahmeRVSRelativ;
            KeineUebernahmeAbsolut = seKeineUebernahmeAbsolut.NullableValue.HasValue ? (double)seKeineUebernahmeAbsolut.NullableValue.Value : KeineUebernahmeRVSAbsolut;
            MaxVerguetungRelativ = seMaxVerguetungRelativ.NullableValue.HasValue ? (double)seMaxVerguetungRelativ.NullableValue.Value : MaxVerguetungRVSRelativ;
            MaxVerguetungAbsolut = seMaxVerguetungAbsolut.NullableValue.HasValue ? (double)seMaxVerguetungAbsolut.NullableValue.Value : MaxVerguetungRVSAbsolut;
            Abzugsfaktor = seAbzugsfaktor.NullableValue.HasValue ? (double)seAbzugsfaktor.NullableValue.Value : AbzugsfaktorRVS;
            AbzugsfaktorGrenzwert = AbzugsfaktorDivisor ? Abzugsfaktor / SollSchichtdicke : Abzugsfaktor;

            // Rounded to 0.01 cm, so a core of exactly 3.60 cm meets a limit of 4 · 0.9 cm.
            SollwertRelativPercent = Math.Round(SollSchichtdicke * (1 - SollwertRelativ / 100), 2, MidpointRounding.AwayFromZero);
            SollwertAbsolutCM = SollwertAbsolut.HasValue ? Math.Round(SollSchichtdicke - SollwertAbsolut.Value, 2, MidpointRounding.AwayFromZero) : (double?)null;
            KeineUebernahmeRelativPercent = Math.Round(SollSchichtdicke * (1 - KeineUebernahmeRelativ / 100), 2, MidpointRounding.AwayFromZero);
            KeineUebernahmeAbsolutCM = KeineUebernahmeAbsolut.HasValue ? Math.Round(SollSchichtdicke - KeineUebernahmeAbsolut.Value, 2, MidpointRounding.AwayFromZero) : (double?)null;
            MaxVerguetungRelativPercent = Math.Round(SollSchichtdicke * (1 + MaxVerguetungRelativ / 100), 2, MidpointRounding.AwayFromZero);
            MaxVerguetungAbsolutCM = MaxVerguetungAbsolut.HasValue ? Math.Round(SollSchichtdicke + MaxVerguetungAbsolut.Value, 2, MidpointRounding.AwayFromZero) : (double?)null;

            Sollwert = Math.Max(SollwertRelativPercent, SollwertAbsolutCM ?? double.MinValue);
            KeineUebernahme = Math.Max(KeineUebernahmeRelativPercent, KeineUebernahmeAbsolutCM ?? double.MinValue);
            MaxVerguetung = Math.Min(MaxVerguetungRelativPercent, MaxVerguetungAbsolutCM ?? double.MaxValue);

            lblSollwertRelativ.Text = SollwertRelativ.ToString("F1");
            lblSollwertAbsolut.Text = SollwertAbsolut.HasValue ? SollwertAbsolut.Value.ToString("F2") : "-";
            lblKeineUebernahmeRelativ.Text = KeineUebernahmeRelativ.ToString("F1");
            lblKeineUebernahmeAbsolut.Text = KeineUebernahmeAbsolut.HasValue ? KeineUebernahmeAbsolut.Value.ToString("F2") : "-";
            lblMaxVerguetungRelativ.Text = MaxVerguetungRelativ.ToString("F1");
            lblMaxVerguetungAbsolut.Text = MaxVerguetungAbsolut.HasValue ? MaxVerguetungAbsolut.Value.ToString("F2") : "-";
            lblAbzugsfaktor.Text = Abzugsfaktor.ToString("F4") + (AbzugsfaktorDivisor ? " / SD" : "");

            lblSollwert.Text = "≥ " + Sollwert.ToString("F2");
            lblKeineUebernahme.Text = "< " + KeineUebernahme.ToString("F2");
            lblMaxVerguetung.Text = "≤ " + MaxVerguetung.ToString("F2");
            lblAbzugsfaktorGrenzwert.Text = AbzugsfaktorGrenzwert.ToString("F4");
        }
    }
}
