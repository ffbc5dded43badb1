/*
 * SaveData copies the bulk-density spin editor's value into the MGA model's Raumdichte.
 */
using AsBerData.Models;
using ZenmeVia;

namespace AsBer.MGA
{
    public class LERaumdichteData
    {
        public LeistungserklaerungMGAModel MGA { get; internal set; }
        public RadSpinEditorEnhanced SpinEditorRaumdichte { get; set; }

        internal void SaveData()
        {
            MGA.Raumdichte = (double)SpinEditorRaumdichte.Value;
        }
    }
}
