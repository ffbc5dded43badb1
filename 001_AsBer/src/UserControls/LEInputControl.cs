/*
 * Evaluates one asphalt property (the property is chosen by the AsphaltEigenschaftTyp passed to
 * LoadData) for a list of test lots and computes a deduction or a "k.Ü." result for each lot. Two
 * spin editors hold the initial-test range (von/bis); ErstpruefungValues supplies the tolerances
 * and factors. SetBBAP and SetKeineUebernahme turn these into two nested bands: a target band and
 * a wider deduction band. LoadData adds one table row per LeistungserklaerungMGAModel. CalcAbzug
 * classifies each row's IST value against the bands, writes the deduction and the no-acceptance
 * flag into that model, refreshes the total and raises AbzugChanged. SaveData writes the range and
 * the enabled flag back.
 */
using AsBer.Helpers;
using AsBer.MGA;
using AsBerData.Models;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using ZenmeVia;

namespace AsBer.UserControls
{
  public partial class LEInputControl : UserControl
  {
    /// <summary>
    /// Reflects the header check box. The setter calls SetEnabledOrDisabled explicitly, so the
    /// editors and rows are refreshed even when the assigned value equals the current one and no
    /// CheckStateChanged event would fire.
    /// </summary>
    [Category("Appearance"),
     Description("Enables or disables the control."),
     Browsable(true),
     EditorBrowsable(EditorBrowsableState.Always)
    ]
    public bool IsEnabled
    {
      get => cbMain.Checked;
      set
      {
        cbMain.Checked = value;
        SetEnabledOrDisabled();
      }
    }
    /// <summary>
    /// The setter puts the text and a second line "IST" into the header label through the label's
    /// HTML-like markup. The getter returns only the stored text.
    /// </summary>
    [Category("Appearance"),
     Description("The header text control."),
     Browsable(true),
     EditorBrowsable(EditorBrowsableState.Always)
    ]
    public string Header
    {
      get => strHeader;
      set
      {
        strHeader = value;
        lblHeader.Text = "<html>" + strHeader + "<br />IST</html>";
      }
    }
    /// <summary>
    /// Puts the same text on both column headers, with "IST" on the second line of one and "SOLL"
    /// on the second line of the other.
    /// </summary>
    [Category("Appearance"),
     Description("The header for SOLL and IST."),
     Browsable(true),
     EditorBrowsable(EditorBrowsableState.Always)
    ]
    public string HeaderSollIst
    {
      get => strHeaderSollIst;
      set
      {
        strHeaderSollIst = value;
        lblIST.Text = "<html>" + strHeaderSollIst + "<br />IST</html>";
        lblSOLL.Text = "<html>" + strHeaderSollIst + "<br />SOLL</html>";
      }
    }
    /// <summary>
    /// The stored value sets the rounding precision of the band limits in SetBBAP and
    /// SetKeineUebernahme, the format of the limit labels, and the precision of the IST editors
    /// that LoadData creates. Rows that already exist keep their old precision, so set this before
    /// LoadData.
    /// </summary>
    public int DecimalPlaces
    {
      private get => intDecimalPlaces;
      set
      {
        intDecimalPlaces = value;
        seEPVon.DecimalPlaces = intDecimalPlaces;
        seEPBis.DecimalPlaces = intDecimalPlaces;
      }
    }
    /// <summary>
    /// Reads from seEPVon and sets both range editors. Each IST editor copies seEPVon's increment
    /// when LoadData creates it, so a later change does not reach rows that already exist.
    /// </summary>
    public decimal SpinEditorIncrement { private get => seEPVon.Increment; set => seEPVon.Increment = seEPBis.Increment = value; }
    /// <summary>
    /// Write-only. Copies the band tolerances and the deduction factors, recomputes both bands,
    /// then recalculates every row. The bands must be set first because CalcAbzug reads them.
    /// </summary>
    public HerkunftWerte ErstpruefungValues
    {
      set 
      {
        dblSollwertUnterGrenze = value.SollwertUnterGrenze;
        dblSollwertOberGrenze = value.SollwertOberGrenze;
        dblKeineUebernahmeUnterGrenze = value.KeineUebernahmeUnterGrenze;
        dblKeineUebernahmeOberGrenze = value.KeineUebernahmeOberGrenze;
        abzugsFaktor1 = value.Abzugsfaktor1;
        abzugsFaktor2 = value.Abzugsfaktor2;
        abzugsFaktor3 = value.Abzugsfaktor3;
        abzugsFaktorMin = value.MindestAbzugfaktor;

        SetBBAP();
        SetKeineUebernahme();

        foreach (LEInputData d in lstData)
          CalcAbzug(d);
      }
    }
    /// <summary>
    /// Used in every deduction formula in CalcAbzug. Setting it does not recalculate anything, so
    /// the value must be in place before a recalculation is triggered.
    /// </summary>
    public double EinheitsPreis { get; internal set; }

