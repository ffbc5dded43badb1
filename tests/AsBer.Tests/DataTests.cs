/*
 * Checks the data layer without the main window. CreateUserDB must build a user database in which
 * a Firma can be stored and then read back through a fresh context. GetRENBEDORLink must map link
 * types to addresses. A BauprojektModel with one layer must survive a protobuf round trip through
 * a temp file. Test parallelization is turned off for the whole assembly because these tests
 * change the process-wide current directory, and several test classes work on the same on-disk
 * databases.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using AsBerData.Models;
using AsBerUserData.GeneratedModels;
using MilaNor;
using ProtoBuf;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace AsBer.Tests
{
    public class DataTests
    {
        [Fact]
        public void CreateUserDB_MakesTheTablesThatAsBerUserDBStoresAFirmaIn()
        {
            // The program may be started from another folder; the definition lies beside it.
            string folder = Environment.CurrentDirectory;
            // The current directory belongs to the whole process, so the finally block must
            // restore it before anything else in the test run relies on it.
            Environment.CurrentDirectory = Path.GetTempPath();
            try
            {
                // The flag is passed as the program passes it; on failure, the returned message
                // becomes the assertion's text.
                var (ok, message) = AsBerUserData.AsBerUserData.CreateUserDB(true);
                Assert.True(ok, message);
            }
            finally
            {
                Environment.CurrentDirectory = folder;
            }

            // A fresh id keeps this row apart from rows left by earlier runs in the same user
            // database.
            string id = Guid.NewGuid().ToString();
            using (var db = new AsBerUserDB())
            {
                db.Firma.Add(new Firma { IdFirma = id, Firmenname = "Prüfanstalt Graz", PlzOrt = "8010 Graz" });
                db.SaveChanges();
                // The other tables only need to exist and be queryable here; they stay empty
                // because nothing is added to them.
                Assert.Equal(0, db.Baufirma.Count());
                Assert.Equal(0, db.Sachbearbeiter.Count());
            }
            // A second context makes Find read the row from the database instead of returning the
            // entity the first context still tracks.
            using (var db = new AsBerUserDB())
            {
                Assert.Equal("8010 Graz", db.Firma.Find(id).PlzOrt);
            }
        }

        [Fact]
        public void GetRENBEDORLink_GivesTheTypesOwnLinkOrTheDefault()
        {
            Assert.Equal("www.portal.example/default.aspx?loc=rvs", MilaNor.MilaNor.GetRENBEDORLink(RENBEDORLinkTyp.RVS));
            Assert.Equal("www.portal.example", MilaNor.MilaNor.GetRENBEDORLink(RENBEDORLinkTyp.AGB));
        }

        [Fact]
        public void Bauprojekt_WithALayer_SurvivesSaveAndLoad()
        {
            var schicht = new SchichtModel(1) { MischgutTypID = 2, Groesstkorn = 11, Solldicke = 4.5f, Flaeche = 1200f, Einheitspreis = 12.35M };
            var projekt = new BauprojektModel { Strasse = "B 70", StrassentypID = 1, BnlwID = 2, MaxGesamtAbzug = 0.2, Schichten = new List<SchichtModel> { schicht } };

            // GetTempFileName creates an empty file, which File.Create then overwrites with the
            // serialized project.
            string file = Path.GetTempFileName();
            using (var stream = File.Create(file))
                Serializer.Serialize(stream, projekt);
            BauprojektModel loaded;
            using (var stream = File.OpenRead(file))
                loaded = Serializer.Deserialize<BauprojektModel>(stream);
            File.Delete(file);

            Assert.Equal("B 70", loaded.Strasse);
            Assert.Equal(0.2, loaded.MaxGesamtAbzug);
            var s = Assert.Single(loaded.Schichten);
            // The comparison as one tuple checks all five layer fields at once; 2L is needed
            // because MischgutTypID is compared as a long.
            Assert.Equal((2L, 11, 4.5f, 1200f, 12.35M), (s.MischgutTypID, s.Groesstkorn, s.Solldicke, s.Flaeche, s.Einheitspreis));
        }
    }
}
