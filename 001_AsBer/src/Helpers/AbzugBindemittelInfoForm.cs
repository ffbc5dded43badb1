using AsBer.MGA;

namespace AsBer.Helpers
{
    /// <summary>
    /// Explains a stepped deduction (binder content, PSV): the factor F of the step is a
    /// percentage of the lot price, A × EP × F / 100.
    /// </summary>
    public class AbzugBindemittelInfoForm : AbzugInfoForm
    {
        public AbzugBindemittelInfoForm(LEAbzugInfoData info) : base(info)
        {
        }

        protected override void SetRows(LEAbzugInfoData info)
        {
            AddRow("Prüflosfläche A", info.Prueflosflaeche.ToString("N2") + " m²");
            AddRow("Einheitspreis EP", info.Einheitspreis.ToString("C2"));
            AddRow("Abzug der Stufe F", info.Abzugsfaktor.ToString("0.##' %'"));
            AddRow("Berechnung", "Abzug = A × EP × F / 100");
        }
    }
}
