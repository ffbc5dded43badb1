/*
 * Checks the seeded reference data. For each mix type in Sortfield order, it builds one line from
 * the type's layer kind, function and name, then its grain sizes, binder kinds and rock classes,
 * and compares the lines with fixed text. The lookup tables are loaded into the context first, so
 * the navigation properties that the query reads are already filled.
 */
using System.Linq;
using AsBerData.GeneratedModels;
using Microsoft.EntityFrameworkCore;
using Xunit;

namespace AsBer.Tests
{
    public class ReferenceDataTests
    {
        [Fact]
        public void AsBerDB_ListsEachMixTypeWithItsGrainSizesBindersAndRockClasses()
        {
            using (var db = new AsBerDB())
            {
                // As SchichtOverviewControl.LoadData: loading the lookups into the context fills the navigations.
                db.SchichtMischgutTyp.Load();
                db.Schichtsorte.Load();
                db.SchichtFunktion.Load();
                db.SchichtMischgutTypGroesstkorn.Load();
                db.SchichtMischgutTypGesteinsklasse.Load();
                db.SchichtMischgutTypBindemittel.Load();

                // As SchichtControl.SetTypFilter lists them for the chosen type.
                var listed = db.SchichtMischgutTyp.OrderBy(x => x.Sortfield).ToList().Select(typ => string.Join("; ",
                    typ.FidSchichtsorteNavigation.Bezeichnung + " " + typ.FidSchichtFunktionNavigation?.Funktion + " " + typ.Mischguttyp,
                    string.Join(" ", typ.SchichtMischgutTypGroesstkorn.OrderBy(x => x.Groesstkorn).Select(x => x.Groesstkorn)),
                    string.Join(" ", db.SchichtBindemittelSorte.Where(x => typ.SchichtMischgutTypBindemittel.Select(y => y.FidSchichtBindemittelsorte).Contains(x.IdSchichtBindemittelsorte)).Select(x => x.Bindemittelsorte)),
                    string.Join(" ", db.SchichtGesteinsklasse.Where(x => typ.SchichtMischgutTypGesteinsklasse.Select(y => y.FidSchichtGesteinsklasse).Contains(x.IdSchichtGesteinsklasse)).Select(x => x.Gesteinsklasse))));

                // The double space in the MA line is an absent or empty function: a null from ?.
                // joins into the string as nothing between the two spaces.
                Assert.Equal(new[]
                {
                    "AC deck A2; 8 11; 70/100 PmB 45/80-65; G1 G4",
                    "AC trag T1; 16 22; 50/70 70/100; G4",
                    "MA  M1; 8 11; PmB 45/80-65; G1",
                }, listed);
            }
        }
    }
}