    private string strHeader;
    private string strHeaderSollIst;
    private int intDecimalPlaces;
    /// <summary>
    /// The tolerances taken from ErstpruefungValues. They are subtracted from von or added to bis
    /// to form the bands.
    /// </summary>
    private double dblSollwertUnterGrenze;
    private double dblSollwertOberGrenze;
    private double dblKeineUebernahmeUnterGrenze;
    private double dblKeineUebernahmeOberGrenze;
    /// <summary>
    /// The derived band limits, all inclusive. The target band runs from dblSollwertMin to
    /// dblSollwertMax. Values outside it but inside dblKeineUebernahmeMin to dblKeineUebernahmeMax
    /// get a deduction. Anything else is "k.Ü.".
    /// </summary>
    private double dblSollwertMin;
    private double dblSollwertMax;
    private double dblKeineUebernahmeMin;
    private double dblKeineUebernahmeMax;

    /// <summary>
    /// One entry per lot row. Each entry holds the row's controls and its MGA model. LoadData
    /// rebuilds the list, and every recalculation loop walks it.
    /// </summary>
    private List<LEInputData> lstData = new List<LEInputData>();
    /// <summary>
    /// Factors 1–3 feed the Bindemittelgehalt step table. Factor 1 alone is the multiplier for the
    /// sieve types. abzugsFaktorMin sets the Grobsieb minimum deduction as a percentage of area ×
    /// price.
    /// </summary>
    private double? abzugsFaktor1 = 0;
    private double? abzugsFaktor2 = 0;
    private double? abzugsFaktor3 = 0;  
    private double? abzugsFaktorMin = 0;  

    /// <summary>
    /// Raised once per CalcAbzug call that gets past its enabled check, and once per
    /// SetEnabledOrDisabled. A bulk recalculation over n enabled rows therefore raises it at least
    /// n times.
    /// </summary>
    public event EventHandler AbzugChanged;

    /// <summary>
    /// The handlers are attached after InitializeComponent, so the designer's initial values do not
    /// trigger band or deduction calculations.
    /// </summary>
    public LEInputControl()
    {
      this.InitializeComponent();

      this.seEPVon.ValueChanged += Erstpruefung_ValuesChanged;
      this.seEPBis.ValueChanged += Erstpruefung_ValuesChanged;
      this.cbMain.CheckStateChanged += CbMain_CheckStateChanged;
    }

    private void CbMain_CheckStateChanged(object sender, EventArgs e)
    {
      SetEnabledOrDisabled();
    }

    /// <summary>
    /// Enables or disables both range editors and the enabled flag of every row. When enabled, it
    /// recalculates each row. When disabled, it only resets the total label; the deductions already
    /// written to the MGA models are left as they are.
    /// </summary>
    private void SetEnabledOrDisabled()
    {
      seEPVon.Enabled = cbMain.Checked;
      seEPBis.Enabled = cbMain.Checked;
      foreach (LEInputData d in lstData)
        d.IsEnabled = cbMain.Checked;

      if (cbMain.Checked)
      {
        foreach (LEInputData d in lstData)
          CalcAbzug(d);
      }
      else
      {
        this.lblSummeAbzuege.Text = "Summe Abzüge: - ";
      }

      AbzugChanged?.Invoke(this, new EventArgs());
    }

