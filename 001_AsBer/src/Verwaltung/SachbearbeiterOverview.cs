/*
 * Reuses the company overview window for staff: it sets the window title, binds the Sachbearbeiter
 * sorted by last and then first name, opens SachbearbeiterAddEditForm on the same context to add
 * or edit, and removes a record found by its id.
 */
using System.Linq;
using System.Windows.Forms;
using AsBerUserData.GeneratedModels;
using AsBer.Helpers;

namespace AsBer.Verwaltung
{
    /// <summary>
    /// Lists the staff (Sachbearbeiter) in the same window as the companies.
    /// </summary>
    public class SachbearbeiterOverview : FirmaOverview
    {
        public SachbearbeiterOverview(AsBerUserDB _userDB)
            : base(_userDB)
        {
            this.Text = Utils.SoftwareName + " - Verwaltung Sachbearbeiter";
        }

        protected override void SetupBinding()
        {
            Bind(this.userDB.Sachbearbeiter.OrderBy(x => x.Nachname).ThenBy(x => x.Vorname).ToList(), "VollerName", "IdSachbearbeiter");
        }

        protected override Form GetAddEditForm(string id)
        {
            return new SachbearbeiterAddEditForm(id, this.userDB);
        }

        protected override void Remove(string id)
        {
            this.userDB.Sachbearbeiter.Remove(this.userDB.Sachbearbeiter.Find(id));
        }
    }
}
