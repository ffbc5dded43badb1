using System;
using System.Linq;
using System.Windows.Forms;
using AsBerUserData.GeneratedModels;
using AsBer.Helpers;
using Telerik.WinControls.UI;

namespace AsBer.Verwaltung
{
    /// <summary>
    /// Lists the companies of one type; new, edit and delete work directly on the user DB.
    /// </summary>
    public partial class FirmaOverview : RadForm
    {
        protected readonly AsBerUserDB userDB;
        private readonly Firmentyp typ;

        public FirmaOverview(AsBerUserDB _userDB, Firmentyp _typ)
            : this(_userDB)
        {
            this.typ = _typ;

            this.Text = Utils.SoftwareName + string.Format(" - Verwaltung {0}", typ == Firmentyp.Baufirma ? "Baufirmen" : "Firmen");
        }

        /// <summary>
        /// For lists of other entries (SachbearbeiterOverview), which override the three methods
        /// below.
        /// </summary>
        protected FirmaOverview(AsBerUserDB _userDB)
        {
            InitializeComponent();

            this.userDB = _userDB;
        }

        private void FirmaOverview_Load(object sender, EventArgs e)
        {
            SetupBinding();
        }

        /// <summary>
        /// Lists the entries sorted by name; the value of each entry is its id.
        /// </summary>
        protected virtual void SetupBinding()
        {
            if (this.typ == Firmentyp.Baufirma)
            {
                Bind(this.userDB.Baufirma.OrderBy(x => x.Firmenname).ToList(), "Firmenname", "IdBaufirma");
            }
            else
            {
                Bind(this.userDB.Firma.OrderBy(x => x.Firmenname).ToList(), "Firmenname", "IdFirma");
            }
        }

        protected void Bind(object list, string displayMember, string valueMember)
        {
            this.lbEintraege.DataSource = null;
            this.lbEintraege.DisplayMember = displayMember;
            this.lbEintraege.ValueMember = valueMember;
            this.lbEintraege.DataSource = list;
        }

        protected virtual Form GetAddEditForm(string id)
        {
            return new FirmaAddEditForm(id, this.userDB, this.typ);
        }

        protected virtual void Remove(string id)
        {
            if (this.typ == Firmentyp.Baufirma)
            {
                this.userDB.Baufirma.Remove(this.userDB.Baufirma.Find(id));
            }
            else
            {
                this.userDB.Firma.Remove(this.userDB.Firma.Find(id));
            }
        }

        private void ShowAddEditForm(string id)
        {
            using (Form frm = GetAddEditForm(id))
            {
                if (frm.ShowDialog(this) == DialogResult.OK)
                {
                    SetupBinding();
                }
            }
        }

        private void btnAdd_Click(object sender, EventArgs e)
        {
            ShowAddEditForm(null);
        }

        private void btnEdit_Click(object sender, EventArgs e)
        {
            if (this.lbEintraege.SelectedValue is string id)
            {
                ShowAddEditForm(id);
            }
        }

        private void btnDelete_Click(object sender, EventArgs e)
        {
            if (this.lbEintraege.SelectedValue is string id && Utils.ShowDeleteWarning())
            {
                Remove(id);
                this.userDB.SaveChanges();
                SetupBinding();
            }
        }

        private void btnClose_Click(object sender, EventArgs e)
        {
            this.Close();
        }
    }
}
