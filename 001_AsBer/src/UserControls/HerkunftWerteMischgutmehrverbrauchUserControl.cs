/*
 * Shows a maximum RVS value and an optional contract value typed into a spin editor, and derives
 * the governing value (Sollwert): the typed value if present, otherwise the RVS value. Call
 * SetRVSData before LoadData, because LoadData's fallback reads the stored RVS value. SaveData
 * writes only the typed value back to the SchichtModel.
 */
using AsBerData.Models;
using System;
using System.Windows.Forms;

namespace AsBer.UserControls
{
    public partial class HerkunftWerteMischgutmehrverbrauchUserControl : UserControl
    {
        /// <summary>
        /// Raised after each spin-editor change, but only once LoadData has attached the handler.
        /// </summary>
        public event EventHandler HerkunftWerteChanged;

        private double dblSollwertRVS;
        public double SollwertRVS
        {
            get { return dblSollwertRVS; }
            set {
                dblSollwertRVS = value;
                lblSollwertRVS.Text = dblSollwertRVS.ToString("F1");
            }
        }

        private double dblSollwert;
        public double Sollwert
        {
            get { return dblSollwert; }
            set
            {
                dblSollwert = value;
                lblSollwert.Text = dblSollwert.ToString("F1");
            }
        }

        /// <summary>
        /// Same value as Sollwert, the governing value.
        /// </summary>
        public double ErstpruefungValues
        {
            get
            {
                return dblSollwert;
            }
        }

        public HerkunftWerteMischgutmehrverbrauchUserControl()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Leaves the editor with a lower bound of 0 and no value, so it shows empty.
        /// </summary>
        internal void SetSENullValues()
        {
            seSollwert.Minimum = 0;
            seSollwert.Value = 0;
            seSollwert.NullableValue = null;
        }

        internal void SetRVSData( double sollWert )
        {
            SollwertRVS = sollWert;
            Sollwert = sollWert;
        }

        internal void LoadData( double? sollwert )
        {
            if ( sollwert.HasValue )
            {
                seSollwert.NullableValue = Convert.ToDecimal( sollwert.Value );
                Sollwert = sollwert.Value;
            }
            else
            {
                seSollwert.NullableValue = null;
                Sollwert = dblSollwertRVS;
            }

            // Attached after the value is set, so loading itself does not raise
            // HerkunftWerteChanged.
            SetEventHandler();
        }

        private void SetEventHandler()
        {
            seSollwert.ValueChanged += SeSollwert_ValueChanged;
        }

        /// <summary>
        /// Stores the typed value, not the fallback. With RVS 3.0 and an empty editor, Sollwert is
        /// 3.0 but MischgutMehrverbrauch becomes null.
        /// </summary>
        internal void SaveData( SchichtModel sm )
        {
            if ( seSollwert.NullableValue.HasValue )
            {
                sm.MischgutMehrverbrauch = Convert.ToDouble( seSollwert.NullableValue.Value );
            }
            else
            {
                sm.MischgutMehrverbrauch = null;
            }
        }

        private void SeSollwert_ValueChanged( object sender, EventArgs e )
        {
            if ( seSollwert.NullableValue.HasValue )
            {
                Sollwert = Convert.ToDouble( seSollwert.NullableValue.Value );
            }
            else
            {
                // An empty editor falls back to the RVS value.
                Sollwert = dblSollwertRVS;
            }

            HerkunftWerteChanged?.Invoke( this, new EventArgs() );
        }
    }
}
