/*
 * Edits one company record of either the Baufirma or the Firma type, chosen by the Firmentyp given
 * to the constructor. On load, it looks the record up by id, or creates a new one with a GUID key
 * and adds it to the userDB context. It then binds the four text boxes to that entity's
 * properties. The base form drives the rest through ValidateInput, then SaveData (which calls
 * SaveChanges) or CancelInput (which calls RejectChanges on the same context).
 */
using System;
using System.Windows.Forms;
using AsBerUserData.GeneratedModels;
using AsBer.Helpers;
using Telerik.WinControls.UI;

namespace AsBer.Verwaltung
{
    public partial class FirmaAddEditForm : AddEditBaseForm
    {
        private readonly AsBerUserDB userDB;
        private readonly Firmentyp typ;

        public FirmaAddEditForm(string _id, AsBerUserDB _userDB, Firmentyp _typ)
            : base(_id)
        {
            InitializeComponent();

            this.userDB = _userDB;
            this.typ = _typ;

            // Only Firmentyp.Baufirma yields "Baufirma" in the title; every other value, Firma
            // included, yields "Firma".
            this.Text = Utils.SoftwareName + string.Format(" - Verwaltung {0}", typ == Firmentyp.Baufirma ? "Baufirma" : "Firma");

            // The company name is the only field that ValidateInput checks, so it is the only one
            // prepared for error display here.
            this.SetupControlForErrorHandling(this.tbFirmenname);
        }

        private void FirmaAddEditForm_Load(object sender, EventArgs e)
        {
            switch (this.typ)
            {
                case Firmentyp.Baufirma:
                    Baufirma b = null;

                    if (!string.IsNullOrEmpty(this.id))
                    {
                        b = this.userDB.Baufirma.Find(this.id);
                    }
                    else
                    {
                        b = new Baufirma
                        {
                            IdBaufirma = Guid.NewGuid().ToString()
                        };

                        // The new entity joins the context before it is bound, so a later
                        // SaveChanges in SaveData writes it without further steps.
                        this.userDB.Baufirma.Add(b);
                    }

                    // The bindings write typed text straight into the entity's properties, so
                    // SaveData has nothing to copy back before saving.
                    this.tbFirmenname.DataBindings.Add("Text", b, "Firmenname");
                    this.tbStrasse.DataBindings.Add("Text", b, "StrasseHausnummer");
                    this.tbPLZ.DataBindings.Add("Text", b, "PlzOrt");
                    this.tbAnmerkung.DataBindings.Add("Text", b, "Anmerkung");
                    break;

                case Firmentyp.Firma:
                    Firma f = null;

                    if (!string.IsNullOrEmpty(this.id))
                    {
                        f = this.userDB.Firma.Find(this.id);
                    }
                    else
                    {
                        f = new Firma
                        {
                            IdFirma = Guid.NewGuid().ToString()
                        };

                        this.userDB.Firma.Add(f);
                    }

                    this.tbFirmenname.DataBindings.Add("Text", f, "Firmenname");
                    this.tbStrasse.DataBindings.Add("Text", f, "StrasseHausnummer");
                    this.tbPLZ.DataBindings.Add("Text", f, "PlzOrt");
                    this.tbAnmerkung.DataBindings.Add("Text", f, "Anmerkung");
                    break;
            }
        }

        protected override bool ValidateInput()
        {
            bool retVal = true;
            // An empty company name makes validation fail; the other three fields may stay blank.
            if (!this.CheckTextBoxEmpty(this.tbFirmenname, "Dieses Feld muss ausgefüllt werden!"))
            {
                retVal = false;
            }

            return retVal;
        }

        protected override void SaveData()
        {
            this.userDB.SaveChanges();
        }

        protected override void CancelInput()
        {
            this.userDB.RejectChanges();
        }
    }
}
