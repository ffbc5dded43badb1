using AsBer.Helpers;
using AsBer.MGA;
using AsBerData.Models;
using System;
using System.Drawing;
using System.Windows.Forms;

namespace AsBer.UserControls
{
  /// <summary>
  /// Second part of a type test's analyses: rutting, PSV and calcium hydroxide, and the capped sum
  /// of each analysis's mix deductions.
  /// </summary>
  public partial class LE2Control : UserControl
  {
    private bool blnKalkHydratVisible = true;

    public double Einheitspreis
    {
      set
      {
        spurbildungControl.EinheitsPreis = value;
        psvControl.EinheitsPreis = value;
        kalkhydratControl.EinheitsPreis = value;
        leQualitaetsabzuegeControl.Einheitspreis = value;
      }
    }

    /// <summary>
    /// Calcium hydroxide applies only where the contract sets a share; hidden, it is neither
    /// loaded nor saved.
    /// </summary>
    public bool KalkHydratVisible
    {
      set
      {
        blnKalkHydratVisible = value;
        kalkhydratControl.Visible = value;
      }
    }

    /// <summary>
    /// The cap in percent of area times unit price.
    /// </summary>
    public double MaximalAbzugMischgut
    {
      get => leQualitaetsabzuegeControl.MaxAbzug;
      set => leQualitaetsabzuegeControl.MaxAbzug = value;
    }

    public HerkunftWerte SpurbildungHerkunftWerte { set => spurbildungControl.ErstpruefungValues = value; }
    public HerkunftWerte PSVHerkunftWerte { set => psvControl.ErstpruefungValues = value; }
    public HerkunftWerte KalkhydratHerkunftWerte { set => kalkhydratControl.ErstpruefungValues = value; }

    public LE2Control()
    {
      InitializeComponent();
    }

    private void Child_AbzugChanged(object sender, EventArgs e)
    {
      SetAbzugSums();
    }

    internal void SetAbzugSums()
    {
      leQualitaetsabzuegeControl.SetAbzugSums();
    }

    internal void LoadData(LeistungserklaerungModel le)
    {
      lblHeader.Text = Utils.GetTyppruefungBezeichnung(le);

      // The first seven rows are the fixed header rows from the designer.
      while (tlpMGA.RowCount > 7)
        tlpMGA.DeleteRow(tlpMGA.RowCount - 1);

      foreach (LeistungserklaerungMGAModel mga in le.LstMischgutanalysen)
      {
        tlpMGA.RowStyles.Add(new RowStyle(SizeType.Absolute, 30));
        tlpMGA.RowCount++;
        tlpMGA.Controls.Add(Utils.GetLabel(LE1Control.GetMGABezeichnung(mga)), 0, tlpMGA.RowCount - 1);
        tlpMGA.Controls.Add(Utils.GetLabel(mga.Prueflosflaeche.ToString("N2"), ContentAlignment.MiddleRight), 1, tlpMGA.RowCount - 1);
      }

      spurbildungControl.LoadData(le, AsphaltEigenschaftTyp.Spurbildung);
      psvControl.LoadData(le, AsphaltEigenschaftTyp.PSV);
      if (blnKalkHydratVisible)
        kalkhydratControl.LoadData(le, AsphaltEigenschaftTyp.Kalkhydrat);
      leQualitaetsabzuegeControl.LoadData(le);
    }

    internal void SaveData(LeistungserklaerungModel le)
    {
      spurbildungControl.SaveData(le, AsphaltEigenschaftTyp.Spurbildung);
      psvControl.SaveData(le, AsphaltEigenschaftTyp.PSV);
      if (blnKalkHydratVisible)
        kalkhydratControl.SaveData(le, AsphaltEigenschaftTyp.Kalkhydrat);
    }
  }
}
