/*
 * Edits one SchichtModel through a WinForms/Telerik user control, with lookup lists read from
 * AsBerDB. One constructor starts a new model from a number, the other loads an existing model
 * into the controls. Choosing a Typ refilters the dependent dropdowns and rebuilds the
 * Mischgutbezeichnung text. After construction, edits clear the model's ...OK flags so that later
 * steps know to redo their work. In tonne billing, the tonne inputs derive the thickness and the
 * price per m². SaveData copies the control state back into the model, and the parent overview is
 * told whenever this control becomes selected.
 */
using AsBerData.GeneratedModels;
using AsBerData.Models;
using System;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using Telerik.WinControls.UI.Data;

namespace AsBer.UserControls
{
    public class SchichtControl : UserControl
    {
        /// <summary>
        /// Stays false while the constructors fill the controls, and briefly inside
        /// NumberBohrkernChanged, so that value-changed events raised by code do not clear the
        /// model's ...OK flags. Only user edits made after construction reset them.
        /// </summary>
        private bool bCallEventHandlerForPropertyOK = false;
        private readonly AsBerDB asberDB;
        /// <summary>
        /// Receives SchichtSelectionChanged(this) each time rbSelection becomes checked.
        /// </summary>
        private readonly SchichtOverviewControl parent;
        private SchichtModel sm;
        private bool bSAMISchicht;
        /// <summary>
        /// Reads the radio button live, not the model, so it reflects unsaved UI state.
        /// </summary>
        public bool AbrechnungNachTonnen { get { return rbTonnen.IsChecked; } }
        /// <summary>
        /// The setter is only called from SetTypFilter. True clears and disables Groesstkorn,
        /// Bindemittel, Gesteinsklasse and Vorspritzmittel. False selects the first entry of the
        /// three mix lists and re-enables all four, but leaves the Vorspritzmittel selection as it
        /// is.
        /// </summary>
        public bool SAMISchicht
        {
            get { return bSAMISchicht; }
            private set
            {
                bSAMISchicht = value;
                if (bSAMISchicht)
                {
                    ddlGroesstkorn.SelectedItem = null;
                    ddlGroesstkorn.Enabled = false;
                    ddlBindemittel.SelectedItem = null;
                    ddlBindemittel.Enabled = false;
                    ddlGesteinsklasse.SelectedItem = null;
                    ddlGesteinsklasse.Enabled = false;

                    ddlVorspritzmittel.SelectedItem = null;
                    ddlVorspritzmittel.Enabled = false;
                }
                else
                {
                    ddlGroesstkorn.SelectedIndex = 0;
                    ddlGroesstkorn.Enabled = true;
                    ddlBindemittel.SelectedIndex = 0;
                    ddlBindemittel.Enabled = true;
                    ddlGesteinsklasse.SelectedIndex = 0;
                    ddlGesteinsklasse.Enabled = true;
                    ddlVorspritzmittel.Enabled = true;
                }
            }
        }
        /// <summary>
        /// Replacing the model through this setter does not refresh any control.
        /// </summary>
        public SchichtModel Model { get => sm; set => sm = value; }
        public int SchichtNummer
        {
            get => sm.Nummer;
            // Also refreshes the selection button caption from the model's SchichtName, so sm must
            // already be set.
            set
            {
                sm.Nummer = value;
                rbSelection.Text = sm.SchichtName;
            }
        }
        public bool Selected { get => rbSelection.IsChecked; set => rbSelection.IsChecked = value; }

        /// <summary>
        /// Set false by SetTypFilter while it rebinds the dependent lists, so SetMischgutName skips
        /// the half-filled state that those rebinds trigger.
        /// </summary>
        private bool bCallEventHandler = true;
        private readonly Color selectedBackColor = Color.LightYellow;
        private readonly Color deselectedBackColor = Color.White;

        /// <summary>
        /// Only builds the controls; asberDB, parent and sm stay null.
        /// </summary>
        public SchichtControl()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Creates a fresh SchichtModel for the given number.
        /// </summary>
        public SchichtControl(AsBerDB _asberDB, int nummer, SchichtOverviewControl _parent, bool setSelected)
        {
            InitializeComponent();

            asberDB = _asberDB;
            parent = _parent;

            sm = new SchichtModel(nummer);

            SchichtNummer = nummer;
            // The handler is attached before IsChecked is set, so a control created as selected
            // notifies the parent immediately.
            rbSelection.CheckStateChanged += RbSelection_CheckStateChanged;
            rbSelection.IsChecked = setSelected;

            // SetupBinding selects Typ index 0 before it attaches handlers, so that first
            // selection raises no event.
            SetupBinding(bSetupEventHandler: true);

            // Called by hand because setting IsChecked raises no event if the state did not
            // change, which leaves colours and enabling unapplied. The Typ handler is also called
            // by hand to fill the dependent lists and the name for the first Typ.
            RbSelection_CheckStateChanged(null, null);
            DdlTyp_SelectedIndexChanged(null, null);

            SetToolTips();

            // From here on, edits invalidate the model's ...OK flags.
            bCallEventHandlerForPropertyOK = true;
        }

        /// <summary>
        /// Binds the lists without handlers, so restoring stored values triggers no cascades.
        /// Handlers are attached only after every control holds the model's values.
        /// </summary>
        public SchichtControl(AsBerDB _asberDB, SchichtModel _sm, SchichtOverviewControl _parent)
        {
            InitializeComponent();
            asberDB = _asberDB;
            sm = _sm;
            parent = _parent;

            SchichtNummer = sm.Nummer;

            SetupBinding(bSetupEventHandler: false);

            // Single throws unless exactly one Typ matches the stored MischgutTypID; the same
            // holds for the lookups below.
            var typ = asberDB.SchichtMischgutTyp.Single(x => x.IdSchichtMischguttyp == sm.MischgutTypID);
            ddlTyp.SelectedValue = typ;
            // Must run before the next check, because it is what sets SAMISchicht and fills the
            // Groesstkorn, Bindemittel and Gesteinsklasse lists to select from.
            DdlTyp_SelectedIndexChanged(null, null);
            if (!SAMISchicht)
            {
                ddlGroesstkorn.SelectedValue = typ.SchichtMischgutTypGroesstkorn.Single(x => x.Groesstkorn == sm.Groesstkorn);
                ddlBindemittel.SelectedValue = asberDB.SchichtBindemittelSorte.Single(x => x.IdSchichtBindemittelsorte == sm.BindemittelSorteID);
                ddlGesteinsklasse.SelectedValue = asberDB.SchichtGesteinsklasse.Single(x => x.IdSchichtGesteinsklasse == sm.GesteinsklasseID);
            }
            // Empty stored strings leave the controls at the unselected state set by SetupBinding.
            if (!string.IsNullOrEmpty(sm.Zusatz))
            {
                ddlZusatz.Text = sm.Zusatz;
            }
            if (!string.IsNullOrEmpty(sm.Mischgutbezeichnung))
            {
                tbMischgutBezeichnung.Text = sm.Mischgutbezeichnung;
            }

            if (!string.IsNullOrEmpty(sm.SpezielleAnforderungen))
            {
                ddlSpezielleAnforderung.Text = sm.SpezielleAnforderungen;
            }

            seSolldicke.Value = (decimal)sm.Solldicke;
            seFlaecheM2.Value = (decimal)sm.Flaeche;
            seEinheitspreisProM2.Value = sm.Einheitspreis;

            // -1 means no Vorspritzmittel, the same marker SaveData writes.
            if (-1 != sm.VorspritzmittelBitumenArtID)
            {
                ddlVorspritzmittel.SelectedValue = asberDB.Bitumenart.Single(x => x.IdBitumenart == sm.VorspritzmittelBitumenArtID);
            }

            seBohrkerne.Value = sm.BohrkernAnzahl;
            seLE.Value = sm.LeistungsErklaerungAnzahl;

            if (!string.IsNullOrEmpty(sm.Anmerkung))
            {
                tbAnmerkung.Text = sm.Anmerkung;
            }

            // A stored 0 leaves the nullable editor empty, so the generated name has no KA part.
            if (sm.AnteilKA > 0)
                seAnteilKA.Value = sm.AnteilKA;

            rbTonnen.IsChecked = sm.AbrechnungNachTonnen;
            seEinbauTonnen.Value = (decimal)sm.EinbauTonnen;
            // Both area editors get the same Flaeche, because their handlers keep the two values
            // mirrored.
            seFlaecheTonnen.Value = (decimal)sm.Flaeche;
            seEinheitspreisProTonne.Value = sm.EinheitspreisTonnen;
            seMWRaumdichte.Value = (decimal)sm.MWRaumdichteBKEinbauTonnen;

            rbSelection.CheckStateChanged += RbSelection_CheckStateChanged;

            // Attached only now, so none of the assignments above fired a handler.
            SetupEventHandler();
            SetToolTips();

            // Again called by hand because no events fired during loading. In tonne mode,
            // RbM2_CheckStateChanged runs CalcTonnenToM2, which overwrites seSolldicke and
            // seEinheitspreisProM2 from the tonne inputs. The flags stay untouched because the
            // guard is still false.
            RbSelection_CheckStateChanged(null, null);
            RbM2_CheckStateChanged(null, null);

            bCallEventHandlerForPropertyOK = true;
        }

        /// <summary>
        /// Each header label shows its text as a tooltip on demand.
        /// </summary>
        private void SetToolTips()
        {
            SetLabelTooltip(lblVorspritzmittelHeader, "Vorspritzmittel zur darunterliegenden Schicht");
            SetLabelTooltip(lblSolldickeHeader, "Solldicke laut Vertrag");
            SetLabelTooltip(lblFlaecheHeader, "Summe der einzelnen Prüflosflächen");
            SetLabelTooltip(lblEinheitspreisHeader, "Einheitspreis netto");
        }

