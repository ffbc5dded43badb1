/*
 * Maps a lookup entity with a required Bezeichnung that twelve kinds of Abzug and Anforderung rows
 * point to. Each of those classes carries a FidStrassentypNavigation property, and every
 * collection here is paired with it through InverseProperty. Loading a Strassentyp with its
 * collections therefore reaches, per kind, the rows that reference it. The two groups do not
 * mirror each other: AbzugPsv has no Anforderung counterpart here, and AnforderungVersichtungsgrad
 * has no Abzug one.
 */
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class Strassentyp
    {
        /// <summary>
        /// Each of the twelve collections is created empty. A collection property added below needs
        /// a matching line here, or it stays null on new instances and an Add call on it throws.
        /// </summary>
        public Strassentyp()
        {
            AbzugEbenheit = new HashSet<AbzugEbenheit>();
            AbzugHaftzugfestigkeit = new HashSet<AbzugHaftzugfestigkeit>();
            AbzugPsv = new HashSet<AbzugPsv>();
            AbzugSchichtdicke = new HashSet<AbzugSchichtdicke>();
            AnforderungEbenheit = new HashSet<AnforderungEbenheit>();
            AnforderungHaftzugfestigkeit = new HashSet<AnforderungHaftzugfestigkeit>();
            AnforderungSchichtdicke = new HashSet<AnforderungSchichtdicke>();
            AbzugSchubfestigkeit = new HashSet<AbzugSchubfestigkeit>();
            AbzugStufeFertigerbahn = new HashSet<AbzugStufeFertigerbahn>();
            AnforderungSchubfestigkeit = new HashSet<AnforderungSchubfestigkeit>();
            AnforderungStufeFertigerbahn = new HashSet<AnforderungStufeFertigerbahn>();
            AnforderungVersichtungsgrad = new HashSet<AnforderungVersichtungsgrad>();
        }

        [Key]
        [Column("ID_strassentyp")]
        public long IdStrassentyp { get; set; }
        [Required]
        public string Bezeichnung { get; set; }
        
        /// <summary>
        /// Every navigation below uses the same inverse name. The attribute looks that name up on
        /// the collection's element type, so the shared name is not ambiguous.
        /// </summary>
        [InverseProperty("FidStrassentypNavigation")]
        public virtual ICollection<AbzugEbenheit> AbzugEbenheit { get; set; }
        [InverseProperty("FidStrassentypNavigation")]
        public virtual ICollection<AbzugHaftzugfestigkeit> AbzugHaftzugfestigkeit { get; set; }
        [InverseProperty("FidStrassentypNavigation")]
        public virtual ICollection<AbzugPsv> AbzugPsv { get; set; }
        [InverseProperty("FidStrassentypNavigation")]
        public virtual ICollection<AbzugSchichtdicke> AbzugSchichtdicke { get; set; }
        [InverseProperty("FidStrassentypNavigation")]
        public virtual ICollection<AnforderungEbenheit> AnforderungEbenheit { get; set; }
        [InverseProperty("FidStrassentypNavigation")]
        public virtual ICollection<AnforderungHaftzugfestigkeit> AnforderungHaftzugfestigkeit { get; set; }
        [InverseProperty("FidStrassentypNavigation")]
        public virtual ICollection<AnforderungSchichtdicke> AnforderungSchichtdicke { get; set; }
        [InverseProperty("FidStrassentypNavigation")]
        public virtual ICollection<AbzugSchubfestigkeit> AbzugSchubfestigkeit { get; set; }
        [InverseProperty("FidStrassentypNavigation")]
        public virtual ICollection<AbzugStufeFertigerbahn> AbzugStufeFertigerbahn { get; set; }
        [InverseProperty("FidStrassentypNavigation")]
        public virtual ICollection<AnforderungSchubfestigkeit> AnforderungSchubfestigkeit { get; set; }
        [InverseProperty("FidStrassentypNavigation")]
        public virtual ICollection<AnforderungStufeFertigerbahn> AnforderungStufeFertigerbahn { get; set; }
        [InverseProperty("FidStrassentypNavigation")]
        public virtual ICollection<AnforderungVersichtungsgrad> AnforderungVersichtungsgrad { get; set; }
    }
}
