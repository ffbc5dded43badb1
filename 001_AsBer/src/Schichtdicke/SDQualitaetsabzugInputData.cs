/*
 * Binds one numbered custom quality-deduction row, an amount editor and a description box, to SM.
 * Abzug reads and writes the editor directly, and SaveData appends a new QualitaetsabzugModel to
 * SM.LstCustomQualitaetsabzug.
 */
using AsBerData.Models;
using System;
using Telerik.WinControls.UI;
using ZenmeVia;

namespace AsBer.Schichtdicke
{
    public class SDQualitaetsabzugInputData : IDisposable
    {
        public SchichtModel SM { get; internal set; }

        public RadSpinEditorEnhanced SpinEditorAbzug { get; set; }

        public RadTextBoxControl TextBoxBeschreibung { get; set; }

        public double Abzug
        {
            get
            {
                return (double)SpinEditorAbzug.Value;
            }
            set
            {
                // There is no backing field, since the editor holds the value, so setting Abzug
                // before SpinEditorAbzug is assigned throws a NullReferenceException.
                SpinEditorAbzug.Value = (decimal)value;
            }
        }

        public int Nummer { get; }

        public SDQualitaetsabzugInputData(int _nummer)
        {
            Nummer = _nummer;
        }

        internal void SaveData()
        {
            var ql = new QualitaetsabzugModel()
            {
                Abzug = (double)SpinEditorAbzug.Value,
                Beschreibung = TextBoxBeschreibung.Text,
                Nummer = Nummer
            };

            // Each call appends a further entry; nothing is replaced.
            SM.LstCustomQualitaetsabzug.Add(ql);
        }

        public void Dispose()
        {
            SpinEditorAbzug.Dispose();
            TextBoxBeschreibung.Dispose();
        }
    }
}