        /// <summary>
        /// The text is stored on LabelElement.Tag, which is the object the handler reads back.
        /// </summary>
        private void SetLabelTooltip(Telerik.WinControls.UI.RadLabel lbl, string txt)
        {
            lbl.ToolTipTextNeeded += Control_ToolTipTextNeeded;
            lbl.LabelElement.Tag = txt;

        }

        /// <summary>
        /// Casts the sender to RadLabelElement, so it works only for the label elements registered
        /// in SetLabelTooltip.
        /// </summary>
        private void Control_ToolTipTextNeeded(object sender, Telerik.WinControls.ToolTipTextNeededEventArgs e)
        {
            Telerik.WinControls.UI.RadLabelElement control = (Telerik.WinControls.UI.RadLabelElement)sender;
            if (control.Tag != null)
                e.ToolTipText = control.Tag.ToString();
        }

        /// <summary>
        /// Paints the selected or deselected colour and enables the editing panels only while
        /// selected. The parent is notified on becoming checked, not on becoming unchecked.
        /// </summary>
        private void RbSelection_CheckStateChanged(object sender, EventArgs e)
        {
            if (rbSelection.IsChecked)
            {
                rbSelection.BackColor = selectedBackColor;
                tlpTop.BackColor = selectedBackColor;
                tlpBottom.BackColor = selectedBackColor;
                flpVorspritzmittel.BackColor = selectedBackColor;
                parent.SchichtSelectionChanged(this);
            }
            else
            {
                rbSelection.BackColor = deselectedBackColor;
                tlpTop.BackColor = deselectedBackColor;
                tlpBottom.BackColor = deselectedBackColor;
                flpVorspritzmittel.BackColor = deselectedBackColor;
            }
            tlpBottom.Enabled = rbSelection.IsChecked;
            tlpTop.Enabled = rbSelection.IsChecked;
        }
        /// <summary>
        /// Materialises each lookup list with ToList. The Typ list is ordered by Sortfield and gets
        /// index 0; the optional lists start with no selection (-1). The Typ-dependent lists are
        /// filled by SetTypFilter, not here.
        /// </summary>
        private void SetupBinding(bool bSetupEventHandler)
        {
            ddlTyp.DataSource = asberDB.SchichtMischgutTyp.OrderBy(x => x.Sortfield).ToList();
            ddlTyp.DisplayMember = "Mischguttyp";
            // SetTypFilter, SetMischgutName and SaveData cast ddlTyp.SelectedItem, so a Typ must
            // always be selected.
            ddlTyp.SelectedIndex = 0;

            ddlZusatz.DataSource = asberDB.SchichtZusatzSorte.OrderBy(x => x.Zusatzsorte).ToList();
            ddlZusatz.DisplayMember = "Zusatzsorte";
            ddlZusatz.SelectedIndex = -1;

            ddlSpezielleAnforderung.DataSource = asberDB.SchichtSpezialAnforderung.ToList();
            ddlSpezielleAnforderung.DisplayMember = "SpezialAnforderung";
            ddlSpezielleAnforderung.SelectedIndex = -1;

            ddlVorspritzmittel.DataSource = asberDB.Bitumenart.ToList();
            ddlVorspritzmittel.DisplayMember = "Bezeichnung";
            ddlVorspritzmittel.SelectedIndex = -1;

            if (bSetupEventHandler) SetupEventHandler();
        }

        /// <summary>
        /// Every call adds another subscription, so each instance calls it exactly once: the first
        /// constructor does so through SetupBinding, the second directly.
        /// </summary>
        private void SetupEventHandler()
        {
            ddlTyp.SelectedIndexChanged += DdlTyp_SelectedIndexChanged;
            ddlGroesstkorn.SelectedIndexChanged += SetMischgutNameOn_SelectedIndexChanged;
            ddlBindemittel.SelectedIndexChanged += SetMischgutNameOn_SelectedIndexChanged;
            ddlGesteinsklasse.SelectedIndexChanged += SetMischgutNameOn_SelectedIndexChanged;
            ddlZusatz.TextChanged += DdlZusatz_TextChanged;
            seAnteilKA.NullableValueChanged += SeAnteilKA_NullableValueChanged;
            seSolldicke.ValueChanged += SeSolldicke_ValueChanged;
            seFlaecheM2.ValueChanged += LEProperty_Changed;
            seBohrkerne.ValueChanged += LEProperty_Changed;
            seLE.ValueChanged += LEProperty_Changed;

            // seAnteilKA is wired twice: NullableValueChanged rebuilds the name and ValueChanged
            // clears the flags.
            seAnteilKA.ValueChanged += SchichtProperty_Changed;
            seEinheitspreisProM2.ValueChanged += SchichtProperty_Changed;
            ddlVorspritzmittel.SelectedIndexChanged += SchichtProperty_Changed;
            rbM2.CheckStateChanged += RbM2_CheckStateChanged;
            seFlaecheM2.ValueChanged += SeFlaecheM2_ValueChanged;
            seFlaecheTonnen.ValueChanged += SeFlaecheTonnen_ValueChanged;
            seEinbauTonnen.ValueChanged += SeEinbauTonnen_ValueChanged;
            seEinheitspreisProTonne.ValueChanged += SeEinheitspreisProTonne_ValueChanged;
            seMWRaumdichte.ValueChanged += SeMWRaumdichte_ValueChanged;
        }

        private void SeMWRaumdichte_ValueChanged(object sender, EventArgs e)
        {
            CalcTonnenToM2();
        }

        private void SeEinheitspreisProTonne_ValueChanged(object sender, EventArgs e)
        {
            CalcTonnenToM2();
        }

        private void SeEinbauTonnen_ValueChanged(object sender, EventArgs e)
        {
            CalcTonnenToM2();
        }

        /// <summary>
        /// Copies the area into seFlaecheM2, whose own handlers then clear the LE flags and echo
        /// the same value back here. An area typed in tonne mode therefore invalidates the same
        /// results as one typed in m² mode.
        /// </summary>
        private void SeFlaecheTonnen_ValueChanged(object sender, EventArgs e)
        {
            seFlaecheM2.Value = seFlaecheTonnen.Value;
            CalcTonnenToM2();
        }

        private void SeFlaecheM2_ValueChanged(object sender, EventArgs e)
        {
            seFlaecheTonnen.Value = seFlaecheM2.Value;
        }

        /// <summary>
        /// Only rbM2 has a handler, and the billing mode is read from rbM2.IsChecked. m² mode
        /// enables the Solldicke, area and price inputs with one decimal for the 0.5 steps. Tonne
        /// mode enables the tonne inputs and shows Solldicke with two decimals, because the value
        /// is then computed.
        /// </summary>
        private void RbM2_CheckStateChanged(object sender, EventArgs e)
        {
            if (rbM2.IsChecked)
            {
                seSolldicke.Enabled = true;
                seFlaecheM2.Enabled = true;
                seEinheitspreisProM2.Enabled = true;

                seEinbauTonnen.Enabled = false;
                seFlaecheTonnen.Enabled = false;
                seEinheitspreisProTonne.Enabled = false;
                seMWRaumdichte.Enabled = false;

                seSolldicke.DecimalPlaces = 1;
            }
            else
            {
                seSolldicke.Enabled = false;
                seFlaecheM2.Enabled = false;
                seEinheitspreisProM2.Enabled = false;

                seEinbauTonnen.Enabled = true;
                seFlaecheTonnen.Enabled = true;
                seEinheitspreisProTonne.Enabled = true;
                seMWRaumdichte.Enabled = true;

                seSolldicke.DecimalPlaces = 2;
            }
            CalcTonnenToM2();
            if (bCallEventHandlerForPropertyOK)
            {
                sm.SchichtCalculationOK = false;
            }
        }

        /// <summary>
        /// In tonne mode, derives kg/m², thickness and price per m². Example: 120 t on 1000 m² at
        /// 2400 kg/m³ and 80 €/t gives 120*1000/1000 = 120 kg/m². The thickness is 120*1000/2400/10
        /// = 5 cm, and the price is 80/1000*120 = 9.60 €/m².
        /// </summary>
        private void CalcTonnenToM2()
        {
            // This early return skips both the AbrechnungNachTonnenOK update and the
            // SchichtCalculationOK reset below.
            if (rbM2.IsChecked)
            {
                lblEinbauKgM2.Text = "-";
                lblDickeBerechnet.Text = "-";
                lblEinheitspreisM2.Text = "-";
                return;
            }

            // Guards the two divisions. A zero Einbau still passes and yields 0 for all three
            // results.
            if (seFlaecheTonnen.Value > 0 && seMWRaumdichte.Value > 0)
            {
                decimal einbauKgM2 = (seEinbauTonnen.Value * 1000) / seFlaecheTonnen.Value;
                decimal berechneteDicke = (einbauKgM2 * 1000m) / seMWRaumdichte.Value / 10m;
                decimal einheitspreisProM2 = decimal.Round((seEinheitspreisProTonne.Value / 1000m) * einbauKgM2,2, MidpointRounding.AwayFromZero);

                lblDickeBerechnet.Text = decimal.Round(berechneteDicke, 2, MidpointRounding.AwayFromZero).ToString(); ;
                lblEinbauKgM2.Text = decimal.Round(einbauKgM2, 2, MidpointRounding.AwayFromZero).ToString(); ;
                lblEinheitspreisM2.Text = einheitspreisProM2.ToString();

                // Writes the results into the disabled m² editors so SaveData stores them as
                // Solldicke and Einheitspreis. The thickness goes in unrounded, and the 0.5
                // snapping does not apply because rbM2 is unchecked.
                seSolldicke.Value = berechneteDicke;
                seEinheitspreisProM2.Value = einheitspreisProM2;
                sm.AbrechnungNachTonnenOK = true;
            }
            else
            {
                sm.AbrechnungNachTonnenOK = false;
                lblEinbauKgM2.Text = "-";
                lblDickeBerechnet.Text = "-";
                lblEinheitspreisM2.Text = "-";
            }
            if (bCallEventHandlerForPropertyOK)
            {
                sm.SchichtCalculationOK = false;
            }
        }