    /// <summary>
    /// Derives the target band from the editor range. For example, with von 4.6, bis 5.0, both
    /// tolerances 0.3 and 1 decimal place, the band is 4.3 to 5.3. Rounding to intDecimalPlaces
    /// removes binary residue such as 4.29999…, so an IST value typed as the limit still counts as
    /// inside. The limits are also copied to every row's min/max labels.
    /// </summary>
    private void SetBBAP()
    {
      dblSollwertMin = Math.Round((double)this.seEPVon.Value - dblSollwertUnterGrenze, intDecimalPlaces, MidpointRounding.AwayFromZero);
      dblSollwertMax = Math.Round((double)this.seEPBis.Value + dblSollwertOberGrenze, intDecimalPlaces, MidpointRounding.AwayFromZero);
      this.lblBBAPVon.Text = $"≥ {dblSollwertMin.ToString($"F{intDecimalPlaces}")}";
      this.lblBBAPBis.Text = $"≤ {dblSollwertMax.ToString($"F{intDecimalPlaces}")}";

      foreach (LEInputData d in lstData)
      {
        d.LblSollMinLabel.Text = $"≥ {dblSollwertMin.ToString($"F{intDecimalPlaces}")}";
        d.LblSollMaxLabel.Text = $"≤ {dblSollwertMax.ToString($"F{intDecimalPlaces}")}";
      }
    }

    /// <summary>
    /// Derives the deduction band the same way but with the no-acceptance tolerances. The labels
    /// show the exclusive side: below von minus tolerance, or above bis plus tolerance, means
    /// "k.Ü.".
    /// </summary>
    private void SetKeineUebernahme()
    {
      dblKeineUebernahmeMin = Math.Round((double)this.seEPVon.Value - dblKeineUebernahmeUnterGrenze, intDecimalPlaces, MidpointRounding.AwayFromZero);
      dblKeineUebernahmeMax = Math.Round((double)this.seEPBis.Value + dblKeineUebernahmeOberGrenze, intDecimalPlaces, MidpointRounding.AwayFromZero);
      this.lblKeineUebernahmeVon.Text = "<" + dblKeineUebernahmeMin.ToString($"F{intDecimalPlaces}");
      this.lblKeineUebernahmeBis.Text = ">" + dblKeineUebernahmeMax.ToString($"F{intDecimalPlaces}");
    }

    /// <summary>
    /// Runs when von or bis changes. It uses the tolerances stored at that moment, which are all
    /// zero until ErstpruefungValues is first assigned.
    /// </summary>
    private void Erstpruefung_ValuesChanged(object sender, EventArgs e)
    {
      SetBBAP();
      SetKeineUebernahme();

      foreach (LEInputData d in lstData)
        CalcAbzug(d);
    }

