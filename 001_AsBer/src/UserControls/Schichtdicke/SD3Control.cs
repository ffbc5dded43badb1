using AsBerData.Models;
using System.Windows.Forms;

namespace AsBer.UserControls.Schichtdicke
{
    /// <summary>
    /// Lower block of "Eingabe Daten": the evenness exceedances of the layer.
    /// </summary>
    public partial class SD3Control : UserControl
    {
        public SD3Control()
        {
            InitializeComponent();
        }

        public double Einheitspreis
        {
            set => sdEbenheitInputControl.Einheitspreis = value;
        }

        public AsBer.MGA.HerkunftWerte EbenheitHerkunftWerte
        {
            set => sdEbenheitInputControl.HerkunftWerte = value;
        }

        internal void LoadData(SchichtModel sm)
        {
            sdEbenheitInputControl.LoadData(sm);
        }

        /// <summary>
        /// The count of exceedances decides whether their contract limits count as a deviation
        /// from the RVS (SchichtModel.AbweichungRVS).
        /// </summary>
        internal void SaveData()
        {
            sdEbenheitInputControl.SaveData();
            sdEbenheitInputControl.SM.AnzahlEbenheit = sdEbenheitInputControl.SM.LstEbenheit.Count;
        }
    }
}