        /// <summary>
        /// Marks the mix and layer calculations stale, and does so only after construction.
        /// </summary>
        private void SchichtProperty_Changed(object sender, EventArgs e)
        {
            if (bCallEventHandlerForPropertyOK)
            {

                sm.MischgutCalculationOK = false;
                sm.SchichtCalculationOK = false;
            }
        }

        /// <summary>
        /// Area, Bohrkerne and LE counts additionally invalidate the LE assignment.
        /// </summary>
        private void LEProperty_Changed(object sender, EventArgs e)
        {
            if (bCallEventHandlerForPropertyOK)
            {
                sm.LEZuordnungOK = false;
                sm.MischgutCalculationOK = false;
                sm.SchichtCalculationOK = false;
            }
        }

        /// <summary>
        /// In m² mode, snaps the value to the nearest 0.5 with Math.Round's default to-even rule:
        /// 4.3/0.5 = 8.6 rounds to 9, giving 4.5. Assigning the snapped value re-enters this
        /// handler, and the remainder is then 0, so the recursion stops.
        /// </summary>
        private void SeSolldicke_ValueChanged(object sender, EventArgs e)
        {
            if (rbM2.IsChecked)
            {
                if (seSolldicke.Value % 0.5m != 0)
                {
                    seSolldicke.Value = Math.Round(seSolldicke.Value / 0.5m) * 0.5m;
                }
            }
            SchichtProperty_Changed(null, null);
        }

        private void SeAnteilKA_NullableValueChanged(object sender, EventArgs e)
        {
            SetMischgutName();
        }

        /// <summary>
        /// Zusatz edits rebuild the name but clear no OK flag.
        /// </summary>
        private void DdlZusatz_TextChanged(object sender, EventArgs e)
        {
            SetMischgutName();
        }


        private void SetMischgutNameOn_SelectedIndexChanged(object sender, PositionChangedEventArgs e)
        {
            SetMischgutName();
            SchichtProperty_Changed(null, null);
        }

        /// <summary>
        /// The filter runs first so that SAMISchicht and the dependent lists match the new Typ
        /// before the name is built from them.
        /// </summary>
        private void DdlTyp_SelectedIndexChanged(object sender, Telerik.WinControls.UI.Data.PositionChangedEventArgs e)
        {
            SetTypFilter();
            SetMischgutName();
            SchichtProperty_Changed(null, null);
        }

        /// <summary>
        /// Updates lblSorte and lblFunktion from the selected Typ. The Typ with
        /// IdSchichtMischguttyp 24 switches to SAMI mode; any other Typ rebinds Groesstkorn,
        /// Gesteinsklasse and Bindemittel to the entries linked to that Typ and selects the first
        /// of each.
        /// </summary>
        private void SetTypFilter()
        {
            // Rebinding fires SetMischgutNameOn_SelectedIndexChanged on the lists. The flag stops
            // the name rebuild there, while the flag clearing still runs.
            bCallEventHandler = false;
            var typ = (SchichtMischgutTyp)ddlTyp.SelectedItem.DataBoundItem;
            lblSorte.Text = typ.FidSchichtsorteNavigation.Bezeichnung;

            if (typ.IdSchichtMischguttyp == 24)
            {
                SAMISchicht = true;
                lblFunktion.Text = "SAMI";
            }
            else
            {
                SAMISchicht = false;
                ddlGroesstkorn.DataSource = typ.SchichtMischgutTypGroesstkorn.OrderBy(x => x.Groesstkorn);
                ddlGroesstkorn.DisplayMember = "Groesstkorn";
                ddlGroesstkorn.SelectedIndex = 0;

                if (typ.FidSchichtFunktionNavigation != null)
                {
                    lblFunktion.Text = typ.FidSchichtFunktionNavigation.Funktion;
                }
                else
                {
                    lblFunktion.Text = "";
                }
                ddlGesteinsklasse.DataSource = asberDB.SchichtGesteinsklasse.
                    Where(x => typ.SchichtMischgutTypGesteinsklasse.Select(y => y.FidSchichtGesteinsklasse).Contains(x.IdSchichtGesteinsklasse)).ToList();
                ddlGesteinsklasse.DisplayMember = "Gesteinsklasse";
                ddlGesteinsklasse.SelectedIndex = 0;

                ddlBindemittel.DataSource = asberDB.SchichtBindemittelSorte.
                    Where(x => typ.SchichtMischgutTypBindemittel.Select(y => y.FidSchichtBindemittelsorte).Contains(x.IdSchichtBindemittelsorte)).ToList();
                ddlBindemittel.DisplayMember = "Bindemittelsorte";
                ddlBindemittel.SelectedIndex = 0;
            }
            bCallEventHandler = true;
        }

        /// <summary>
        /// Overwrites any hand-typed designation. The pattern is "{Sorte} {Groesstkorn} [{Funktion}
        /// ]{Bindemittelsorte}, {Mischguttyp}, {Gesteinsklasse}[, KA{AnteilKA}][, {Zusatz}]". In
        /// SAMI mode the text is "SAMI Schicht" with an optional ", {Zusatz}".
        /// </summary>
        private void SetMischgutName()
        {
            if (!bCallEventHandler) return;


            StringBuilder sb = new StringBuilder();

            if (SAMISchicht)
            {
                sb.Append("SAMI Schicht");
                if (!string.IsNullOrEmpty(ddlZusatz.Text))
                {
                    sb.Append(", " + ddlZusatz.Text);
                }
                tbMischgutBezeichnung.Text = sb.ToString();
                return;
            }

            // These casts need a selected item in Groesstkorn, Bindemittel and Gesteinsklasse.
            // SAMI mode leaves them null, which is why it returns above.
            sb.Append(string.Format("{0} {1} ",
                lblSorte.Text,
                ((SchichtMischgutTypGroesstkorn)ddlGroesstkorn.SelectedItem.DataBoundItem).Groesstkorn));
            if (!string.IsNullOrEmpty(lblFunktion.Text))
            {
                sb.Append(lblFunktion.Text + " ");
            }
            sb.Append(((SchichtBindemittelSorte)ddlBindemittel.SelectedItem.DataBoundItem).Bindemittelsorte + ", ");
            sb.Append(((SchichtMischgutTyp)ddlTyp.SelectedItem.DataBoundItem).Mischguttyp + ", ");
            sb.Append(((SchichtGesteinsklasse)ddlGesteinsklasse.SelectedItem.DataBoundItem).Gesteinsklasse);

            // A null or zero KA is left out of the name.
            if (seAnteilKA.NullableValue.HasValue && seAnteilKA.Value > 0)
            {
                sb.Append(", KA" + seAnteilKA.Value.ToString());
            }
            if (!string.IsNullOrEmpty(ddlZusatz.Text))
            {
                sb.Append(", " + ddlZusatz.Text);
            }
            tbMischgutBezeichnung.Text = sb.ToString();
        }

        /// <summary>
        /// Clearing the selection makes SaveData store -1, and the resulting SelectedIndexChanged
        /// clears the mix and layer flags.
        /// </summary>
        private void BtnVorspritzmittelReset_Click(object sender, EventArgs e)
        {
            ddlVorspritzmittel.SelectedItem = null;
        }

        /// <summary>
        /// Copies the control state into sm and leaves the ...OK flags alone. In SAMI mode,
        /// Groesstkorn, Funktion, Bindemittel and Gesteinsklasse are skipped, so the model keeps
        /// its earlier values for them. Decimal editor values are narrowed to float where the model
        /// uses float.
        /// </summary>
        internal void SaveData()
        {
            var selectedTyp = (SchichtMischgutTyp)ddlTyp.SelectedItem.DataBoundItem;
            sm.MischgutTypID = selectedTyp.IdSchichtMischguttyp;

            if (!SAMISchicht)
            {
                SchichtMischgutTypGroesstkorn selectedGroesstkorn = (SchichtMischgutTypGroesstkorn)ddlGroesstkorn.SelectedItem.DataBoundItem;
                sm.Groesstkorn = (int)selectedGroesstkorn.Groesstkorn;
                sm.Funktion = lblFunktion.Text;

                var selectedBindemittel = (SchichtBindemittelSorte)ddlBindemittel.SelectedItem.DataBoundItem;
                sm.BindemittelSorteID = selectedBindemittel.IdSchichtBindemittelsorte;

                var selectedGesteinsklasse = (SchichtGesteinsklasse)ddlGesteinsklasse.SelectedItem.DataBoundItem;
                sm.GesteinsklasseID = selectedGesteinsklasse.IdSchichtGesteinsklasse;

            }

            sm.Zusatz = ddlZusatz.Text;
            sm.Mischgutbezeichnung = tbMischgutBezeichnung.Text;
            sm.SpezielleAnforderungen = ddlSpezielleAnforderung.Text;

            sm.Solldicke = (float)seSolldicke.Value;
            sm.Flaeche = (float)seFlaecheM2.Value;
            sm.Einheitspreis = seEinheitspreisProM2.Value;

            if (ddlVorspritzmittel.SelectedItem != null)
            {
                Bitumenart ba = (Bitumenart)ddlVorspritzmittel.SelectedItem.DataBoundItem;
                sm.VorspritzmittelBitumenArtID = ba.IdBitumenart;
            }
            else
            {
                sm.VorspritzmittelBitumenArtID = -1;
            }
            sm.BohrkernAnzahl = (int)seBohrkerne.Value;
            sm.LeistungsErklaerungAnzahl = (int)seLE.Value;

            // Trimmed, and whitespace-only text is stored as null.
            if (tbAnmerkung.Text.Trim() != string.Empty)
            {
                sm.Anmerkung = tbAnmerkung.Text.Trim();
            }
            else
            {
                sm.Anmerkung = null;
            }

            // Null or non-positive values are stored as 0, which matches the constructor's
            // AnteilKA > 0 check when loading.
            if (seAnteilKA.NullableValue.HasValue && seAnteilKA.Value > 0)
            {
                sm.AnteilKA = (int)seAnteilKA.Value;
            }
            else
            {
                sm.AnteilKA = 0;
            }

            sm.AbrechnungNachTonnen = rbTonnen.IsChecked;
            sm.EinbauTonnen = (float)seEinbauTonnen.Value;
            sm.EinheitspreisTonnen = seEinheitspreisProTonne.Value;
            sm.MWRaumdichteBKEinbauTonnen = (float)seMWRaumdichte.Value;
        }

