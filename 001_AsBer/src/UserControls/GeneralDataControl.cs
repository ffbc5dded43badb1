using AsBerData.GeneratedModels;
using AsBerData.Models;
using AsBerUserData.GeneratedModels;
using System;
using System.Linq;
using System.Windows.Forms;
using Telerik.WinControls.UI;

namespace AsBer.UserControls
{
    /// <summary>
    /// Edits the project's general data: report company, staff member, construction company and
    /// dates from the user DB and the form, road type and BNLW from AsBer.sqlite.
    /// </summary>
    public partial class GeneralDataControl : UserControl
    {
        private readonly AsBerDB asberDB;
        private readonly AsBerUserDB userDB;

        private BauprojektModel model;

        /// <summary>
        /// The getter writes the control values into the same instance it returns, so what
        /// callers attach to it (layers, caps of the summaries) stays with the project.
        /// </summary>
        public BauprojektModel ModelData
        {
            get
            {
                model.FirmaID = (string)ddlFirma.SelectedValue;
                model.SachbearbeiterID = (string)ddlSachbearbeiter.SelectedValue;
                model.BaufirmaID = (string)ddlBaufirma.SelectedValue;
                model.Erstelldatum = dtpErstelldatum.Value;
                model.Stichtag = dtpStichtag.Value;
                model.Strasse = tbStrasse.Text;
                model.Kilometrierung = tbKilometrierung.Text;
                model.Baulos = tbBaulos.Text;
                model.Anmerkung = tbAnmerkung.Text;
                model.StrassentypID = (long)ddlStrassentyp.SelectedValue;
                model.BnlwID = (long)ddlBNLW.SelectedValue;

                return model;
            }
            set
            {
                model = value;

                ddlFirma.SelectedValue = model.FirmaID;
                ddlSachbearbeiter.SelectedValue = model.SachbearbeiterID;
                ddlBaufirma.SelectedValue = model.BaufirmaID;
                SetDate(dtpErstelldatum, model.Erstelldatum);
                SetDate(dtpStichtag, model.Stichtag);
                tbStrasse.Text = model.Strasse;
                tbKilometrierung.Text = model.Kilometrierung;
                tbBaulos.Text = model.Baulos;
                tbAnmerkung.Text = model.Anmerkung;
                ddlStrassentyp.SelectedValue = model.StrassentypID;
                ddlBNLW.SelectedValue = model.BnlwID;
            }
        }

        public GeneralDataControl(AsBerDB _asberDB, AsBerUserDB _userDB)
        {
            InitializeComponent();

            asberDB = _asberDB;
            userDB = _userDB;

            Bind(ddlStrassentyp, asberDB.Strassentyp.OrderBy(x => x.IdStrassentyp).ToList(), "Bezeichnung", "IdStrassentyp");
            Bind(ddlBNLW, asberDB.Bnlw.OrderBy(x => x.IdBnlw).ToList(), "Bezeichnung", "IdBnlw");
            SetupFirmaBinding();
            SetupSachbearbeiterBinding();
            SetupBaufirmaBinding();

            ClearData();
        }

        /// <summary>
        /// Starts a new project dated today, with the first road type and BNLW, which the
        /// calculations need.
        /// </summary>
        public void ClearData()
        {
            ModelData = new BauprojektModel
            {
                Erstelldatum = DateTime.Today,
                Stichtag = DateTime.Today,
                StrassentypID = asberDB.Strassentyp.Min(x => x.IdStrassentyp),
                BnlwID = asberDB.Bnlw.Min(x => x.IdBnlw)
            };
        }

        public void SetupFirmaBinding()
        {
            Bind(ddlFirma, userDB.Firma.OrderBy(x => x.Firmenname).ToList(), "Firmenname", "IdFirma");
        }

        public void SetupSachbearbeiterBinding()
        {
            Bind(ddlSachbearbeiter, userDB.Sachbearbeiter.OrderBy(x => x.Nachname).ThenBy(x => x.Vorname).ToList(), "VollerName", "IdSachbearbeiter");
        }

        public void SetupBaufirmaBinding()
        {
            Bind(ddlBaufirma, userDB.Baufirma.OrderBy(x => x.Firmenname).ToList(), "Firmenname", "IdBaufirma");
        }

        /// <summary>
        /// A date a project file does not hold (DateTime.MinValue) is shown as today.
        /// </summary>
        private static void SetDate(DateTimePicker dtp, DateTime date)
        {
            dtp.Value = date < dtp.MinDate ? DateTime.Today : date;
        }

        /// <summary>
        /// Rebinds the list and keeps the selected entry; with nothing selected before, nothing is
        /// selected after.
        /// </summary>
        private static void Bind(RadDropDownList ddl, object list, string displayMember, string valueMember)
        {
            object selected = ddl.SelectedValue;

            ddl.DisplayMember = displayMember;
            ddl.ValueMember = valueMember;
            ddl.DataSource = list;
            ddl.SelectedValue = selected;
        }
    }
}
