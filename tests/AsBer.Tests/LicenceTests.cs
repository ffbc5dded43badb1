/*
 * Drives the licence check and the main window's licence jobs through real windows. Each test
 * first deletes the licence database so the check starts from scratch. Windows that open are
 * answered in order through Ui.Run, and the database is then inspected directly with SQLite. The
 * proxy test reads the stored row between its two dialog runs, so it sees both the saved state and
 * the cleared state.
 */
using System;
using System.Data.SQLite;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Xunit;

namespace AsBer.Tests
{
    /// <summary>
    /// The licence jobs as the program runs them: the check at its start, then the main window's
    /// "Lizenz" tab, on the licence database where the library keeps it.
    /// </summary>
    public class LicenceTests
    {
        /// <summary>
        /// This is the same fixed path the licence library uses, so deleting or reading it here
        /// affects the file the program itself opens.
        /// </summary>
        static readonly string Database = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "RENBEDORAsBer", "RENBEDORLic.fgd");

        /// <summary>
        /// The program's start on a machine without a licence: the check creates the licence
        /// database from its template and opens the licence assistant, which assistant answers
        /// (closed with Cancel without one). Returns CheckLicense's result, customer and error.
        /// </summary>
        static (bool valid, string customer, string error) CheckLicense(params Action<Form>[] assistant)
        {
            // Deleting the database before every call makes each test begin as a first start; the
            // check then recreates the file, which the first test asserts.
            File.Delete(Database);
            var licence = new RENBEDORLizenzAbo.RENBEDORLizenzAbo("RENBEDORAsBer", 11);
            (bool valid, string customer, string error) result = default;
            // The out arguments write into the captured local tuple, so its fields hold
            // CheckLicense's results once Ui.Run returns.
            Ui.Run(() => result.valid = licence.CheckLicense(out result.customer, out _, out result.error), assistant);
            return result;
        }

        [Fact]
        public void CheckLicense_OpensTheAssistant_WhichRefusesAMadeUpKey_AndIsFalseWhenItCloses()
        {
            string title = null;
            string refused = null;

            var (valid, customer, error) = CheckLicense(assistant =>
            {
                title = Ui.TextOf(assistant);
                // A key in the expected layout that is made up, so the assistant must reject it at
                // the next step.
                Ui.Type(Ui.Find<Control>(assistant, "txtTab1Lizenzkey"), "ABCDE-FGHIJ-KLMNO-PQRST-UVWXY-Z1234");
                // Mono's message box draws its text itself: it is no control's text.
                Ui.Run(() => Ui.Click(Ui.Find<Control>(assistant, "butTab1Weiter")), box =>
                {
                    // Because the text is drawn rather than shown in a control, it is read from
                    // the box's field instead.
                    refused = (string)Ui.Field(box, "msgbox_text");
                    // Setting DialogResult on a modal form closes it, which lets the click that
                    // opened the box return.
                    box.DialogResult = DialogResult.OK;
                });
                // Cancel closes the assistant without a licence, so CheckLicense reports false
                // with no customer and no error.
                Ui.Click(Ui.Find<Control>(assistant, "butTab1Abbruch"));
            });

            Assert.True(File.Exists(Database));
            Assert.Contains("Lizenzschlüssel", title);
            Assert.Equal("Der eingetragene Lizenzkey ist ungültig!", refused);
            Assert.False(valid);
            Assert.Null(customer);
            Assert.Null(error);
        }

        [Fact]
        public void Proxy_IsStoredInTheDatabase_ShownAgain_AndStoredClearedToo()
        {
            // With no handlers given, the check only recreates an empty licence database before
            // the main window starts.
            CheckLicense();
            MainForm main = Ui.StartMainForm();
            try
            {
                Ui.Run(() => Ui.Call(main, "btnLizenzProxy_Click"), proxy =>
                {
                    Ui.Type(Ui.Find<TextBox>(proxy, "txtSYSProxyServer"), "proxy.example:8080");
                    Ui.Type(Ui.Find<TextBox>(proxy, "txtSYSProxyUser"), "bauleitung");
                    Ui.Type(Ui.Find<TextBox>(proxy, "txtSYSProxyPassword"), "geheim");
                    // The password is typed into both boxes so the dialog accepts it as confirmed.
                    Ui.Type(Ui.Find<TextBox>(proxy, "txtSYSProxyPassword2"), "geheim");
                    Ui.Click(Ui.Find<Control>(proxy, "butSchreiben"));
                });
                // The row is read after the first save; the second dialog run then clears it, and
                // the final assertion compares against that.
                object[] stored = ProxyRow();

                Ui.Run(() => Ui.Call(main, "btnLizenzProxy_Click"), proxy =>
                {
                    Assert.Equal("proxy.example:8080", Ui.Find<TextBox>(proxy, "txtSYSProxyServer").Text);
                    Assert.Equal("bauleitung", Ui.Find<TextBox>(proxy, "txtSYSProxyUser").Text);
                    Assert.Equal("geheim", Ui.Find<TextBox>(proxy, "txtSYSProxyPassword").Text);
                    foreach (string name in new[] { "txtSYSProxyServer", "txtSYSProxyUser", "txtSYSProxyPassword", "txtSYSProxyPassword2" })
                        Ui.Type(Ui.Find<TextBox>(proxy, name), "");
                    Ui.Click(Ui.Find<Control>(proxy, "butSchreiben"));
                });

                Assert.Equal("proxy.example:8080", stored[0]);
                Assert.Equal("bauleitung", stored[1]);
                // The stored password must not contain the plain text, and its stored form ends
                // with two bars.
                Assert.DoesNotContain("geheim", (string)stored[2]);
                Assert.EndsWith("||", (string)stored[2]);
                // After clearing, all three columns hold empty strings rather than NULL.
                Assert.Equal(new object[] { "", "", "" }, ProxyRow().Take(3));
            }
            finally
            {
                Ui.Close(main);
            }
        }

        /// <summary>
        /// The one row of vgProxy: server, user, password as stored.
        /// </summary>
        static object[] ProxyRow()
        {
            using (var connection = new SQLiteConnection("Data Source=" + Database))
            using (var command = new SQLiteCommand("SELECT ProxyServer, ProxyUser, ProxyPassword FROM vgProxy", connection))
            {
                connection.Open();
                using (SQLiteDataReader reader = command.ExecuteReader())
                {
                    // Exactly one row must exist: the first Read must succeed and the second must
                    // find nothing.
                    Assert.True(reader.Read());
                    var row = new object[3];
                    reader.GetValues(row);
                    Assert.False(reader.Read());
                    return row;
                }
            }
        }

        [Theory]
        [InlineData("btnLizenzVerlaengern_Click", "butTab1Weiter")]
        [InlineData("btnLizenzDelete_Click", "butTab2Abbruch")]
        public void ProlongAndDelete_WithoutALicence_ShowTheirWindow_WhichClosesWithItsButton(string job, string button)
        {
            CheckLicense();
            MainForm main = Ui.StartMainForm();
            try
            {
                // Ui.Run returns the windows it answered, so seen lists each window that opened
                // during the job.
                var seen = Ui.Run(() => Ui.Call(main, job), wizard =>
                {
                    // The tick handler is called directly, so the wizard runs its start step
                    // without waiting for its timer.
                    Ui.Call(wizard, "timStart_Tick");
                    Control close = Ui.Find<Control>(wizard, button);
                    Assert.True(close.Visible);
                    Ui.Click(close);
                });

                // Only the job's own window opened; no further message box followed the click.
                Assert.Single(seen);
            }
            finally
            {
                Ui.Close(main);
            }
        }
    }
}