    /// <summary>
    /// Assigning the range editors here raises ValueChanged. That recomputes the bands and
    /// recalculates the rows still in lstData from a previous load, before those rows are discarded
    /// below.
    /// </summary>
    internal void LoadData(LeistungserklaerungModel le, AsphaltEigenschaftTyp mgaTyp)
    {
      switch (mgaTyp)
      {
        case AsphaltEigenschaftTyp.Bindemittelgehalt:
          this.seEPVon.Value = (decimal)le.BindemittelgehaltCustomSollwert.ErstpruefungVon;
          this.seEPBis.Value = (decimal)le.BindemittelgehaltCustomSollwert.ErstpruefungBis;
          break;
        case AsphaltEigenschaftTyp.Siebdurchgang0063:
          this.seEPVon.Value = (decimal)le.Siebdurchgang0063CustomSollwert.ErstpruefungVon;
          this.seEPBis.Value = (decimal)le.Siebdurchgang0063CustomSollwert.ErstpruefungBis;
          break;
        case AsphaltEigenschaftTyp.Siebdurchgang2:
          this.seEPVon.Value = (decimal)le.Siebdurchgang2CustomSollwert.ErstpruefungVon;
          this.seEPBis.Value = (decimal)le.Siebdurchgang2CustomSollwert.ErstpruefungBis;
          break;
        case AsphaltEigenschaftTyp.SiebdurchgangGrobsieb:
          this.seEPVon.Value = (decimal)le.SiebdurchgangGrobsiebCustomSollwert.ErstpruefungVon;
          this.seEPBis.Value = (decimal)le.SiebdurchgangGrobsiebCustomSollwert.ErstpruefungBis;
          break;
        default:
          break;
      }

      // Rows 0–6 are the fixed designer rows; every row after them belongs to a previous load and
      // is removed.
      while (tlpMain.RowCount > 7)
        tlpMain.DeleteRow(tlpMain.RowCount - 1);

      // The old row controls are disposed explicitly after their rows are removed.
      foreach (LEInputData d in lstData)
      {
        d.LblAbzug.Dispose();
        d.LblSollMinLabel.Dispose();
        d.LblSollMaxLabel.Dispose();
        d.SpinEditorIstWert.Dispose();
      }

      lstData.Clear();

      foreach (LeistungserklaerungMGAModel mga in le.LstMischgutanalysen)
      {
        // Each lot adds a 30-pixel row. The row index used below is RowCount − 1, so RowCount must
        // be incremented first.
        this.tlpMain.RowStyles.Add(new RowStyle(SizeType.Absolute, 30));
        tlpMain.RowCount++;
        // Every IST editor gets maxValue 100 and the control's current decimal places.
        RadSpinEditorEnhanced seEPIst = Utils.GetSpinEditor(intDecimalPlaces, maxValue: 100);
        seEPIst.Increment = seEPVon.Increment;
        var lblSollMin = Utils.GetLabel(string.Empty, ContentAlignment.MiddleCenter);
        var lblSollMax = Utils.GetLabel(string.Empty, ContentAlignment.MiddleCenter);
        var lblAbzug = Utils.GetLabel(string.Empty, ContentAlignment.MiddleRight);          
        // The handler is attached before the value is set. SpinEditorIstWert_ValueChanged skips
        // this first event because Tag is still null, so no deduction is computed before the row's
        // data object exists.
        seEPIst.ValueChanged += SpinEditorIstWert_ValueChanged;

        switch (mgaTyp)
        {
          case AsphaltEigenschaftTyp.Bindemittelgehalt:
            // A lot with no measured value for the selected property starts at 0, which is then
            // evaluated like any other value.
            seEPIst.Value = mga.Bindemittelgehalt.HasValue ? (decimal)mga.Bindemittelgehalt.Value : 0;
            break;
          case AsphaltEigenschaftTyp.Siebdurchgang0063:
            seEPIst.Value = mga.Siebdurchgang0063.HasValue ? (decimal)mga.Siebdurchgang0063.Value : 0;
            break;
          case AsphaltEigenschaftTyp.Siebdurchgang2:
            seEPIst.Value = mga.Siebdurchgang2.HasValue ? (decimal)mga.Siebdurchgang2.Value : 0;
            break;
          case AsphaltEigenschaftTyp.SiebdurchgangGrobsieb:
            seEPIst.Value = mga.SiebdurchgangGrobsieb.HasValue ? (decimal)mga.SiebdurchgangGrobsieb.Value : 0;
            break;
          default:
            break;
        }

        this.tlpMain.Controls.Add(seEPIst, 0, tlpMain.RowCount - 1);
        this.tlpMain.Controls.Add(lblSollMin, 1, tlpMain.RowCount - 1);
        this.tlpMain.Controls.Add(lblSollMax, 2, tlpMain.RowCount - 1);
        this.tlpMain.Controls.Add(lblAbzug, 3, tlpMain.RowCount - 1);

        LEInputData data = new LEInputData()
        {
          LblAbzug = lblAbzug,
          LblSollMinLabel = lblSollMin,
          LblSollMaxLabel = lblSollMax,
          SpinEditorIstWert = seEPIst,
          MGA = mga,
          MgaTyp = mgaTyp          
        };

        // The Tag links the editor back to its row data, so the shared ValueChanged handler can
        // find which row to recalculate.
        seEPIst.Tag = data;
        lstData.Add(data);
      }

      // This runs once after all lots are added, so the enabled flag from le is applied even when
      // there are no lots. The assignment recalculates every row through SetEnabledOrDisabled.
      switch (mgaTyp)
      {
        case AsphaltEigenschaftTyp.Bindemittelgehalt:
          IsEnabled = le.BindemittelgehaltEnabled;
          break;
        case AsphaltEigenschaftTyp.Siebdurchgang0063:
          IsEnabled = le.Siebdurchgang0063Enabled;
          break;
        case AsphaltEigenschaftTyp.Siebdurchgang2:
          IsEnabled = le.Siebdurchgang2Enabled;
          break;
        case AsphaltEigenschaftTyp.SiebdurchgangGrobsieb:
          IsEnabled = le.SiebdurchgangGrobsiebEnabled;
          break;
        default:
          break;
      }
    }

