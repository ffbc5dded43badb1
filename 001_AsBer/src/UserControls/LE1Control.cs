using AsBer.Helpers;
using AsBer.MGA;
using AsBerData.Models;
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using ZenmeVia;

namespace AsBer.UserControls
{
  /// <summary>
  /// First part of a type test's analyses: the analyses with their bulk density, then binder
  /// content and the three sieve passings, one row per analysis in every column.
  /// </summary>
  public partial class LE1Control : UserControl
  {
    private readonly List<LERaumdichteData> lstRaumdichte = new List<LERaumdichteData>();

    /// <summary>
    /// Raised whenever one of the four properties recalculates a deduction.
    /// </summary>
    public event EventHandler AbzugChanged;

    /// <summary>
    /// Takes effect on the next recalculation of each column.
    /// </summary>
    public double Einheitspreis
    {
      set
      {
        bindemittelControl.EinheitsPreis = value;
        durchgang0063Control.EinheitsPreis = value;
        durchgang2Control.EinheitsPreis = value;
        durchgangGrobsiebControl.EinheitsPreis = value;
      }
    }

    public HerkunftWerte BindemittelHerkunftWerte { set => bindemittelControl.ErstpruefungValues = value; }
    public HerkunftWerte Durchgang0063HerkunftWerte { set => durchgang0063Control.ErstpruefungValues = value; }
    public HerkunftWerte Durchgang2HerkunftWerte { set => durchgang2Control.ErstpruefungValues = value; }
    public HerkunftWerte DurchgangGrobsiebHerkunftWerte { set => durchgangGrobsiebControl.ErstpruefungValues = value; }

    public LE1Control()
    {
      InitializeComponent();
    }

    private void Child_AbzugChanged(object sender, EventArgs e)
    {
      AbzugChanged?.Invoke(this, new EventArgs());
    }

    /// <summary>
    /// Builds one row per analysis in the list order the property columns use, so the rows line
    /// up, and binds each bulk density editor to its analysis.
    /// </summary>
    internal void LoadData(LeistungserklaerungModel le)
    {
      lblHeader.Text = Utils.GetTyppruefungBezeichnung(le);

      // The first seven rows are the fixed header rows from the designer.
      while (tlpMGA.RowCount > 7)
        tlpMGA.DeleteRow(tlpMGA.RowCount - 1);
      lstRaumdichte.Clear();

      foreach (LeistungserklaerungMGAModel mga in le.LstMischgutanalysen)
      {
        tlpMGA.RowStyles.Add(new RowStyle(SizeType.Absolute, 30));
        tlpMGA.RowCount++;
        tlpMGA.Controls.Add(Utils.GetLabel(GetMGABezeichnung(mga)), 0, tlpMGA.RowCount - 1);
        tlpMGA.Controls.Add(Utils.GetLabel(mga.Prueflosflaeche.ToString("N2"), ContentAlignment.MiddleRight), 1, tlpMGA.RowCount - 1);
        RadSpinEditorEnhanced seRaumdichte = Utils.GetSpinEditor(0, 5000, 0, 60);
        seRaumdichte.Value = (decimal)mga.Raumdichte;
        tlpMGA.Controls.Add(seRaumdichte, 2, tlpMGA.RowCount - 1);
        lstRaumdichte.Add(new LERaumdichteData() { MGA = mga, SpinEditorRaumdichte = seRaumdichte });
      }

      bindemittelControl.LoadData(le, AsphaltEigenschaftTyp.Bindemittelgehalt);
      durchgang0063Control.LoadData(le, AsphaltEigenschaftTyp.Siebdurchgang0063);
      durchgang2Control.LoadData(le, AsphaltEigenschaftTyp.Siebdurchgang2);
      durchgangGrobsiebControl.LoadData(le, AsphaltEigenschaftTyp.SiebdurchgangGrobsieb);
    }

    internal void SaveData(LeistungserklaerungModel le)
    {
      bindemittelControl.SaveData(le, AsphaltEigenschaftTyp.Bindemittelgehalt);
      durchgang0063Control.SaveData(le, AsphaltEigenschaftTyp.Siebdurchgang0063);
      durchgang2Control.SaveData(le, AsphaltEigenschaftTyp.Siebdurchgang2);
      durchgangGrobsiebControl.SaveData(le, AsphaltEigenschaftTyp.SiebdurchgangGrobsieb);

      foreach (LERaumdichteData d in lstRaumdichte)
        d.SaveData();
    }

    /// <summary>
    /// The analysis's own name if it has one, otherwise "PR" and its number.
    /// </summary>
    internal static string GetMGABezeichnung(LeistungserklaerungMGAModel mga)
    {
      return string.IsNullOrEmpty(mga.Bezeichnung) ? "PR " + mga.Nummer : mga.Bezeichnung;
    }
  }
}
