/*
 * Describes a database entity through Entity Framework Core data annotations, with a long
 * surrogate key, two required text columns and a sort value. Each row must reference one
 * Schichtsorte row and may reference one SchichtFunktion row through its foreign-key columns. It
 * is also the principal side of many one-to-many relationships, and every dependent type points
 * back through a property named FidSchichtMischguttypNavigation. The constructor fills every
 * collection with an empty set so a new instance can collect dependents before it is saved.
 */
using Microsoft.EntityFrameworkCore;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using ProtoBuf;

namespace AsBerData.GeneratedModels
{
    public class SchichtMischgutTyp
    {
        /// <summary>
        /// Every collection starts as an empty HashSet, so code can call Add on a freshly
        /// constructed instance without a null check. EF Core then adds loaded dependents into
        /// these existing sets.
        /// </summary>
        public SchichtMischgutTyp()
        {
            AbzugBindemittelgehalt = new HashSet<AbzugBindemittelgehalt>();
            AbzugCalciumhydroxidgehalt = new HashSet<AbzugCalciumhydroxidgehalt>();
            AbzugDrainverhalten = new HashSet<AbzugDrainverhalten>();
            AbzugHaftzugfestigkeit = new HashSet<AbzugHaftzugfestigkeit>();
            AbzugHohlraumgehalt = new HashSet<AbzugHohlraumgehalt>();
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
            AnforderungSchichtdicke = new HashSet<AnforderungSchichtdicke>();
            AnforderungSchubfestigkeit = new HashSet<AnforderungSchubfestigkeit>();
            AnforderungSchubfestigkeitUeberbauung = new HashSet<AnforderungSchubfestigkeitUeberbauung>();
            AnforderungSpurrinnentiefe = new HashSet<AnforderungSpurrinnentiefe>();
            AnforderungStufeFertigerbahn = new HashSet<AnforderungStufeFertigerbahn>();
            AnforderungVersichtungsgrad = new HashSet<AnforderungVersichtungsgrad>();
            Mischgutmehrverbrauch = new HashSet<Mischgutmehrverbrauch>();
            SchichtMischgutTypBindemittel = new HashSet<SchichtMischgutTypBindemittel>();
            SchichtMischgutTypGesteinsklasse = new HashSet<SchichtMischgutTypGesteinsklasse>();
            SchichtMischgutTypGroesstkorn = new HashSet<SchichtMischgutTypGroesstkorn>();
        }

        /// <summary>
        /// By EF Core convention an integer key without a generation attribute is
        /// database-generated. A new instance can therefore keep the default zero and receives its
        /// real value on save.
        /// </summary>
        [Key]
        [Column("ID_schicht_mischguttyp")]
        public long IdSchichtMischguttyp {get; set;}
        /// <summary>
        /// Required maps to a NOT NULL column, so saving a null value fails at the database. An
        /// empty string is still accepted.
        /// </summary>
        [Required]
        public string Mischguttyp {get; set;}
        [Required]
        public string Schichtart {get; set;}
        /// <summary>
        /// The foreign key is not nullable, which makes the Schichtsorte relationship required.
        /// Every row must reference an existing Schichtsorte key when it is saved.
        /// </summary>
        [Column("FID_schichtsorte")]
        public long FidSchichtsorte {get; set;}
        /// <summary>
        /// The property is a long but is stored in an INT column, so values must stay within the
        /// 32-bit range to be written and read back unchanged.
        /// </summary>
        [Column(TypeName="INT")]
        public long Sortfield {get; set;}
        /// <summary>
        /// The foreign key is nullable, so the SchichtFunktion relationship is optional, and null
        /// means no function is linked.
        /// </summary>
        [Column("FID_schicht_funktion")]
        public long? FidSchichtFunktion {get; set;}

        /// <summary>
        /// ForeignKey binds this navigation to FidSchichtFunktion, and InverseProperty pairs it
        /// with the SchichtMischgutTyp property on SchichtFunktion, so both sides describe one
        /// relationship. Setting either the id or the navigation is enough for EF Core to fix up
        /// the other.
        /// </summary>
        [ForeignKey("FidSchichtFunktion")]
        [InverseProperty("SchichtMischgutTyp")]
        public virtual SchichtFunktion FidSchichtFunktionNavigation {get; set;}
        /// <summary>
        /// This is the same pairing as above, over the required FidSchichtsorte key.
        /// </summary>
        [ForeignKey("FidSchichtsorte")]
        [InverseProperty("SchichtMischgutTyp")]
        public virtual Schichtsorte FidSchichtsorteNavigation {get; set;}
        /// <summary>
        /// Each collection from here down names FidSchichtMischguttypNavigation as its inverse. EF
        /// Core therefore treats the dependent's reference and this collection as the two ends of
        /// one relationship, instead of pairing navigations by convention.
        /// </summary>
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<AbzugBindemittelgehalt> AbzugBindemittelgehalt {get; set;}
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<AbzugCalciumhydroxidgehalt> AbzugCalciumhydroxidgehalt {get; set;}
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<AbzugDrainverhalten> AbzugDrainverhalten {get; set;}
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<AbzugHaftzugfestigkeit> AbzugHaftzugfestigkeit {get; set;}
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<AbzugHohlraumgehalt> AbzugHohlraumgehalt {get; set;}
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<AbzugSchichtdicke> AbzugSchichtdicke {get; set;}
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<AbzugSchubfestigkeit> AbzugSchubfestigkeit {get; set;}
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<AbzugSpurrinnentiefe> AbzugSpurrinnentiefe {get; set;}
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<AbzugStufeFertigerbahn> AbzugStufeFertigerbahn {get; set;}
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<AbzugVerdichtungsgrad> AbzugVerdichtungsgrad {get; set;}
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<AnforderungBindemittelgehalt> AnforderungBindemittelgehalt {get; set;}
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<AnforderungCalciumHydroxidgehalt> AnforderungCalciumHydroxidgehalt {get; set;}
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<AnforderungDrainverhalten> AnforderungDrainverhalten {get; set;}
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<AnforderungEbenheit> AnforderungEbenheit {get; set;}
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<AnforderungHaftzugfestigkeit> AnforderungHaftzugfestigkeit {get; set;}
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<AnforderungHohlraumgehalt> AnforderungHohlraumgehalt {get; set;}
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<AnforderungSchichtdicke> AnforderungSchichtdicke {get; set;}
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<AnforderungSchubfestigkeit> AnforderungSchubfestigkeit {get; set;}
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<AnforderungSchubfestigkeitUeberbauung> AnforderungSchubfestigkeitUeberbauung {get; set;}
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<AnforderungSpurrinnentiefe> AnforderungSpurrinnentiefe {get; set;}
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<AnforderungStufeFertigerbahn> AnforderungStufeFertigerbahn {get; set;}
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<AnforderungVersichtungsgrad> AnforderungVersichtungsgrad {get; set;}
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<Mischgutmehrverbrauch> Mischgutmehrverbrauch {get; set;}
        /// <summary>
        /// Rows in this set link this type to SchichtBindemittelSorte rows, so the type can relate
        /// to many binder sorts through it.
        /// </summary>
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<SchichtMischgutTypBindemittel> SchichtMischgutTypBindemittel {get; set;}
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<SchichtMischgutTypGesteinsklasse> SchichtMischgutTypGesteinsklasse {get; set;}
        [InverseProperty("FidSchichtMischguttypNavigation")]
        public virtual ICollection<SchichtMischgutTypGroesstkorn> SchichtMischgutTypGroesstkorn {get; set;}
    }
}