    /// <summary>
    /// Shared by all IST editors. It recalculates only the row whose data is stored in the editor's
    /// Tag.
    /// </summary>
    private void SpinEditorIstWert_ValueChanged(object sender, EventArgs e)
    {
      RadSpinEditorEnhanced seIst = (RadSpinEditorEnhanced)sender;
      if (seIst.Tag != null)
        CalcAbzug((LEInputData)seIst.Tag);
    }

    /// <summary>
    /// Classifies one IST value and updates that row. Inside the target band there is no deduction.
    /// Inside the deduction band the type-specific formula is used. Outside both bands the result
    /// is "k.Ü.", with a null deduction and the no-acceptance flag set. Rows whose data is disabled
    /// are skipped entirely, keeping their previous results.
    /// </summary>
    private void CalcAbzug(LEInputData data)
    {
      if (!data.IsEnabled)
        return;

      // The editor colour is set from the same three bands before any branch runs, so even a row
      // that ends in a Bindemittelgehalt "k.Ü." gets a colour first.
      SetSEColor(data.SpinEditorIstWert);
      double dblIST = (double)data.SpinEditorIstWert.Value;
      // The target-band test comes first and the deduction band contains it, so a value in both
      // counts as OK.
      if (dblIST >= dblSollwertMin && dblIST <= dblSollwertMax)
      {
        switch (data.MgaTyp)
        {
          case AsphaltEigenschaftTyp.Bindemittelgehalt:
            data.MGA.AbzugBindemittelgehalt = 0;
            data.MGA.KeineUebernahmeBindemittelgehalt = false;
            break;
          case AsphaltEigenschaftTyp.Siebdurchgang0063:
            data.MGA.AbzugSiebdurchgang0063 = 0;
            data.MGA.KeineUebernahmeSiebdurchgang0063 = false;
            break;
          case AsphaltEigenschaftTyp.Siebdurchgang2:
            data.MGA.AbzugSiebdurchgang2 = 0;
            data.MGA.KeineUebernahmeSiebdurchgang2 = false;
            break;
          case AsphaltEigenschaftTyp.SiebdurchgangGrobsieb:
            data.MGA.AbzugSiebdurchgangGrobsieb = 0;
            data.MGA.KeineUebernahmeSiebdurchgangGrobsieb = false;
            break;
          default:
            break;
        }

        data.LblAbzug.Text = "-";
        data.LblAbzug.ForeColor = SystemColors.ControlText;
        data.LblAbzug.BackColor = Color.White;
        data.LblAbzug.Cursor = Cursors.Default;
        data.AbzugInfo = null;
      }
      else if (dblIST >= dblKeineUebernahmeMin && dblIST <= dblKeineUebernahmeMax)
      {
        double abzug = 0;
        double diff_P = 0;
        switch (data.MgaTyp)
        {
          case AsphaltEigenschaftTyp.Bindemittelgehalt:
            // Only one side can be exceeded here, so diff_P is the positive distance to the
            // violated target limit. For example, IST 5.5 against a maximum of 5.3 gives 0.2.
            if (dblIST < dblSollwertMin)
              diff_P = dblSollwertMin - dblIST;
            else
              diff_P = dblIST - dblSollwertMax;

            double abzFaktor = 0;
            // The distance is rounded to one decimal and picks a step factor: 0.1 uses factor 1,
            // 0.2 uses factor 2, and 0.3 uses factor 3 (or 0 if factor 3 is null). Any other
            // distance, or a zero factor, leaves abzFaktor 0 and makes the result "k.Ü." even
            // though the value lies inside the deduction band. Factors 1 and 2 must have values
            // here, or .Value throws.
            switch (Math.Round(diff_P, 1, MidpointRounding.AwayFromZero))
            {
              case 0.1:
                abzFaktor = abzugsFaktor1.Value;
                break;
              case 0.2:
                abzFaktor = abzugsFaktor2.Value;
                break;
              case 0.3:
                abzFaktor = abzugsFaktor3.HasValue ? abzugsFaktor3.Value : 0;
                break;
              default:
                break;
            };

            if (abzFaktor == 0)
            {
              data.MGA.AbzugBindemittelgehalt = null;
              data.MGA.KeineUebernahmeBindemittelgehalt = true;
              data.LblAbzug.Text = "<html><b>k.Ü.!</b></html>";
              data.LblAbzug.ForeColor = SystemColors.ControlText;
              data.LblAbzug.BackColor = Utils.ColorlKeineUebernahme;
              data.SpinEditorIstWert.BackColor = Utils.ColorlKeineUebernahme;
              data.AbzugInfo = null;
              // This path returns early, so it runs SetAbzugLabel, SetSumAbzuege and AbzugChanged
              // itself.
              data.SetAbzugLabel();
              SetSumAbzuege();
              AbzugChanged?.Invoke(this, new EventArgs());
              return;
            }
            else
            {
              // A percentage of the lot's value. For example, 1000 m² × 10 × (5 / 100) = 500. That
              // amount is then multiplied by Utils.DblAbzugsNegativeFactor before it is stored.
              abzug = data.MGA.Prueflosflaeche * EinheitsPreis * (abzFaktor / 100);
              abzug *= Utils.DblAbzugsNegativeFactor;
              data.MGA.AbzugBindemittelgehalt = abzug;
              data.AbzugInfo = new LEAbzugInfoData()
              {
                Abzug = abzug,
                Abzugsfaktor = abzFaktor,
                Einheitspreis = EinheitsPreis,
                Prueflosflaeche = data.MGA.Prueflosflaeche,
                Typ = data.MgaTyp
              };
              data.MGA.KeineUebernahmeBindemittelgehalt = false;
            }
            break;
          case AsphaltEigenschaftTyp.Siebdurchgang0063:
            if (dblIST < dblSollwertMin)
              diff_P = dblSollwertMin - dblIST;
            else
              diff_P = dblIST - dblSollwertMax;

            // A quadratic penalty. For example, diff_P 0.5 gives 0.25 after rounding to three
            // decimals; with 1000 m², price 10 and factor 1 of 2, that is 5000, before the
            // negative factor is applied.
            abzug = Math.Round(Math.Pow(diff_P, 2), 3, MidpointRounding.AwayFromZero) * data.MGA.Prueflosflaeche * EinheitsPreis * abzugsFaktor1.Value;
            abzug *= Utils.DblAbzugsNegativeFactor;
            data.MGA.AbzugSiebdurchgang0063 = abzug;
            data.AbzugInfo = new LEAbzugInfoData()
            {
              Abzug = abzug,
              Abzugsfaktor = abzugsFaktor1.Value,
              Diff_P = diff_P,
              Einheitspreis = EinheitsPreis,
              Prueflosflaeche = data.MGA.Prueflosflaeche,
              Typ = data.MgaTyp
            };
            data.MGA.KeineUebernahmeSiebdurchgang0063 = false;
            break;
          case AsphaltEigenschaftTyp.Siebdurchgang2:
            if (dblIST < dblSollwertMin)
              diff_P = dblSollwertMin - dblIST;
            else
              diff_P = dblIST - dblSollwertMax;

            abzug = Math.Round(Math.Pow(diff_P, 2), 3, MidpointRounding.AwayFromZero) * data.MGA.Prueflosflaeche * EinheitsPreis * abzugsFaktor1.Value;
            abzug *= Utils.DblAbzugsNegativeFactor;
            data.MGA.AbzugSiebdurchgang2 = abzug;
            data.AbzugInfo = new LEAbzugInfoData()
            {
              Abzug = abzug,
              Abzugsfaktor = abzugsFaktor1.Value,
              Diff_P = diff_P,
              Einheitspreis = EinheitsPreis,
              Prueflosflaeche = data.MGA.Prueflosflaeche,
              Typ = data.MgaTyp
            };
            data.MGA.KeineUebernahmeSiebdurchgang2 = false;
            break;
          case AsphaltEigenschaftTyp.SiebdurchgangGrobsieb:
            if (dblIST < dblSollwertMin)
              diff_P = dblSollwertMin - dblIST;
            else
              diff_P = dblIST - dblSollwertMax;

            // The Grobsieb deduction uses the same quadratic formula but never falls below
            // abzugMin, the minimum percentage of area × price. The comparison is made before the
            // sign factor is applied, so both values are still unsigned.
            double abzugMin = data.MGA.Prueflosflaeche * EinheitsPreis * (abzugsFaktorMin.Value / 100);
            abzug = Math.Round(Math.Pow(diff_P, 2), 3, MidpointRounding.AwayFromZero) * data.MGA.Prueflosflaeche * EinheitsPreis * abzugsFaktor1.Value;
            if (abzug < abzugMin)
              abzug = abzugMin;
            
            abzug *= Utils.DblAbzugsNegativeFactor;
            data.MGA.AbzugSiebdurchgangGrobsieb = abzug;
            data.AbzugInfo = new LEAbzugInfoData()
            {
              Abzug = abzug,
              Abzugsfaktor = abzugsFaktor1.Value,
              Diff_P = diff_P,
              Einheitspreis = EinheitsPreis,
              MindestAbzug = abzugsFaktorMin.Value,
              Prueflosflaeche = data.MGA.Prueflosflaeche,
              Typ = data.MgaTyp
            };
            data.MGA.KeineUebernahmeSiebdurchgangGrobsieb = false;
            break;
          default:
            break;
        }

        // Formatted as currency with two decimals using the current culture.
        data.LblAbzug.Text = $"<html><b>{abzug:C2}</b></html>";
        data.LblAbzug.ForeColor = Color.Red;
        data.LblAbzug.BackColor = Color.White;
      }
      else
      {
        switch (data.MgaTyp)
        {
          case AsphaltEigenschaftTyp.Bindemittelgehalt:
            data.MGA.AbzugBindemittelgehalt = null;
            data.MGA.KeineUebernahmeBindemittelgehalt = true;
            break;
          case AsphaltEigenschaftTyp.Siebdurchgang0063:
            data.MGA.AbzugSiebdurchgang0063 = null;
            data.MGA.KeineUebernahmeSiebdurchgang0063 = true;
            break;
          case AsphaltEigenschaftTyp.Siebdurchgang2:
            data.MGA.AbzugSiebdurchgang2 = null;
            data.MGA.KeineUebernahmeSiebdurchgang2 = true;
            break;
          case AsphaltEigenschaftTyp.SiebdurchgangGrobsieb:
            data.MGA.AbzugSiebdurchgangGrobsieb = null;
            data.MGA.KeineUebernahmeSiebdurchgangGrobsieb = true;
            break;
          default:
            break;
        }

        data.LblAbzug.Text = "<html><b>k.Ü.!</b></html>";
        data.LblAbzug.ForeColor = SystemColors.ControlText;
        data.LblAbzug.BackColor = Utils.ColorlKeineUebernahme;
        data.LblAbzug.Cursor = Cursors.Default;
        data.AbzugInfo = null;
      }

      // All branches that reach this point refresh the row label, the total and any listeners, in
      // that order, so the total already includes this row when AbzugChanged fires.
      data.SetAbzugLabel();
      SetSumAbzuege();

      AbzugChanged?.Invoke(this, new EventArgs());
    }