        /// <summary>
        /// Widens the Typ popup to the widest item text measured in the list font. It adds the
        /// scrollbar width plus 10 when the items overflow the dropdown height; for example, 20
        /// items of height 20 need 20*19 = 380, which exceeds a 300 height.
        /// </summary>
        private void DdlTyp_PopupOpening(object sender, CancelEventArgs e)
        {

            Telerik.WinControls.UI.RadDropDownListElement cb = sender as Telerik.WinControls.UI.RadDropDownListElement;
            float maxWith = 0;
            for (int i = 0; i < cb.Items.Count; i++)
            {
                float tempWidth = TextRenderer.MeasureText(cb.Items[i].Text, cb.Font).Width;
                maxWith = Math.Max(maxWith, tempWidth);
            }

            if (cb.Items.Count * (cb.ItemHeight - 1) > cb.DropDownHeight)
            {
                maxWith += cb.ListElement.VScrollBar.Size.Width + 10;
            }
            cb.Popup.Width = (int)maxWith;
        }

        /// <summary>
        /// Number 3 gives "S3".
        /// </summary>
        public override string ToString()
        {
            return "S" + SchichtNummer.ToString();
        }

        /// <summary>
        /// Pulls a changed Bohrkern count from the model into the editor. The guard is off during
        /// the write, so the resulting LEProperty_Changed does not clear any flag.
        /// </summary>
        internal void NumberBohrkernChanged()
        {
            if (sm.BohrkernAnzahl != seBohrkerne.Value)
            {
                bCallEventHandlerForPropertyOK = false;
                seBohrkerne.Value = sm.BohrkernAnzahl;
                bCallEventHandlerForPropertyOK = true;
            }

        }

