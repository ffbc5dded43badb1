/*
 * Plain holder pairing BK with four display labels and a RaumdichteMW value; it has no logic, so
 * filling the labels is left to its users.
 */
using AsBerData.Models;
using Telerik.WinControls.UI;

namespace AsBer.Schichtdicke
{
    public class SDMischgutverbrauchData
    {
        public BohrkernModel BK { get; internal set; }

        public RadLabel LblEIst { get; set; }

        public RadLabel LblESoll { get; set; }

        public RadLabel LblVerbrauchTonnen { get; set; }

        public RadLabel LblVerbrauchM2 { get; set; }

        public double RaumdichteMW { get; internal set; }
    }
}
