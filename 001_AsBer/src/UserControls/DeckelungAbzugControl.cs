using AsBerData.Models;
using System;
using System.Windows.Forms;

namespace AsBer.UserControls
{
    /// <summary>
    /// One capped value: the RVS value, the contract value ("Werte gemäß Bauvertrag") and the
    /// value in force. An empty editor means the RVS value applies.
    /// </summary>
    public partial class DeckelungAbzugControl : UserControl
    {
        public event EventHandler AbzugChanged;

        private int intDecimalPlaces = 1;

        private double dblAbzugRVS;
        public double AbzugRVS
        {
            get { return dblAbzugRVS; }
            set
            {
                dblAbzugRVS = value;
                lblAbzugRVS.Text = dblAbzugRVS.ToString("F" + intDecimalPlaces);
            }
        }

        private double dblAbzug;
        /// <summary>
        /// The value in force: the contract entry if set, otherwise the RVS value.
        /// </summary>
        public double Abzug
        {
            get { return dblAbzug; }
            set
            {
                dblAbzug = value;
                lblAbzug.Text = dblAbzug.ToString("F" + intDecimalPlaces);
            }
        }

        public string Header { get => lblHeader.Text; set => lblHeader.Text = value; }

        public string AbzugHeader { set => lblAbzugHeader.Text = value; }

        public string Einheit { set => lblAbzugHeader.Text = "Max. Abzug [" + value + "]"; }

        public int DecimalPlaces
        {
            set
            {
                intDecimalPlaces = value;
                seAbzug.DecimalPlaces = value;
                AbzugRVS = dblAbzugRVS;
                Abzug = dblAbzug;
            }
        }

        public decimal Increment { set => seAbzug.Increment = value; }

        public DeckelungAbzugControl()
        {
            InitializeComponent();
        }

        internal void SetSENullValues()
        {
            seAbzug.Minimum = 0;
            seAbzug.Value = 0;
            seAbzug.NullableValue = null;
        }

        internal void SetRVSData(double abzug)
        {
            AbzugRVS = abzug;
            Abzug = abzug;
        }

        /// <summary>
        /// The cap of the mix deductions of one type test. Pass true only once, as in the limit
        /// panels: each call with true subscribes the handler again.
        /// </summary>
        internal void LoadData(LeistungserklaerungModel le, bool setEventHandler = true)
        {
            LoadData(le.MaxMischgutAbzug, setEventHandler);
        }

        /// <summary>
        /// The cap of the layer deductions.
        /// </summary>
        internal void LoadData(SchichtModel sm)
        {
            LoadData(sm.MaxMischgutAbzug, true);
        }

        /// <summary>
        /// Here the flag chooses the field, not the handler: true is the limit of the total layer
        /// thickness in cm, false the cap of all deductions of the project in %.
        /// </summary>
        internal void LoadData(BauprojektModel bm, bool gesamtschichtdicke)
        {
            LoadData(gesamtschichtdicke ? bm.MaxAbweichungGesamtschichtdicke : bm.MaxGesamtAbzug, true);
        }

        /// <summary>
        /// Call after SetRVSData, since an empty editor falls back to the RVS value.
        /// </summary>
        private void LoadData(double? abzug, bool setEventHandler)
        {
            seAbzug.NullableValue = abzug.HasValue ? Convert.ToDecimal(abzug.Value) : null;
            Abzug = abzug ?? dblAbzugRVS;

            // Subscribed only after the editor is filled, so the first load raises no AbzugChanged.
            if (setEventHandler)
                seAbzug.ValueChanged += SeAbzug_ValueChanged;
        }

        internal void SaveData(LeistungserklaerungModel le)
        {
            le.MaxMischgutAbzug = EditorValue;
        }

        internal void SaveData(SchichtModel sm)
        {
            sm.MaxMischgutAbzug = EditorValue;
        }

        internal void SaveData(BauprojektModel bm, bool gesamtschichtdicke)
        {
            if (gesamtschichtdicke)
                bm.MaxAbweichungGesamtschichtdicke = EditorValue;
            else
                bm.MaxGesamtAbzug = EditorValue;
        }

        /// <summary>
        /// An empty editor saves null, not the RVS fallback shown in lblAbzug.
        /// </summary>
        private double? EditorValue => seAbzug.NullableValue.HasValue ? Convert.ToDouble(seAbzug.NullableValue.Value) : null;

        private void SeAbzug_ValueChanged(object sender, EventArgs e)
        {
            Abzug = EditorValue ?? dblAbzugRVS;
            AbzugChanged?.Invoke(this, new EventArgs());
        }
    }
}