        private System.ComponentModel.IContainer components = null;
        private ZenmeVia.TableLayoutPanelEnhanced tlpTop;
        private ZenmeVia.RadDropDownListEnhanced ddlTyp;
        private Telerik.WinControls.UI.RadRadioButton rbSelection;
        private Telerik.WinControls.UI.RadLabel lblSorte;
        private ZenmeVia.RadDropDownListEnhanced ddlGroesstkorn;
        private Telerik.WinControls.UI.RadLabel lblFunktion;
        private ZenmeVia.RadDropDownListEnhanced ddlBindemittel;
        private ZenmeVia.RadDropDownListEnhanced ddlGesteinsklasse;
        private Telerik.WinControls.UI.RadLabel lblTypHeader;
        private Telerik.WinControls.UI.RadLabel lblSorteHeader;
        private Telerik.WinControls.UI.RadLabel lblFunktionHeader;
        private Telerik.WinControls.UI.RadLabel lblBindemittelHeader;
        private Telerik.WinControls.UI.RadLabel lblGesteinsklasseHeader;
        private Telerik.WinControls.UI.RadLabel lblGroesstkornHeader;
        private Telerik.WinControls.UI.RadLabel radLabel1;
        private Telerik.WinControls.UI.RadTextBoxControl tbMischgutBezeichnung;
        private ZenmeVia.TableLayoutPanelEnhanced tlpMain;
        private ZenmeVia.TableLayoutPanelEnhanced tlpBottom;
        private Telerik.WinControls.UI.RadLabel lblSolldickeHeader;
        private Telerik.WinControls.UI.RadLabel lblFlaecheHeader;
        private ZenmeVia.RadSpinEditorEnhanced seSolldicke;
        private Telerik.WinControls.UI.RadLabel radLabel6;
        private Telerik.WinControls.UI.RadLabel radLabel2;
        private ZenmeVia.RadDropDownListEnhanced ddlSpezielleAnforderung;
        private ZenmeVia.RadDropDownListEnhanced ddlZusatz;
        private ZenmeVia.RadSpinEditorEnhanced seFlaecheM2;
        private Telerik.WinControls.UI.RadLabel lblEinheitspreisHeader;
        private Telerik.WinControls.UI.RadLabel lblVorspritzmittelHeader;
        private Telerik.WinControls.UI.RadLabel radLabel8;
        private Telerik.WinControls.UI.RadLabel radLabel9;
        private ZenmeVia.RadDropDownListEnhanced ddlVorspritzmittel;
        private ZenmeVia.RadSpinEditorEnhanced seBohrkerne;
        private ZenmeVia.RadSpinEditorEnhanced seLE;
        private System.Windows.Forms.FlowLayoutPanel flpVorspritzmittel;
        private Telerik.WinControls.UI.RadButton btnVorspritzmittelReset;
        private ZenmeVia.RadSpinEditorEnhanced seAnteilKA;
        private Telerik.WinControls.UI.RadLabel radLabel3;
        private System.Windows.Forms.TableLayoutPanel tlpAnmerkung;
        private Telerik.WinControls.UI.RadLabel radLabel4;
        private Telerik.WinControls.UI.RadTextBoxControl tbAnmerkung;
        private ZenmeVia.RadSpinEditorEnhanced seEinheitspreisProM2;
        private Telerik.WinControls.UI.RadRadioButton rbM2;
        private Telerik.WinControls.UI.RadLabel radLabel5;
        private Telerik.WinControls.UI.RadRadioButton rbTonnen;
        private Telerik.WinControls.UI.RadLabel lblEinbauKgM2;
        private Telerik.WinControls.UI.RadLabel lblDickeBerechnet;
        private ZenmeVia.RadSpinEditorEnhanced seFlaecheTonnen;
        private Telerik.WinControls.UI.RadLabel radLabel7;
        private Telerik.WinControls.UI.RadLabel radLabel10;
        private ZenmeVia.RadSpinEditorEnhanced seEinbauTonnen;
        private ZenmeVia.RadSpinEditorEnhanced seEinheitspreisProTonne;
        private ZenmeVia.RadSpinEditorEnhanced seMWRaumdichte;
        private Telerik.WinControls.UI.RadLabel radLabel11;
        private Telerik.WinControls.UI.RadLabel radLabel12;
        private Telerik.WinControls.UI.RadLabel radLabel13;
        private Telerik.WinControls.UI.RadLabel radLabel15;
        private Telerik.WinControls.UI.RadLabel lblEinheitspreisM2;
        private System.Windows.Forms.Panel panel1;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Builds the layout: rbSelection spans both rows on the left; tlpTop holds the headers and
        /// the mix fields; tlpBottom holds Anforderungen, Vorspritzmittel, the counts, the m² row,
        /// the tonne row and the Anmerkung. rbM2 starts checked with the tonne editors disabled.
        /// The caption "S1" is replaced by the SchichtNummer setter, and only the ddlTyp
        /// PopupOpening and reset-button Click handlers are wired here.
        /// </summary>
        private void InitializeComponent()
        {
            this.lblTypHeader = new Telerik.WinControls.UI.RadLabel();
            this.lblSorteHeader = new Telerik.WinControls.UI.RadLabel();
            this.lblFunktionHeader = new Telerik.WinControls.UI.RadLabel();
            this.lblBindemittelHeader = new Telerik.WinControls.UI.RadLabel();
            this.lblGesteinsklasseHeader = new Telerik.WinControls.UI.RadLabel();
            this.tlpTop = new ZenmeVia.TableLayoutPanelEnhanced();
            this.ddlTyp = new ZenmeVia.RadDropDownListEnhanced();
            this.seAnteilKA = new ZenmeVia.RadSpinEditorEnhanced();
            this.radLabel6 = new Telerik.WinControls.UI.RadLabel();
            this.lblSorte = new Telerik.WinControls.UI.RadLabel();
            this.ddlGroesstkorn = new ZenmeVia.RadDropDownListEnhanced();
            this.lblFunktion = new Telerik.WinControls.UI.RadLabel();
            this.ddlBindemittel = new ZenmeVia.RadDropDownListEnhanced();
            this.ddlGesteinsklasse = new ZenmeVia.RadDropDownListEnhanced();
            this.lblGroesstkornHeader = new Telerik.WinControls.UI.RadLabel();
            this.radLabel1 = new Telerik.WinControls.UI.RadLabel();
            this.tbMischgutBezeichnung = new Telerik.WinControls.UI.RadTextBoxControl();
            this.ddlZusatz = new ZenmeVia.RadDropDownListEnhanced();
            this.radLabel3 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel2 = new Telerik.WinControls.UI.RadLabel();
            this.ddlSpezielleAnforderung = new ZenmeVia.RadDropDownListEnhanced();
            this.rbSelection = new Telerik.WinControls.UI.RadRadioButton();
            this.tlpMain = new ZenmeVia.TableLayoutPanelEnhanced();
            this.tlpBottom = new ZenmeVia.TableLayoutPanelEnhanced();
            this.lblSolldickeHeader = new Telerik.WinControls.UI.RadLabel();
            this.lblFlaecheHeader = new Telerik.WinControls.UI.RadLabel();
            this.lblEinheitspreisHeader = new Telerik.WinControls.UI.RadLabel();
            this.lblVorspritzmittelHeader = new Telerik.WinControls.UI.RadLabel();
            this.radLabel8 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel9 = new Telerik.WinControls.UI.RadLabel();
            this.lblEinbauKgM2 = new Telerik.WinControls.UI.RadLabel();
            this.tlpAnmerkung = new System.Windows.Forms.TableLayoutPanel();
            this.radLabel4 = new Telerik.WinControls.UI.RadLabel();
            this.tbAnmerkung = new Telerik.WinControls.UI.RadTextBoxControl();
            this.rbM2 = new Telerik.WinControls.UI.RadRadioButton();
            this.seSolldicke = new ZenmeVia.RadSpinEditorEnhanced();
            this.seEinheitspreisProM2 = new ZenmeVia.RadSpinEditorEnhanced();
            this.flpVorspritzmittel = new System.Windows.Forms.FlowLayoutPanel();
            this.ddlVorspritzmittel = new ZenmeVia.RadDropDownListEnhanced();
            this.btnVorspritzmittelReset = new Telerik.WinControls.UI.RadButton();
            this.seBohrkerne = new ZenmeVia.RadSpinEditorEnhanced();
            this.seLE = new ZenmeVia.RadSpinEditorEnhanced();
            this.seFlaecheM2 = new ZenmeVia.RadSpinEditorEnhanced();
            this.radLabel5 = new Telerik.WinControls.UI.RadLabel();
            this.rbTonnen = new Telerik.WinControls.UI.RadRadioButton();
            this.seFlaecheTonnen = new ZenmeVia.RadSpinEditorEnhanced();
            this.radLabel7 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel10 = new Telerik.WinControls.UI.RadLabel();
            this.seEinbauTonnen = new ZenmeVia.RadSpinEditorEnhanced();
            this.seEinheitspreisProTonne = new ZenmeVia.RadSpinEditorEnhanced();
            this.radLabel11 = new Telerik.WinControls.UI.RadLabel();
            this.seMWRaumdichte = new ZenmeVia.RadSpinEditorEnhanced();
            this.radLabel12 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel13 = new Telerik.WinControls.UI.RadLabel();
            this.lblDickeBerechnet = new Telerik.WinControls.UI.RadLabel();
            this.radLabel15 = new Telerik.WinControls.UI.RadLabel();
            this.lblEinheitspreisM2 = new Telerik.WinControls.UI.RadLabel();
            this.panel1 = new System.Windows.Forms.Panel();
            ((System.ComponentModel.ISupportInitialize)(this.lblTypHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSorteHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblFunktionHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblBindemittelHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblGesteinsklasseHeader)).BeginInit();
            this.tlpTop.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ddlTyp)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seAnteilKA)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel6)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSorte)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddlGroesstkorn)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblFunktion)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddlBindemittel)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddlGesteinsklasse)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblGroesstkornHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbMischgutBezeichnung)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddlZusatz)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddlSpezielleAnforderung)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.rbSelection)).BeginInit();
            this.tlpMain.SuspendLayout();
            this.tlpBottom.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblSolldickeHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblFlaecheHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblEinheitspreisHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblVorspritzmittelHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel8)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel9)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblEinbauKgM2)).BeginInit();
            this.tlpAnmerkung.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbAnmerkung)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.rbM2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seSolldicke)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seEinheitspreisProM2)).BeginInit();
            this.flpVorspritzmittel.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ddlVorspritzmittel)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnVorspritzmittelReset)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seBohrkerne)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seLE)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seFlaecheM2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.rbTonnen)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seFlaecheTonnen)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel7)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel10)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seEinbauTonnen)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seEinheitspreisProTonne)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel11)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seMWRaumdichte)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel12)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel13)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblDickeBerechnet)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel15)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblEinheitspreisM2)).BeginInit();
            this.SuspendLayout();

            this.lblTypHeader.AutoSize = false;
            this.lblTypHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblTypHeader.Location = new System.Drawing.Point(4, 4);
            this.lblTypHeader.Name = "lblTypHeader";
            this.lblTypHeader.Size = new System.Drawing.Size(59, 19);
            this.lblTypHeader.TabIndex = 1;
            this.lblTypHeader.Text = "Typ";
            this.lblTypHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.lblSorteHeader.AutoSize = false;
            this.lblSorteHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSorteHeader.Location = new System.Drawing.Point(70, 4);
            this.lblSorteHeader.Name = "lblSorteHeader";
            this.lblSorteHeader.Size = new System.Drawing.Size(50, 19);
            this.lblSorteHeader.TabIndex = 1;
            this.lblSorteHeader.Text = "Sorte";
            this.lblSorteHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.lblFunktionHeader.AutoSize = false;
            this.lblFunktionHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblFunktionHeader.Location = new System.Drawing.Point(204, 4);
            this.lblFunktionHeader.Name = "lblFunktionHeader";
            this.lblFunktionHeader.Size = new System.Drawing.Size(59, 19);
            this.lblFunktionHeader.TabIndex = 1;
            this.lblFunktionHeader.Text = "Funktion";
            this.lblFunktionHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.lblBindemittelHeader.AutoSize = false;
            this.lblBindemittelHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblBindemittelHeader.Location = new System.Drawing.Point(270, 4);
            this.lblBindemittelHeader.Name = "lblBindemittelHeader";
            this.lblBindemittelHeader.Size = new System.Drawing.Size(129, 19);
            this.lblBindemittelHeader.TabIndex = 1;
            this.lblBindemittelHeader.Text = "Bindemittelsorte";
            this.lblBindemittelHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.lblGesteinsklasseHeader.AutoSize = false;
            this.lblGesteinsklasseHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblGesteinsklasseHeader.Location = new System.Drawing.Point(406, 4);
            this.lblGesteinsklasseHeader.Name = "lblGesteinsklasseHeader";
            this.lblGesteinsklasseHeader.Size = new System.Drawing.Size(90, 19);
            this.lblGesteinsklasseHeader.TabIndex = 1;
            this.lblGesteinsklasseHeader.Text = "Gesteinsklasse";
            this.lblGesteinsklasseHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.tlpTop.AutoSize = true;
            this.tlpTop.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlpTop.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tlpTop.ColumnCount = 9;
            this.tlpTop.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpTop.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpTop.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpTop.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpTop.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpTop.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpTop.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpTop.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpTop.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tlpTop.Controls.Add(this.ddlTyp, 0, 1);
            this.tlpTop.Controls.Add(this.lblTypHeader, 0, 0);
            this.tlpTop.Controls.Add(this.seAnteilKA, 6, 1);
            this.tlpTop.Controls.Add(this.lblSorteHeader, 1, 0);
            this.tlpTop.Controls.Add(this.radLabel6, 7, 0);
            this.tlpTop.Controls.Add(this.lblSorte, 1, 1);
            this.tlpTop.Controls.Add(this.ddlGroesstkorn, 2, 1);
            this.tlpTop.Controls.Add(this.lblFunktionHeader, 3, 0);
            this.tlpTop.Controls.Add(this.lblFunktion, 3, 1);
            this.tlpTop.Controls.Add(this.lblBindemittelHeader, 4, 0);
            this.tlpTop.Controls.Add(this.ddlBindemittel, 4, 1);
            this.tlpTop.Controls.Add(this.lblGesteinsklasseHeader, 5, 0);
            this.tlpTop.Controls.Add(this.ddlGesteinsklasse, 5, 1);
            this.tlpTop.Controls.Add(this.lblGroesstkornHeader, 2, 0);
            this.tlpTop.Controls.Add(this.radLabel1, 8, 0);
            this.tlpTop.Controls.Add(this.tbMischgutBezeichnung, 8, 1);
            this.tlpTop.Controls.Add(this.ddlZusatz, 7, 1);
            this.tlpTop.Controls.Add(this.radLabel3, 6, 0);
            this.tlpTop.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tlpTop.Location = new System.Drawing.Point(80, 0);
            this.tlpTop.Margin = new System.Windows.Forms.Padding(0);
            this.tlpTop.Name = "tlpTop";
            this.tlpTop.RowCount = 2;
            this.tlpTop.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpTop.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27F));
            this.tlpTop.Size = new System.Drawing.Size(1001, 55);
            this.tlpTop.TabIndex = 1;

            this.ddlTyp.AutoSize = false;
            this.ddlTyp.DropDownAnimationEnabled = true;
            this.ddlTyp.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList;
            this.ddlTyp.Location = new System.Drawing.Point(4, 30);
            this.ddlTyp.Name = "ddlTyp";
            this.ddlTyp.NullText = "sdfsdfd";
            this.ddlTyp.Size = new System.Drawing.Size(59, 21);
            this.ddlTyp.TabIndex = 0;
            this.ddlTyp.PopupOpening += new System.ComponentModel.CancelEventHandler(this.DdlTyp_PopupOpening);
            ((Telerik.WinControls.UI.RadDropDownListElement)(this.ddlTyp.GetChildAt(0))).DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList;

            this.seAnteilKA.AutoSize = false;
            this.seAnteilKA.EnableNullValueInput = true;
            this.seAnteilKA.Location = new System.Drawing.Point(503, 30);
            this.seAnteilKA.Name = "seAnteilKA";
            this.seAnteilKA.NullableValue = null;
            this.seAnteilKA.Size = new System.Drawing.Size(55, 21);
            this.seAnteilKA.TabIndex = 4;

            this.radLabel6.AutoSize = false;
            this.radLabel6.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel6.Location = new System.Drawing.Point(562, 1);
            this.radLabel6.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel6.Name = "radLabel6";
            this.radLabel6.Size = new System.Drawing.Size(92, 25);
            this.radLabel6.TabIndex = 1;
            this.radLabel6.Text = "Zusatz";
            this.radLabel6.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.lblSorte.AutoSize = false;
            this.lblSorte.Location = new System.Drawing.Point(70, 30);
            this.lblSorte.Name = "lblSorte";
            this.lblSorte.Size = new System.Drawing.Size(50, 21);
            this.lblSorte.TabIndex = 1;
            this.lblSorte.Text = "AC";
            this.lblSorte.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.ddlGroesstkorn.AutoSize = false;
            this.ddlGroesstkorn.DropDownAnimationEnabled = true;
            this.ddlGroesstkorn.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList;
            this.ddlGroesstkorn.Location = new System.Drawing.Point(127, 30);
            this.ddlGroesstkorn.Name = "ddlGroesstkorn";
            this.ddlGroesstkorn.NullText = "sdfsdfd";
            this.ddlGroesstkorn.Size = new System.Drawing.Size(70, 21);
            this.ddlGroesstkorn.TabIndex = 1;

            this.lblFunktion.AutoSize = false;
            this.lblFunktion.Location = new System.Drawing.Point(204, 30);
            this.lblFunktion.Name = "lblFunktion";
            this.lblFunktion.Size = new System.Drawing.Size(59, 21);
            this.lblFunktion.TabIndex = 1;
            this.lblFunktion.Text = "deck";
            this.lblFunktion.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.ddlBindemittel.AutoSize = false;
            this.ddlBindemittel.DropDownAnimationEnabled = true;
            this.ddlBindemittel.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList;
            this.ddlBindemittel.Location = new System.Drawing.Point(270, 30);
            this.ddlBindemittel.Name = "ddlBindemittel";
            this.ddlBindemittel.NullText = "sdfsdfd";
            this.ddlBindemittel.Size = new System.Drawing.Size(129, 21);
            this.ddlBindemittel.TabIndex = 2;

            this.ddlGesteinsklasse.AutoSize = false;
            this.ddlGesteinsklasse.DropDownAnimationEnabled = true;
            this.ddlGesteinsklasse.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList;
            this.ddlGesteinsklasse.Location = new System.Drawing.Point(406, 30);
            this.ddlGesteinsklasse.Name = "ddlGesteinsklasse";
            this.ddlGesteinsklasse.NullText = "sdfsdfd";
            this.ddlGesteinsklasse.Size = new System.Drawing.Size(90, 21);
            this.ddlGesteinsklasse.TabIndex = 3;

            this.lblGroesstkornHeader.AutoSize = false;
            this.lblGroesstkornHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblGroesstkornHeader.Location = new System.Drawing.Point(127, 4);
            this.lblGroesstkornHeader.Name = "lblGroesstkornHeader";
            this.lblGroesstkornHeader.Size = new System.Drawing.Size(70, 19);
            this.lblGroesstkornHeader.TabIndex = 5;
            this.lblGroesstkornHeader.Text = "Größtkorn";
            this.lblGroesstkornHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.radLabel1.AutoSize = false;
            this.radLabel1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel1.Location = new System.Drawing.Point(658, 4);
            this.radLabel1.Name = "radLabel1";
            this.radLabel1.Size = new System.Drawing.Size(339, 19);
            this.radLabel1.TabIndex = 6;
            this.radLabel1.Text = "Mischgutbezeichnung";
            this.radLabel1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.tbMischgutBezeichnung.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left)
            | System.Windows.Forms.AnchorStyles.Right)));
            this.tbMischgutBezeichnung.Location = new System.Drawing.Point(658, 30);
            this.tbMischgutBezeichnung.Name = "tbMischgutBezeichnung";
            this.tbMischgutBezeichnung.Size = new System.Drawing.Size(339, 21);
            this.tbMischgutBezeichnung.TabIndex = 6;

            this.ddlZusatz.AutoSize = false;
            this.ddlZusatz.DropDownAnimationEnabled = true;
            this.ddlZusatz.Location = new System.Drawing.Point(565, 30);
            this.ddlZusatz.Name = "ddlZusatz";
            this.ddlZusatz.NullText = "Optional";
            this.ddlZusatz.Size = new System.Drawing.Size(86, 21);
            this.ddlZusatz.TabIndex = 5;

            this.radLabel3.AutoSize = false;
            this.radLabel3.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel3.Location = new System.Drawing.Point(500, 1);
            this.radLabel3.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel3.Name = "radLabel3";
            this.radLabel3.Size = new System.Drawing.Size(61, 25);
            this.radLabel3.TabIndex = 1;
            this.radLabel3.Text = "Anteil Ka";
            this.radLabel3.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.radLabel2.AutoSize = false;
            this.radLabel2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel2.Location = new System.Drawing.Point(4, 4);
            this.radLabel2.Name = "radLabel2";
            this.radLabel2.Size = new System.Drawing.Size(194, 19);
            this.radLabel2.TabIndex = 6;
            this.radLabel2.Text = "Spezielle Anforderungen";
            this.radLabel2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.ddlSpezielleAnforderung.AutoSize = false;
            this.ddlSpezielleAnforderung.DropDownAnimationEnabled = true;
            this.ddlSpezielleAnforderung.Location = new System.Drawing.Point(4, 30);
            this.ddlSpezielleAnforderung.Name = "ddlSpezielleAnforderung";
            this.ddlSpezielleAnforderung.NullText = "Optional";
            this.ddlSpezielleAnforderung.Size = new System.Drawing.Size(194, 21);
            this.ddlSpezielleAnforderung.TabIndex = 0;

            this.rbSelection.AutoSize = false;
            this.rbSelection.BackColor = System.Drawing.Color.White;
            this.rbSelection.Dock = System.Windows.Forms.DockStyle.Fill;
            this.rbSelection.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Bold);
            this.rbSelection.Location = new System.Drawing.Point(0, 0);
            this.rbSelection.Margin = new System.Windows.Forms.Padding(0);
            this.rbSelection.Name = "rbSelection";
            this.rbSelection.Padding = new System.Windows.Forms.Padding(5, 0, 0, 0);
            this.tlpMain.SetRowSpan(this.rbSelection, 2);
            this.rbSelection.Size = new System.Drawing.Size(80, 246);
            this.rbSelection.TabIndex = 0;
            this.rbSelection.TabStop = false;
            this.rbSelection.Text = "S1";

            this.tlpMain.AutoSize = true;
            this.tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlpMain.ColumnCount = 2;
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tlpMain.Controls.Add(this.tlpTop, 1, 0);
            this.tlpMain.Controls.Add(this.tlpBottom, 1, 1);
            this.tlpMain.Controls.Add(this.rbSelection, 0, 0);
            this.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tlpMain.Location = new System.Drawing.Point(0, 0);
            this.tlpMain.Margin = new System.Windows.Forms.Padding(0);
            this.tlpMain.Name = "tlpMain";
            this.tlpMain.RowCount = 2;
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.Size = new System.Drawing.Size(1081, 246);
            this.tlpMain.TabIndex = 5;

            this.tlpBottom.AutoSize = true;
            this.tlpBottom.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlpBottom.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tlpBottom.ColumnCount = 9;
            this.tlpBottom.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpBottom.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpBottom.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpBottom.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpBottom.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpBottom.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpBottom.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpBottom.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpBottom.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.tlpBottom.Controls.Add(this.lblSolldickeHeader, 1, 2);
            this.tlpBottom.Controls.Add(this.lblFlaecheHeader, 2, 2);
            this.tlpBottom.Controls.Add(this.lblEinheitspreisHeader, 3, 2);
            this.tlpBottom.Controls.Add(this.radLabel2, 0, 0);
            this.tlpBottom.Controls.Add(this.ddlSpezielleAnforderung, 0, 1);
            this.tlpBottom.Controls.Add(this.lblVorspritzmittelHeader, 1, 0);
            this.tlpBottom.Controls.Add(this.radLabel8, 3, 0);
            this.tlpBottom.Controls.Add(this.radLabel9, 4, 0);
            this.tlpBottom.Controls.Add(this.lblEinbauKgM2, 5, 5);
            this.tlpBottom.Controls.Add(this.tlpAnmerkung, 0, 6);
            this.tlpBottom.Controls.Add(this.rbM2, 0, 3);
            this.tlpBottom.Controls.Add(this.seSolldicke, 1, 3);
            this.tlpBottom.Controls.Add(this.seEinheitspreisProM2, 3, 3);
            this.tlpBottom.Controls.Add(this.flpVorspritzmittel, 1, 1);
            this.tlpBottom.Controls.Add(this.seBohrkerne, 3, 1);
            this.tlpBottom.Controls.Add(this.seLE, 4, 1);
            this.tlpBottom.Controls.Add(this.seFlaecheM2, 2, 3);
            this.tlpBottom.Controls.Add(this.radLabel5, 3, 4);
            this.tlpBottom.Controls.Add(this.rbTonnen, 0, 5);
            this.tlpBottom.Controls.Add(this.seFlaecheTonnen, 2, 5);
            this.tlpBottom.Controls.Add(this.radLabel7, 2, 4);
            this.tlpBottom.Controls.Add(this.radLabel10, 1, 4);
            this.tlpBottom.Controls.Add(this.seEinbauTonnen, 1, 5);
            this.tlpBottom.Controls.Add(this.seEinheitspreisProTonne, 3, 5);
            this.tlpBottom.Controls.Add(this.radLabel11, 4, 4);
            this.tlpBottom.Controls.Add(this.seMWRaumdichte, 4, 5);
            this.tlpBottom.Controls.Add(this.radLabel12, 5, 4);
            this.tlpBottom.Controls.Add(this.radLabel13, 6, 4);
            this.tlpBottom.Controls.Add(this.lblDickeBerechnet, 6, 5);
            this.tlpBottom.Controls.Add(this.radLabel15, 7, 4);
            this.tlpBottom.Controls.Add(this.lblEinheitspreisM2, 7, 5);
            this.tlpBottom.Controls.Add(this.panel1, 8, 0);
            this.tlpBottom.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tlpBottom.Location = new System.Drawing.Point(80, 55);
            this.tlpBottom.Margin = new System.Windows.Forms.Padding(0);
            this.tlpBottom.Name = "tlpBottom";
            this.tlpBottom.RowCount = 7;
            this.tlpBottom.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpBottom.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27F));
            this.tlpBottom.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpBottom.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpBottom.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpBottom.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpBottom.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tlpBottom.Size = new System.Drawing.Size(1001, 191);
            this.tlpBottom.TabIndex = 2;

            this.lblSolldickeHeader.AutoSize = false;
            this.lblSolldickeHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSolldickeHeader.Location = new System.Drawing.Point(202, 55);
            this.lblSolldickeHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblSolldickeHeader.Name = "lblSolldickeHeader";
            this.lblSolldickeHeader.Size = new System.Drawing.Size(91, 25);
            this.lblSolldickeHeader.TabIndex = 1;
            this.lblSolldickeHeader.Text = "Solldicke [cm]";
            this.lblSolldickeHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.lblFlaecheHeader.AutoSize = false;
            this.lblFlaecheHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblFlaecheHeader.Location = new System.Drawing.Point(294, 55);
            this.lblFlaecheHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblFlaecheHeader.Name = "lblFlaecheHeader";
            this.lblFlaecheHeader.Size = new System.Drawing.Size(107, 25);
            this.lblFlaecheHeader.TabIndex = 1;
            this.lblFlaecheHeader.Text = "Fläche [m²]";
            this.lblFlaecheHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.lblEinheitspreisHeader.AutoSize = false;
            this.lblEinheitspreisHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblEinheitspreisHeader.Location = new System.Drawing.Point(402, 55);
            this.lblEinheitspreisHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblEinheitspreisHeader.Name = "lblEinheitspreisHeader";
            this.lblEinheitspreisHeader.Size = new System.Drawing.Size(115, 25);
            this.lblEinheitspreisHeader.TabIndex = 1;
            this.lblEinheitspreisHeader.Text = "Einheitspreis [€/m²]";
            this.lblEinheitspreisHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.lblVorspritzmittelHeader.AutoSize = false;
            this.tlpBottom.SetColumnSpan(this.lblVorspritzmittelHeader, 2);
            this.lblVorspritzmittelHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblVorspritzmittelHeader.Location = new System.Drawing.Point(202, 1);
            this.lblVorspritzmittelHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblVorspritzmittelHeader.Name = "lblVorspritzmittelHeader";
            this.lblVorspritzmittelHeader.Size = new System.Drawing.Size(199, 25);
            this.lblVorspritzmittelHeader.TabIndex = 1;
            this.lblVorspritzmittelHeader.Text = "Vorspritzmittel";
            this.lblVorspritzmittelHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.radLabel8.AutoSize = false;
            this.radLabel8.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel8.Location = new System.Drawing.Point(402, 1);
            this.radLabel8.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel8.Name = "radLabel8";
            this.radLabel8.Size = new System.Drawing.Size(115, 25);
            this.radLabel8.TabIndex = 1;
            this.radLabel8.Text = "Bohrkerne [Stk]";
            this.radLabel8.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.radLabel9.AutoSize = false;
            this.radLabel9.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel9.Location = new System.Drawing.Point(518, 1);
            this.radLabel9.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel9.Name = "radLabel9";
            this.radLabel9.Size = new System.Drawing.Size(120, 25);
            this.radLabel9.TabIndex = 1;
            this.radLabel9.Text = "Typprüfungen [Stk]";
            this.radLabel9.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.lblEinbauKgM2.AutoSize = false;
            this.lblEinbauKgM2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblEinbauKgM2.Location = new System.Drawing.Point(642, 138);
            this.lblEinbauKgM2.Name = "lblEinbauKgM2";
            this.lblEinbauKgM2.Size = new System.Drawing.Size(85, 21);
            this.lblEinbauKgM2.TabIndex = 1;
            this.lblEinbauKgM2.Text = "-";
            this.lblEinbauKgM2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.tlpAnmerkung.ColumnCount = 2;
            this.tlpBottom.SetColumnSpan(this.tlpAnmerkung, 8);
            this.tlpAnmerkung.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpAnmerkung.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tlpAnmerkung.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.tlpAnmerkung.Controls.Add(this.radLabel4, 0, 0);
            this.tlpAnmerkung.Controls.Add(this.tbAnmerkung, 1, 0);
            this.tlpAnmerkung.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tlpAnmerkung.Location = new System.Drawing.Point(1, 163);
            this.tlpAnmerkung.Margin = new System.Windows.Forms.Padding(0);
            this.tlpAnmerkung.Name = "tlpAnmerkung";
            this.tlpAnmerkung.RowCount = 1;
            this.tlpAnmerkung.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tlpAnmerkung.Size = new System.Drawing.Size(978, 27);
            this.tlpAnmerkung.TabIndex = 13;

            this.radLabel4.Anchor = System.Windows.Forms.AnchorStyles.Left;
            this.radLabel4.AutoSize = false;
            this.radLabel4.Location = new System.Drawing.Point(3, 3);
            this.radLabel4.Name = "radLabel4";
            this.radLabel4.Size = new System.Drawing.Size(73, 21);
            this.radLabel4.TabIndex = 0;
            this.radLabel4.Text = "Anmerkung:";

            this.tbAnmerkung.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tbAnmerkung.Location = new System.Drawing.Point(82, 3);
            this.tbAnmerkung.Name = "tbAnmerkung";
            this.tbAnmerkung.ShowClearButton = true;
            this.tbAnmerkung.Size = new System.Drawing.Size(893, 21);
            this.tbAnmerkung.TabIndex = 0;

            this.rbM2.CheckState = System.Windows.Forms.CheckState.Checked;
            this.rbM2.Location = new System.Drawing.Point(4, 84);
            this.rbM2.Name = "rbM2";
            this.rbM2.Size = new System.Drawing.Size(141, 19);
            this.rbM2.TabIndex = 4;
            this.rbM2.Text = "Abrechnung nach m²";
            this.rbM2.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On;

            this.seSolldicke.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seSolldicke.AutoSize = false;
            this.seSolldicke.DecimalPlaces = 1;
            this.seSolldicke.Increment = new decimal(new int[] { 5, 0, 0, 65536 });
            this.seSolldicke.Location = new System.Drawing.Point(205, 84);
            this.seSolldicke.Maximum = new decimal(new int[] { 1000000, 0, 0, 0 });
            this.seSolldicke.Name = "seSolldicke";
            this.seSolldicke.Size = new System.Drawing.Size(85, 21);
            this.seSolldicke.TabIndex = 5;

            this.seEinheitspreisProM2.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seEinheitspreisProM2.AutoSize = false;
            this.seEinheitspreisProM2.DecimalPlaces = 2;
            this.seEinheitspreisProM2.Location = new System.Drawing.Point(417, 84);
            this.seEinheitspreisProM2.Maximum = new decimal(new int[] { 1410065408, 2, 0, 0 });
            this.seEinheitspreisProM2.Name = "seEinheitspreisProM2";
            this.seEinheitspreisProM2.Size = new System.Drawing.Size(85, 21);
            this.seEinheitspreisProM2.TabIndex = 7;

            this.flpVorspritzmittel.AutoSize = true;
            this.flpVorspritzmittel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlpBottom.SetColumnSpan(this.flpVorspritzmittel, 2);
            this.flpVorspritzmittel.Controls.Add(this.ddlVorspritzmittel);
            this.flpVorspritzmittel.Controls.Add(this.btnVorspritzmittelReset);
            this.flpVorspritzmittel.Location = new System.Drawing.Point(202, 27);
            this.flpVorspritzmittel.Margin = new System.Windows.Forms.Padding(0);
            this.flpVorspritzmittel.Name = "flpVorspritzmittel";
            this.flpVorspritzmittel.Size = new System.Drawing.Size(199, 27);
            this.flpVorspritzmittel.TabIndex = 1;
            this.flpVorspritzmittel.WrapContents = false;

            this.ddlVorspritzmittel.AutoSize = false;
            this.ddlVorspritzmittel.DropDownAnimationEnabled = true;
            this.ddlVorspritzmittel.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList;
            this.ddlVorspritzmittel.Location = new System.Drawing.Point(3, 3);
            this.ddlVorspritzmittel.Margin = new System.Windows.Forms.Padding(3, 3, 0, 3);
            this.ddlVorspritzmittel.MaximumSize = new System.Drawing.Size(174, 21);
            this.ddlVorspritzmittel.Name = "ddlVorspritzmittel";
            this.ddlVorspritzmittel.Size = new System.Drawing.Size(174, 21);
            this.ddlVorspritzmittel.TabIndex = 0;

            this.btnVorspritzmittelReset.Image = global::AsBer.Properties.Resources.Del16;
            this.btnVorspritzmittelReset.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnVorspritzmittelReset.Location = new System.Drawing.Point(177, 3);
            this.btnVorspritzmittelReset.Margin = new System.Windows.Forms.Padding(0, 3, 0, 3);
            this.btnVorspritzmittelReset.Name = "btnVorspritzmittelReset";
            this.btnVorspritzmittelReset.Size = new System.Drawing.Size(22, 21);
            this.btnVorspritzmittelReset.TabIndex = 1;
            this.btnVorspritzmittelReset.Click += new System.EventHandler(this.BtnVorspritzmittelReset_Click);

            this.seBohrkerne.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seBohrkerne.AutoSize = false;
            this.seBohrkerne.Location = new System.Drawing.Point(434, 30);
            this.seBohrkerne.Name = "seBohrkerne";
            this.seBohrkerne.Size = new System.Drawing.Size(50, 21);
            this.seBohrkerne.TabIndex = 2;

            this.seLE.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seLE.AutoSize = false;
            this.seLE.Location = new System.Drawing.Point(553, 30);
            this.seLE.Maximum = new decimal(new int[] { 5, 0, 0, 0 });
            this.seLE.Name = "seLE";
            this.seLE.Size = new System.Drawing.Size(50, 21);
            this.seLE.TabIndex = 3;

            this.seFlaecheM2.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seFlaecheM2.AutoSize = false;
            this.seFlaecheM2.DecimalPlaces = 2;
            this.seFlaecheM2.Location = new System.Drawing.Point(305, 84);
            this.seFlaecheM2.Maximum = new decimal(new int[] { 1410065408, 2, 0, 0 });
            this.seFlaecheM2.Name = "seFlaecheM2";
            this.seFlaecheM2.Size = new System.Drawing.Size(85, 21);
            this.seFlaecheM2.TabIndex = 6;

            this.radLabel5.AutoSize = false;
            this.radLabel5.Location = new System.Drawing.Point(402, 109);
            this.radLabel5.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel5.Name = "radLabel5";
            this.radLabel5.Size = new System.Drawing.Size(115, 25);
            this.radLabel5.TabIndex = 14;
            this.radLabel5.Text = "Einheitspreis [€/t]";
            this.radLabel5.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.rbTonnen.Location = new System.Drawing.Point(4, 138);
            this.rbTonnen.Name = "rbTonnen";
            this.rbTonnen.Size = new System.Drawing.Size(164, 19);
            this.rbTonnen.TabIndex = 8;
            this.rbTonnen.TabStop = false;
            this.rbTonnen.Text = "Abrechnung nach Tonnen";

            this.seFlaecheTonnen.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seFlaecheTonnen.AutoSize = false;
            this.seFlaecheTonnen.DecimalPlaces = 2;
            this.seFlaecheTonnen.Enabled = false;
            this.seFlaecheTonnen.Location = new System.Drawing.Point(305, 138);
            this.seFlaecheTonnen.Maximum = new decimal(new int[] { 1410065408, 2, 0, 0 });
            this.seFlaecheTonnen.Name = "seFlaecheTonnen";
            this.seFlaecheTonnen.Size = new System.Drawing.Size(85, 21);
            this.seFlaecheTonnen.TabIndex = 10;

            this.radLabel7.AutoSize = false;
            this.radLabel7.Location = new System.Drawing.Point(294, 109);
            this.radLabel7.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel7.Name = "radLabel7";
            this.radLabel7.Size = new System.Drawing.Size(85, 25);
            this.radLabel7.TabIndex = 14;
            this.radLabel7.Text = "Fläche [m²]";
            this.radLabel7.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.radLabel10.AutoSize = false;
            this.radLabel10.Location = new System.Drawing.Point(202, 109);
            this.radLabel10.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel10.Name = "radLabel10";
            this.radLabel10.Size = new System.Drawing.Size(85, 25);
            this.radLabel10.TabIndex = 14;
            this.radLabel10.Text = "Einbau [t]";
            this.radLabel10.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.seEinbauTonnen.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seEinbauTonnen.AutoSize = false;
            this.seEinbauTonnen.DecimalPlaces = 3;
            this.seEinbauTonnen.Enabled = false;
            this.seEinbauTonnen.Location = new System.Drawing.Point(205, 138);
            this.seEinbauTonnen.Maximum = new decimal(new int[] { 1410065408, 2, 0, 0 });
            this.seEinbauTonnen.Name = "seEinbauTonnen";
            this.seEinbauTonnen.Size = new System.Drawing.Size(85, 21);
            this.seEinbauTonnen.TabIndex = 9;

            this.seEinheitspreisProTonne.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seEinheitspreisProTonne.AutoSize = false;
            this.seEinheitspreisProTonne.DecimalPlaces = 2;
            this.seEinheitspreisProTonne.Enabled = false;
            this.seEinheitspreisProTonne.Location = new System.Drawing.Point(417, 138);
            this.seEinheitspreisProTonne.Maximum = new decimal(new int[] { 1410065408, 2, 0, 0 });
            this.seEinheitspreisProTonne.Name = "seEinheitspreisProTonne";
            this.seEinheitspreisProTonne.Size = new System.Drawing.Size(85, 21);
            this.seEinheitspreisProTonne.TabIndex = 11;

            this.radLabel11.AutoSize = false;
            this.radLabel11.Location = new System.Drawing.Point(518, 109);
            this.radLabel11.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel11.Name = "radLabel11";
            this.radLabel11.Size = new System.Drawing.Size(116, 25);
            this.radLabel11.TabIndex = 14;
            this.radLabel11.Text = "MW RD BK [kg/m³]";
            this.radLabel11.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.seMWRaumdichte.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seMWRaumdichte.AutoSize = false;
            this.seMWRaumdichte.Enabled = false;
            this.seMWRaumdichte.Location = new System.Drawing.Point(535, 138);
            this.seMWRaumdichte.Maximum = new decimal(new int[] { 1410065408, 2, 0, 0 });
            this.seMWRaumdichte.Name = "seMWRaumdichte";
            this.seMWRaumdichte.Size = new System.Drawing.Size(85, 21);
            this.seMWRaumdichte.TabIndex = 12;

            this.radLabel12.AutoSize = false;
            this.radLabel12.Location = new System.Drawing.Point(639, 109);
            this.radLabel12.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel12.Name = "radLabel12";
            this.radLabel12.Size = new System.Drawing.Size(91, 25);
            this.radLabel12.TabIndex = 14;
            this.radLabel12.Text = "Einbau [kg/m²]";
            this.radLabel12.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.radLabel13.AutoSize = false;
            this.radLabel13.Location = new System.Drawing.Point(731, 109);
            this.radLabel13.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel13.Name = "radLabel13";
            this.radLabel13.Size = new System.Drawing.Size(132, 25);
            this.radLabel13.TabIndex = 14;
            this.radLabel13.Text = "Berechnete Dicke [cm]";
            this.radLabel13.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.lblDickeBerechnet.AutoSize = false;
            this.lblDickeBerechnet.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblDickeBerechnet.Location = new System.Drawing.Point(734, 138);
            this.lblDickeBerechnet.Name = "lblDickeBerechnet";
            this.lblDickeBerechnet.Size = new System.Drawing.Size(126, 21);
            this.lblDickeBerechnet.TabIndex = 15;
            this.lblDickeBerechnet.Text = "-";
            this.lblDickeBerechnet.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.radLabel15.AutoSize = false;
            this.radLabel15.Location = new System.Drawing.Point(864, 109);
            this.radLabel15.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel15.Name = "radLabel15";
            this.radLabel15.Size = new System.Drawing.Size(115, 25);
            this.radLabel15.TabIndex = 16;
            this.radLabel15.Text = "Einheitspreis [€/m²]";
            this.radLabel15.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.lblEinheitspreisM2.AutoSize = false;
            this.lblEinheitspreisM2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblEinheitspreisM2.Location = new System.Drawing.Point(867, 138);
            this.lblEinheitspreisM2.Name = "lblEinheitspreisM2";
            this.lblEinheitspreisM2.Size = new System.Drawing.Size(109, 21);
            this.lblEinheitspreisM2.TabIndex = 17;
            this.lblEinheitspreisM2.Text = "-";
            this.lblEinheitspreisM2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;

            this.panel1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panel1.Location = new System.Drawing.Point(980, 1);
            this.panel1.Margin = new System.Windows.Forms.Padding(0);
            this.panel1.Name = "panel1";
            this.tlpBottom.SetRowSpan(this.panel1, 7);
            this.panel1.Size = new System.Drawing.Size(20, 189);
            this.panel1.TabIndex = 18;

            this.AutoSize = true;
            this.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.Controls.Add(this.tlpMain);
            this.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Margin = new System.Windows.Forms.Padding(0);
            this.Name = "SchichtControl";
            this.Size = new System.Drawing.Size(1081, 246);
            ((System.ComponentModel.ISupportInitialize)(this.lblTypHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSorteHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblFunktionHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblBindemittelHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblGesteinsklasseHeader)).EndInit();
            this.tlpTop.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ddlTyp)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seAnteilKA)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel6)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSorte)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddlGroesstkorn)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblFunktion)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddlBindemittel)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddlGesteinsklasse)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblGroesstkornHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbMischgutBezeichnung)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddlZusatz)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddlSpezielleAnforderung)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.rbSelection)).EndInit();
            this.tlpMain.ResumeLayout(false);
            this.tlpMain.PerformLayout();
            this.tlpBottom.ResumeLayout(false);
            this.tlpBottom.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblSolldickeHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblFlaecheHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblEinheitspreisHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblVorspritzmittelHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel8)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel9)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblEinbauKgM2)).EndInit();
            this.tlpAnmerkung.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.radLabel4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbAnmerkung)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.rbM2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seSolldicke)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seEinheitspreisProM2)).EndInit();
            this.flpVorspritzmittel.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ddlVorspritzmittel)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnVorspritzmittelReset)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seBohrkerne)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seLE)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seFlaecheM2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.rbTonnen)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seFlaecheTonnen)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel7)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel10)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seEinbauTonnen)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seEinheitspreisProTonne)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel11)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seMWRaumdichte)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel12)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel13)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblDickeBerechnet)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel15)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblEinheitspreisM2)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();
        }
    }
}
