/*
 * Maps a Norm row with a required Bezeichnung, a required DatumVon and an optional DatumBis, and
 * is the principal side of many one-to-many relationships. Each collection is paired through
 * InverseProperty with a FidNormNavigation reference on the child type, so Entity Framework
 * matches that reference and this set as one relationship. The constructor fills every collection
 * with an empty set, so code can add children to a new Norm at once. Adding a child to a set, or
 * setting the child's FidNormNavigation, links it to this Norm once Entity Framework detects the
 * change.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class Norm
    {
        /// <summary>
        /// Because the sets start empty instead of null, a new Norm takes children through Add
        /// without null checks. The setters are public, and assigning null to one brings that check
        /// back.
        /// </summary>
        public Norm()
        {
            // The Abzug sets below are filled by Add calls or by Entity Framework when related
            // rows are loaded. A HashSet keeps a given instance only once, even if it is added
            // twice.
            AbzugBindemittelgehalt = new HashSet<AbzugBindemittelgehalt>();
            AbzugCalciumhydroxidgehalt = new HashSet<AbzugCalciumhydroxidgehalt>();
            AbzugDrainverhalten = new HashSet<AbzugDrainverhalten>();
            AbzugEbenheit = new HashSet<AbzugEbenheit>();
            AbzugHaftzugfestigkeit = new HashSet<AbzugHaftzugfestigkeit>();
            AbzugHohlraumgehalt = new HashSet<AbzugHohlraumgehalt>();
            AbzugKorngroessenverteilung = new HashSet<AbzugKorngroessenverteilung>();
            AbzugPsv = new HashSet<AbzugPsv>();
            AbzugSchichtdicke = new HashSet<AbzugSchichtdicke>();
            AbzugSchubfestigkeit = new HashSet<AbzugSchubfestigkeit>();
            AbzugSpurrinnentiefe = new HashSet<AbzugSpurrinnentiefe>();
            AbzugStufeFertigerbahn = new HashSet<AbzugStufeFertigerbahn>();
            AbzugVerdichtungsgrad = new HashSet<AbzugVerdichtungsgrad>();
            AnforderungBindemittelgehalt = new HashSet<AnforderungBindemittelgehalt>();
            AnforderungCalciumHydroxidgehalt = new HashSet<AnforderungCalciumHydroxidgehalt>();
            AnforderungDrainverhalten = new HashSet<AnforderungDrainverhalten>();
            AnforderungEbenheit = new HashSet<AnforderungEbenheit>();
            AnforderungHaftzugfestigkeit = new HashSet<AnforderungHaftzugfestigkeit>();
            AnforderungHohlraumgehalt = new HashSet<AnforderungHohlraumgehalt>();
            AnforderungKorngroessenverteilung = new HashSet<AnforderungKorngroessenverteilung>();
            AnforderungPsv = new HashSet<AnforderungPsv>();
            AnforderungSchichtdicke = new HashSet<AnforderungSchichtdicke>();
            AnforderungSchubfestigkeit = new HashSet<AnforderungSchubfestigkeit>();
            AnforderungSchubfestigkeitUeberbauung = new HashSet<AnforderungSchubfestigkeitUeberbauung>();
            AnforderungSpurrinnentiefe = new HashSet<AnforderungSpurrinnentiefe>();
            AnforderungStufeFertigerbahn = new HashSet<AnforderungStufeFertigerbahn>();
            AnforderungVersichtungsgrad = new HashSet<AnforderungVersichtungsgrad>();
            DeckelungQualitaetsabzug = new HashSet<DeckelungQualitaetsabzug>();
            // Mischgutmehrverbrauch does not override Equals, so this set compares by reference:
            // two separate instances with the same key are both kept.
            Mischgutmehrverbrauch = new HashSet<Mischgutmehrverbrauch>();
        }

        /// <summary>
        /// [Key] makes IdNorm the primary key in column ID_norm. Child rows refer to it through
        /// their own foreign-key columns, as Mischgutmehrverbrauch.FidNorm does.
        /// </summary>
        [Key]
        [Column("ID_norm")]
        public long IdNorm { get; set; }
        /// <summary>
        /// [Required] maps Bezeichnung to a column that does not accept null.
        /// </summary>
        [Required]
        public string Bezeichnung { get; set; }
        /// <summary>
        /// The CLR type is nullable, but [Required] maps the DATE column as non-null, so the
        /// database rejects a row whose DatumVon is null.
        /// </summary>
        [Required]
        [Column("Datum_von", TypeName = "DATE")]
        public DateTime? DatumVon { get; set; }
        /// <summary>
        /// Without [Required], Datum_bis is a nullable DATE column, so a Norm can be stored with
        /// DatumBis left empty.
        /// </summary>
        [Column("Datum_bis", TypeName = "DATE")]
        public DateTime? DatumBis { get; set; }

        /// <summary>
        /// InverseProperty names FidNormNavigation on AbzugBindemittelgehalt as the reference that
        /// points back here. Each Abzug collection that follows uses the same pairing with its own
        /// child type.
        /// </summary>
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AbzugBindemittelgehalt> AbzugBindemittelgehalt { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AbzugCalciumhydroxidgehalt> AbzugCalciumhydroxidgehalt { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AbzugDrainverhalten> AbzugDrainverhalten { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AbzugEbenheit> AbzugEbenheit { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AbzugHaftzugfestigkeit> AbzugHaftzugfestigkeit { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AbzugHohlraumgehalt> AbzugHohlraumgehalt { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AbzugKorngroessenverteilung> AbzugKorngroessenverteilung { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AbzugPsv> AbzugPsv { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AbzugSchichtdicke> AbzugSchichtdicke { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AbzugSchubfestigkeit> AbzugSchubfestigkeit { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AbzugSpurrinnentiefe> AbzugSpurrinnentiefe { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AbzugStufeFertigerbahn> AbzugStufeFertigerbahn { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AbzugVerdichtungsgrad> AbzugVerdichtungsgrad { get; set; }
        /// <summary>
        /// The Anforderung collections pair with FidNormNavigation in the same way. Each child type
        /// carries its own foreign key to IdNorm.
        /// </summary>
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AnforderungBindemittelgehalt> AnforderungBindemittelgehalt { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AnforderungCalciumHydroxidgehalt> AnforderungCalciumHydroxidgehalt { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AnforderungDrainverhalten> AnforderungDrainverhalten { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AnforderungEbenheit> AnforderungEbenheit { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AnforderungHaftzugfestigkeit> AnforderungHaftzugfestigkeit { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AnforderungHohlraumgehalt> AnforderungHohlraumgehalt { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AnforderungKorngroessenverteilung> AnforderungKorngroessenverteilung { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AnforderungPsv> AnforderungPsv { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AnforderungSchichtdicke> AnforderungSchichtdicke { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AnforderungSchubfestigkeit> AnforderungSchubfestigkeit { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AnforderungSchubfestigkeitUeberbauung> AnforderungSchubfestigkeitUeberbauung { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AnforderungSpurrinnentiefe> AnforderungSpurrinnentiefe { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AnforderungStufeFertigerbahn> AnforderungStufeFertigerbahn { get; set; }
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<AnforderungVersichtungsgrad> AnforderungVersichtungsgrad { get; set; }
        /// <summary>
        /// DeckelungQualitaetsabzug rows point back through FidNormNavigation, like the Abzug and
        /// Anforderung collections.
        /// </summary>
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<DeckelungQualitaetsabzug> DeckelungQualitaetsabzug { get; set; }
        /// <summary>
        /// Pairs with Mischgutmehrverbrauch.FidNormNavigation, whose ForeignKey attribute names
        /// FidNorm as the column holding this Norm's IdNorm.
        /// </summary>
        [InverseProperty("FidNormNavigation")]
        public virtual ICollection<Mischgutmehrverbrauch> Mischgutmehrverbrauch { get; set; }
    }
}
