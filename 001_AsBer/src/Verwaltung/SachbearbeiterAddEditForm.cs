/*
 * Edits one Sachbearbeiter record through three text boxes bound to its Titel, Vorname and
 * Nachname. On Load the record is found by id, or a new one with a fresh GUID id is added to the
 * context; ValidateInput then requires both names, SaveData commits the context and CancelInput
 * calls its RejectChanges.
 */
using System;
using AsBerUserData.GeneratedModels;
using AsBer.Helpers;

namespace AsBer.Verwaltung
{
    public partial class SachbearbeiterAddEditForm : AddEditBaseForm
    {
        /// <summary>
        /// Kept from the caller, not created here; SachbearbeiterOverview passes its own, so the
        /// record edited or added here is in the same context its list reads from.
        /// </summary>
        private readonly AsBerUserDB userDB;

        public SachbearbeiterAddEditForm(string _id, AsBerUserDB _userDB)
            : base(_id)
        {
            InitializeComponent();

            this.userDB = _userDB;

            this.Text = Utils.SoftwareName + " - Verwaltung Sachbearbeiter";

            this.SetupControlForErrorHandling(this.tbVorname);
            this.SetupControlForErrorHandling(this.tbNachname);
        }

        private void SachbearbeiterAddEditForm_Load(object sender, EventArgs e)
        {
            Sachbearbeiter s = null;

            // An empty id means adding; the new record is tracked before binding, so SaveChanges
            // inserts it with the bound field values.
            if (!string.IsNullOrEmpty(this.id))
            {
                s = this.userDB.Sachbearbeiter.Find(this.id);
            }
            else
            {
                s = new Sachbearbeiter
                {
                    IdSachbearbeiter = Guid.NewGuid().ToString()
                };

                this.userDB.Sachbearbeiter.Add(s);
            }

            // With the default update mode each box writes its text back to the record when the
            // box validates.
            this.tbTitel.DataBindings.Add("Text", s, "Titel");
            this.tbVorname.DataBindings.Add("Text", s, "Vorname");
            this.tbNachname.DataBindings.Add("Text", s, "Nachname");
        }

        /// <summary>
        /// First and last name are required; the title may stay empty.
        /// </summary>
        protected override bool ValidateInput()
        {
            bool retVal = true;
            // Both checks run even after one fails, so each empty box is marked in one pass.
            if (!this.CheckTextBoxEmpty(this.tbVorname, "Dieses Feld muss ausgefüllt werden!"))
            {
                retVal = false;
            }
            if (!this.CheckTextBoxEmpty(this.tbNachname, "Dieses Feld muss ausgefüllt werden!"))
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
