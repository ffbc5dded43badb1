/*
 * Plain holder for the figures behind one property's deduction, handed to the info dialogs that
 * LEInputData opens. MindestAbzug starts null when no minimum is given.
 */
using AsBer.Helpers;
using AsBerData;
using AsBerData.Models;

namespace AsBer.MGA
{
    public class LEAbzugInfoData
    {
        public double Abzug { get; set; }
        public double Prueflosflaeche { get; set; }
        public double Einheitspreis { get; set; }
        public double Abzugsfaktor { get; set; }
        public AsphaltEigenschaftTyp Typ { get; set; }
        public double? MindestAbzug { get; set; }
        public double Diff_P { get; set; }

        public LEAbzugInfoData()
        {
            MindestAbzug = null;
        }
    }
}