    /// <summary>
    /// Uses the same inclusive limits and the same order of tests as CalcAbzug, so the colour
    /// always matches the branch taken there.
    /// </summary>
    private void SetSEColor(RadSpinEditorEnhanced se)
    {
      if ((double)se.Value >= dblSollwertMin && (double)se.Value <= dblSollwertMax)
        se.BackColor = Utils.ColorOK;
      else if ((double)se.Value >= dblKeineUebernahmeMin && (double)se.Value <= dblKeineUebernahmeMax)
        se.BackColor = Utils.ColorAbzug;
      else
        se.BackColor = Utils.ColorlKeineUebernahme;
    }

    /// <summary>
    /// Sums the stored deductions of every row for its property type. "k.Ü." rows have null
    /// deductions and add 0, so a list with only OK or "k.Ü." rows shows a dash rather than an
    /// amount.
    /// </summary>
    private void SetSumAbzuege()
    {
      double summe = 0;
      foreach (LEInputData d in lstData)
      {
        switch (d.MgaTyp)
        {
          case AsphaltEigenschaftTyp.Bindemittelgehalt:
            summe += d.MGA.AbzugBindemittelgehalt.HasValue ? d.MGA.AbzugBindemittelgehalt.Value : 0;
            break;
          case AsphaltEigenschaftTyp.Siebdurchgang0063:
            summe += d.MGA.AbzugSiebdurchgang0063.HasValue ? d.MGA.AbzugSiebdurchgang0063.Value : 0;
            break;
          case AsphaltEigenschaftTyp.Siebdurchgang2:
            summe += d.MGA.AbzugSiebdurchgang2.HasValue ? d.MGA.AbzugSiebdurchgang2.Value : 0;
            break;
          case AsphaltEigenschaftTyp.SiebdurchgangGrobsieb:
            summe += d.MGA.AbzugSiebdurchgangGrobsieb.HasValue ? d.MGA.AbzugSiebdurchgangGrobsieb.Value : 0;
            break;
          default:
            break;
        }
      }

      if (summe == 0)
        lblSummeAbzuege.Text = "Summe Abzüge: - ";
      else
        lblSummeAbzuege.Text = $"Summe Abzüge: {summe:C2}";
    }

