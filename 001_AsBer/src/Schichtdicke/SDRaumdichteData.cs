/*
 * Keeps a BohrkernModel in step with a Raumdichte spin editor: each value change writes Raumdichte
 * into BK, recomputes Verdichtungsgrad against RaumdichteMW and raises RaumdichteChanged.
 */
using AsBerData.Models;
using System;
using Telerik.WinControls.UI;
using ZenmeVia;

namespace AsBer.Schichtdicke
{
    public class SDRaumdichteData
    {
        // ***** P U B L I C *****

        public BohrkernModel BK { get; internal set; }
        public RadSpinEditorEnhanced SpinEditorRaumdichte { get; set; }
        public RadLabel LblRaumdichteMW  { get; set; }
        public double RaumdichteMW { get; set; }


        public event EventHandler RaumdichteChanged;

        public SDRaumdichteData(BohrkernModel _bk,double _meanRD, RadSpinEditorEnhanced _seRaumdichte)
        {
            BK = _bk;
            RaumdichteMW = _meanRD;
            SpinEditorRaumdichte = _seRaumdichte;
            SpinEditorRaumdichte.ValueChanged += SpinEditorRaumdichte_ValueChanged;
            // Runs the handler once so BK matches the editor's starting value; no subscriber
            // exists yet, so nothing is notified.
            SpinEditorRaumdichte_ValueChanged(null, null);
        }
        
        // ***** P R I V A T E *****

        private void SpinEditorRaumdichte_ValueChanged(object sender, EventArgs e)
        {
            BK.Raumdichte = Convert.ToDouble(SpinEditorRaumdichte.Value);
            // RaumdichteMW is first rounded to a whole number, e.g. 2345.6 becomes 2346, so 2300
            // gives 2300/2346*100 = 98.04, stored as 98.
            BK.Verdichtungsgrad = Math.Round(BK.Raumdichte.Value / Math.Round(RaumdichteMW,0,MidpointRounding.AwayFromZero) * 100,0,MidpointRounding.AwayFromZero);
            RaumdichteChanged?.Invoke(this, new EventArgs());
        }
    }
}
