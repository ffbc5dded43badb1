/*
 * Wraps the ZalveVan license library for one application name and license ID, offering license
 * check, renewal and deletion, two modal test dialogs and a proxy setup. Each license operation
 * creates a library object in a using block, reads one status property and turns any exception
 * into an error string instead of throwing. Both fields are set once in the constructor; only
 * CheckLicense passes the license ID on.
 */
using ZalveVan;
using System;
using System.Windows.Forms;
using static ZalveVan.clsLizenzStart;

namespace RENBEDORLizenzAbo
{
    public class RENBEDORLizenzAbo
    {
        // Fields
        private readonly string appName;
        private readonly int lizenzID;

        public RENBEDORLizenzAbo(string _appName, int _lizenzID)
        {
            appName = _appName;
            lizenzID = _lizenzID;
        }

        /// <summary>
        /// Customer and end date are filled only when the license is valid; a valid license without
        /// an end date still returns true, but sets error and leaves the date at DateTime.MinValue,
        /// so callers should read error even on true.
        /// </summary>
        public bool CheckLicense(out string lizenzKunde, out DateTime licenseValidDate, out string error)
        {
            lizenzKunde = null;
            error = null;
            licenseValidDate = DateTime.MinValue;
            bool isLicenseValid = false;
            try
            {
                using (clsLizenzStart obj = new clsLizenzStart(appName, lizenzID))
                {
                    isLicenseValid = obj.CurrentLizenzGueltig;
                    if (isLicenseValid)
                    {
                        lizenzKunde = obj.CurrentLizenzDetail.Kunde;
                        if (obj.CurrentLizenzDetail.datGueltigBis.HasValue)
                        {
                            licenseValidDate = obj.CurrentLizenzDetail.datGueltigBis.Value;
                        }
                        else
                        {
                            error = @"Fehler beim Lizenzieren: datGueltigBis hat keinen Wert!";
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                // The full exception text follows a line break; if the failure comes after
                // validity was read as true, true is returned together with this error.
                error = @"Fehler beim Lizenzieren:" + "\r\n" + ex;
            }
            return isLicenseValid;
        }

        /// <summary>
        /// Returns true only when the renew object reports success; on plain failure error stays
        /// null.
        /// </summary>
        public bool ProlongLicense(out string error)
        {
            error = null;
            try
            {
                using (clsLizenzRenew obj = new clsLizenzRenew(appName))
                {
                    if (obj.CurrentLizenzRenew)
                    {
                        return true;
                    }
                }
            }
            catch (Exception ex)
            {
                error = @"Fehler beim Verlängern der Lizenz:" + "\r\n" + ex;
            }
            return false;
        }

        public bool DeleteLicense(out string error)
        {
            error = null;
            try
            {
                using (clsLizenzDelete obj = new clsLizenzDelete(appName))
                {
                    if (obj.CurrentLizenzGeloescht)
                    {
                        return true;
                    }
                }
            }
            catch (Exception ex)
            {
                error = @"Fehler beim Löschen der Lizenz:" + "\r\n" + ex;
            }
            return false;
        }

        /// <summary>
        /// Unlike the license methods, exceptions from the dialog are not caught here.
        /// </summary>
        public void TestDataDirectory()
        {
            using (frmDBPfadACLTesten f = new frmDBPfadACLTesten())
            {
                f.ShowDialog();
            }
        }

        public void TestOnlineConnection()
        {
            using (frmZalveVanTesten f = new frmZalveVanTesten())
            {
                f.ShowDialog();
            }
        }

        public void SetProxyServer()
        {
            // The proxy object is only constructed and disposed, so all its effect lies in those
            // two steps.
            using (clsLizenzProxy obj = new clsLizenzProxy(appName))
            {
            }
        }
    }
}