    /// <summary>
    /// Writes the range editors (converted from decimal to double) and the enabled flag into the
    /// property's custom target-value block. It then lets each row store its own data.
    /// </summary>
    internal void SaveData(LeistungserklaerungModel le, AsphaltEigenschaftTyp mgaTyp)
    {
      switch (mgaTyp)
      {
        case AsphaltEigenschaftTyp.Bindemittelgehalt:
          le.BindemittelgehaltCustomSollwert.ErstpruefungVon = (double)seEPVon.Value;
          le.BindemittelgehaltCustomSollwert.ErstpruefungBis = (double)seEPBis.Value;
          le.BindemittelgehaltEnabled = this.IsEnabled;
          break;
        case AsphaltEigenschaftTyp.Siebdurchgang0063:
          le.Siebdurchgang0063CustomSollwert.ErstpruefungVon = (double)seEPVon.Value;
          le.Siebdurchgang0063CustomSollwert.ErstpruefungBis = (double)seEPBis.Value;
          le.Siebdurchgang0063Enabled = this.IsEnabled;
          break;
        case AsphaltEigenschaftTyp.Siebdurchgang2:
          le.Siebdurchgang2CustomSollwert.ErstpruefungVon = (double)seEPVon.Value;
          le.Siebdurchgang2CustomSollwert.ErstpruefungBis = (double)seEPBis.Value;
          le.Siebdurchgang2Enabled = this.IsEnabled;
          break;
        case AsphaltEigenschaftTyp.SiebdurchgangGrobsieb:
          le.SiebdurchgangGrobsiebCustomSollwert.ErstpruefungVon = (double)seEPVon.Value;
          le.SiebdurchgangGrobsiebCustomSollwert.ErstpruefungBis = (double)seEPBis.Value;
          le.SiebdurchgangGrobsiebEnabled = this.IsEnabled;
          break;
        default:
          break;
      }

      foreach (LEInputData d in lstData)
        d.SaveData();
    }
  }
}
