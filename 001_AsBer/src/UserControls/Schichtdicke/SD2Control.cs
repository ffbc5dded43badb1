using AsBer.Helpers;
using AsBerData.Models;
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using ZenmeVia.Helpers;

namespace AsBer.UserControls.Schichtdicke
{
    /// <summary>
    /// Middle block of "Eingabe Daten": per drill core the layer bond, the void content and the
    /// capped sum of the layer deductions.
    /// </summary>
    public partial class SD2Control : UserControl
    {
        /// <summary>
        /// Raised when a bond or void deduction changes.
        /// </summary>
        public event EventHandler AbzugChanged;

        public SD2Control()
        {
            InitializeComponent();
            sdSchichtverbundInputControl.AbzugChanged += Child_AbzugChanged;
            sdHohlraumgehaltInputControl.AbzugChanged += Child_AbzugChanged;
        }

        private void Child_AbzugChanged(object sender, EventArgs e)
        {
            AbzugChanged?.Invoke(this, new EventArgs());
        }

        public double Einheitspreis
        {
            set
            {
                sdSchichtverbundInputControl.EinheitsPreis = value;
                sdHohlraumgehaltInputControl.EinheitsPreis = value;
                sdQualitaetsabzuegeControl.Einheitspreis = value;
            }
        }

        /// <summary>
        /// Cap of the layer deductions in percent.
        /// </summary>
        public double MaximalAbzugSchicht
        {
            get => sdQualitaetsabzuegeControl.MaxAbzug;
            set => sdQualitaetsabzuegeControl.MaxAbzug = value;
        }

        public AsBer.MGA.HerkunftWerte HohlraumgehaltHerkunftWerte
        {
            set => sdHohlraumgehaltInputControl.ErstpruefungValues = value;
        }

        public AsBer.MGA.HerkunftWerte SchichtverbundHerkunftWerte
        {
            set => sdSchichtverbundInputControl.ErstpruefungValues = value;
        }

        internal void SetAbzugSums()
        {
            sdQualitaetsabzuegeControl.SetAbzugSums();
        }

        /// <summary>
        /// Also locks the control, so its on/off box cannot switch the check back on.
        /// </summary>
        internal void DisableSchichtverbund()
        {
            sdSchichtverbundInputControl.IsEnabled = false;
            sdSchichtverbundInputControl.Enabled = false;
        }

        internal void DisableHohlraumgehalt()
        {
            sdHohlraumgehaltInputControl.IsEnabled = false;
            sdHohlraumgehaltInputControl.Enabled = false;
        }

        /// <summary>
        /// A surface course ("MA") has no void check; the form disables it through
        /// DisableHohlraumgehalt as well.
        /// </summary>
        internal void LoadData(SchichtModel sm, bool isDeckschicht, string schutzschichtTitel)
        {
            foreach (var bk in sm.LstBohrkerne.OrderBy(x => x.Bezeichnung, new NaturalStringComparer()))
            {
                tlpBohrkern.RowStyles.Add(new RowStyle(SizeType.Absolute, 30));
                tlpBohrkern.RowCount++;
                tlpBohrkern.Controls.Add(Utils.GetLabel(bk.Bezeichnung ?? "", ContentAlignment.MiddleCenter), 0, tlpBohrkern.RowCount - 1);
            }

            sdSchichtverbundInputControl.LoadData(sm, schutzschichtTitel);
            sdHohlraumgehaltInputControl.LoadData(sm);
            sdQualitaetsabzuegeControl.LoadData(sm);

            if (isDeckschicht)
                DisableHohlraumgehalt();
        }

        internal void SaveData(SchichtModel sm)
        {
            sdSchichtverbundInputControl.SaveData();
            sdHohlraumgehaltInputControl.SaveData();
        }
    }
}
