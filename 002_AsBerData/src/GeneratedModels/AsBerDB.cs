/*
 * Maps a SQLite database onto Entity Framework Core entity sets and lets a caller discard edits
 * that have not been saved. The sets cover Abzug and Anforderung rows and the lookup tables they
 * point to. OnConfiguring finds the database file the first time the context needs its options,
 * unless the caller already supplied configured options through the second constructor.
 * OnModelCreating declares that the application supplies every configured Id value. It also links
 * each dependent table to its lookup rows through Fid foreign keys, with client-side nulling on
 * delete. RejectChanges acts only on this instance's change tracker, so it has to run on the same
 * instance that holds the pending edits, before SaveChanges.
 */
using System.IO;
using System.Linq;
using System.Reflection;
using Microsoft.EntityFrameworkCore;
using System.Deployment.Application;
using AsBerData.GeneratedModels;

namespace AsBerData.GeneratedModels
{
    /// <summary>
    /// Each instance owns its own change tracker. Entities loaded, added or removed through one
    /// instance are tracked only there, and RejectChanges and SaveChanges see only that instance's
    /// entries.
    /// </summary>
    public class AsBerDB : DbContext
    {
        /// <summary>
        /// EF Core calls this while the context builds its options, after any options passed to the
        /// constructor have been applied. That is why it checks IsConfigured before choosing a
        /// provider.
        /// </summary>
        protected override void OnConfiguring(DbContextOptionsBuilder optionsBuilder)
        {
            
            // IsConfigured is true when options given to the second constructor already named a
            // provider. In that case the SQLite file lookup below is skipped, and a caller can
            // point the context at a different database without touching this code.
            if (!optionsBuilder.IsConfigured)
            {
                // Holds the absolute path of the SQLite file. Exactly one of the two branches
                // below assigns it.
                string userDbFile;
                // IsNetworkDeployed is true only when the application was started through a
                // ClickOnce deployment. Only then is CurrentDeployment available to read the
                // per-deployment data directory.
                if(ApplicationDeployment.IsNetworkDeployed)
                {
                    // The file name is appended to the ClickOnce data directory with a backslash.
                    // For a data directory D the database is D\AsBer.sqlite, so each deployment
                    // reads the copy inside its own data directory.
                    userDbFile = ApplicationDeployment.CurrentDeployment.DataDirectory + @"\" + "AsBer.sqlite";
                }
                else
                {
                    // The path is built from the location of the assembly that contains this
                    // context class, which need not be the started executable. For example, if
                    // that assembly is C:\Tools\AsBer\AsBerData.dll, the result is
                    // C:\Tools\AsBer\AsBer.sqlite. Path.Combine inserts the separator, unlike the
                    // string concatenation in the ClickOnce branch.
                    userDbFile = Path.Combine(Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location), "AsBer.sqlite");
                }
                // Builds the connection string "Filename=" plus the path. For the example above
                // that is Filename=C:\Tools\AsBer\AsBer.sqlite. With the SQLite provider's default
                // open mode a missing file is created as an empty database. A wrong path therefore
                // shows up later as missing tables, not as a file error here.
                optionsBuilder.UseSqlite("Filename=" + userDbFile);
            }
        }
        /// <summary>
        /// With this constructor no options are passed in, so IsConfigured is false and
        /// OnConfiguring always picks the file location itself.
        /// </summary>
        public AsBerDB()
        {
        }

        /// <summary>
        /// Takes options built elsewhere and hands them to DbContext. If they already name a
        /// provider, OnConfiguring leaves them untouched.
        /// </summary>
        public AsBerDB(DbContextOptions<AsBerDB> options)
            : base(options)
        {
        }

        /// <summary>
        /// Each DbSet exposes one entity type for querying, adding and removing. The properties are
        /// virtual, so a subclass can replace them. By EF Core convention a table name is taken
        /// from the DbSet property name unless the entity class overrides it. Renaming one of these
        /// properties can therefore change the table that is queried.
        /// </summary>
        public virtual DbSet<AbzugBindemittelgehalt> AbzugBindemittelgehalt { get; set; }
        public virtual DbSet<AbzugCalciumhydroxidgehalt> AbzugCalciumhydroxidgehalt { get; set; }
        public virtual DbSet<AbzugDrainverhalten> AbzugDrainverhalten { get; set; }
        public virtual DbSet<AbzugEbenheit> AbzugEbenheit { get; set; }
        public virtual DbSet<AbzugHaftzugfestigkeit> AbzugHaftzugfestigkeit { get; set; }
        public virtual DbSet<AbzugHohlraumgehalt> AbzugHohlraumgehalt { get; set; }
        public virtual DbSet<AbzugKorngroessenverteilung> AbzugKorngroessenverteilung { get; set; }
        public virtual DbSet<AbzugPsv> AbzugPsv { get; set; }
        public virtual DbSet<AbzugSchichtdicke> AbzugSchichtdicke { get; set; }
        public virtual DbSet<AbzugSchubfestigkeit> AbzugSchubfestigkeit { get; set; }
        public virtual DbSet<AbzugSpurrinnentiefe> AbzugSpurrinnentiefe { get; set; }
        public virtual DbSet<AbzugStufeFertigerbahn> AbzugStufeFertigerbahn { get; set; }
        public virtual DbSet<AbzugVerdichtungsgrad> AbzugVerdichtungsgrad { get; set; }
        /// <summary>
        /// The Anforderung sets form a second group. OnModelCreating links each of them to the same
        /// kind of lookup rows as the Abzug group: Norm always, plus some of Mischguttyp,
        /// Strassentyp, Bitumenart, Siebdurchgang, Bnlw and Gesteinsklasse.
        /// </summary>
        public virtual DbSet<AnforderungBindemittelgehalt> AnforderungBindemittelgehalt { get; set; }
        public virtual DbSet<AnforderungCalciumHydroxidgehalt> AnforderungCalciumHydroxidgehalt { get; set; }
        public virtual DbSet<AnforderungDrainverhalten> AnforderungDrainverhalten { get; set; }
        public virtual DbSet<AnforderungEbenheit> AnforderungEbenheit { get; set; }
        public virtual DbSet<AnforderungHaftzugfestigkeit> AnforderungHaftzugfestigkeit { get; set; }
        public virtual DbSet<AnforderungHohlraumgehalt> AnforderungHohlraumgehalt { get; set; }
        public virtual DbSet<AnforderungKorngroessenverteilung> AnforderungKorngroessenverteilung { get; set; }
        public virtual DbSet<AnforderungPsv> AnforderungPsv { get; set; }
        public virtual DbSet<AnforderungSchichtdicke> AnforderungSchichtdicke { get; set; }
        public virtual DbSet<AnforderungSchubfestigkeit> AnforderungSchubfestigkeit { get; set; }
        public virtual DbSet<AnforderungSchubfestigkeitUeberbauung> AnforderungSchubfestigkeitUeberbauung { get; set; }
        public virtual DbSet<AnforderungSpurrinnentiefe> AnforderungSpurrinnentiefe { get; set; }
        public virtual DbSet<AnforderungStufeFertigerbahn> AnforderungStufeFertigerbahn { get; set; }
        public virtual DbSet<AnforderungVersichtungsgrad> AnforderungVersichtungsgrad { get; set; }
        /// <summary>
        /// From here on the sets are lookup or master tables. Most are only configured with a
        /// never-generated key. Others, such as Norm, Strassentyp and SchichtMischgutTyp, are the
        /// principals that many of the tables above refer to through their Fid columns.
        /// </summary>
        public virtual DbSet<Bitumenart> Bitumenart { get; set; }
        public virtual DbSet<Bnlw> Bnlw { get; set; }
        public virtual DbSet<DeckelungQualitaetsabzug> DeckelungQualitaetsabzug { get; set; }
        public virtual DbSet<Mischgutmehrverbrauch> Mischgutmehrverbrauch { get; set; }
        public virtual DbSet<Norm> Norm { get; set; }
        public virtual DbSet<SchichtBindemittelSorte> SchichtBindemittelSorte { get; set; }
        public virtual DbSet<SchichtFunktion> SchichtFunktion { get; set; }
        public virtual DbSet<SchichtGesteinsklasse> SchichtGesteinsklasse { get; set; }
        public virtual DbSet<SchichtGroesstkorn> SchichtGroesstkorn { get; set; }
        public virtual DbSet<SchichtMischgutTyp> SchichtMischgutTyp { get; set; }
        public virtual DbSet<SchichtMischgutTypBindemittel> SchichtMischgutTypBindemittel { get; set; }
        public virtual DbSet<SchichtMischgutTypGesteinsklasse> SchichtMischgutTypGesteinsklasse { get; set; }
        public virtual DbSet<SchichtMischgutTypGroesstkorn> SchichtMischgutTypGroesstkorn { get; set; }
        public virtual DbSet<SchichtSpezialAnforderung> SchichtSpezialAnforderung { get; set; }
        public virtual DbSet<SchichtVorspritzmittel> SchichtVorspritzmittel { get; set; }
        public virtual DbSet<SchichtZusatzSorte> SchichtZusatzSorte { get; set; }
        public virtual DbSet<Schichtsorte> Schichtsorte { get; set; }
        public virtual DbSet<Siebdurchgang> Siebdurchgang { get; set; }
        public virtual DbSet<Strassentyp> Strassentyp { get; set; }

        /// <summary>
        /// EF Core builds the model from conventions, attributes on the entity classes and the
        /// calls below. It normally caches the result per context type, so this runs once and not
        /// for every new instance. Each block configures one entity: first its Id property, then
        /// each foreign key pointing to a lookup table.
        /// </summary>
        protected override void OnModelCreating(ModelBuilder modelBuilder)
        {
            // Links AbzugBindemittelgehalt to a Norm and to a SchichtMischgutTyp. Each of those
            // principals exposes the matching collection, so navigation works both ways.
            modelBuilder.Entity<AbzugBindemittelgehalt>(entity =>
            {
                // ValueGeneratedNever tells EF Core that the database does not produce this value,
                // so the application must set it before Add. For example, two new rows left at Id
                // 0 would get the same key, and the second Add on one context fails because that
                // key is already tracked.
                entity.Property(e => e.IdAbzugBindemittelgehalt).ValueGeneratedNever();

                // ClientSetNull means: when a Norm is removed, EF Core nulls FidNorm only on
                // dependents this context is tracking. The database is given no cascade rule.
                // Dependents that were never loaded keep their key, and the database's own foreign
                // key rule decides whether the delete succeeds.
                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AbzugBindemittelgehalt)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                // Same pattern for the SchichtMischgutTyp link: removing a mixture type clears
                // FidSchichtMischguttyp only on tracked rows of this table.
                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.AbzugBindemittelgehalt)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Same Norm and SchichtMischgutTyp pairing as the block above, with its own key
            // property.
            modelBuilder.Entity<AbzugCalciumhydroxidgehalt>(entity =>
            {
                entity.Property(e => e.IdAbzugCalciumhydroxidgehalt).ValueGeneratedNever();

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AbzugCalciumhydroxidgehalt)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.AbzugCalciumhydroxidgehalt)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Links to Norm and SchichtMischgutTyp. Changing one of these pairs means changing
            // both the HasOne navigation and the WithMany collection on the principal.
            modelBuilder.Entity<AbzugDrainverhalten>(entity =>
            {
                entity.Property(e => e.IdAbzugDrainverhalten).ValueGeneratedNever();

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AbzugDrainverhalten)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.AbzugDrainverhalten)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Unlike the blocks before it, this one is keyed to a Strassentyp instead of a mixture
            // type, alongside the Norm link.
            modelBuilder.Entity<AbzugEbenheit>(entity =>
            {
                entity.Property(e => e.IdAbzugEbenheit).ValueGeneratedNever();

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AbzugEbenheit)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidStrassentypNavigation)
                    .WithMany(p => p.AbzugEbenheit)
                    .HasForeignKey(d => d.FidStrassentyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Has four principals: Bitumenart, Norm, SchichtMischgutTyp and Strassentyp. Removing
            // any of them affects tracked rows here, and each one nulls only its own Fid column.
            modelBuilder.Entity<AbzugHaftzugfestigkeit>(entity =>
            {
                entity.Property(e => e.IdAbzugHaftzugfestigkeit).ValueGeneratedNever();

                entity.HasOne(d => d.FidBitumenartNavigation)
                    .WithMany(p => p.AbzugHaftzugfestigkeit)
                    .HasForeignKey(d => d.FidBitumenart)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AbzugHaftzugfestigkeit)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.AbzugHaftzugfestigkeit)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidStrassentypNavigation)
                    .WithMany(p => p.AbzugHaftzugfestigkeit)
                    .HasForeignKey(d => d.FidStrassentyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Norm and SchichtMischgutTyp, as for most Abzug tables.
            modelBuilder.Entity<AbzugHohlraumgehalt>(entity =>
            {
                entity.Property(e => e.IdAbzugHohlraumgehalt).ValueGeneratedNever();

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AbzugHohlraumgehalt)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.AbzugHohlraumgehalt)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });
            // Uses a Siebdurchgang row instead of a mixture type, so these rows are grouped by
            // sieve entry rather than by layer type.
            modelBuilder.Entity<AbzugKorngroessenverteilung>(entity =>
            {
                entity.Property(e => e.IdAbzugKorngroessenverteilung).ValueGeneratedNever();

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AbzugKorngroessenverteilung)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSiebdurchgangNavigation)
                    .WithMany(p => p.AbzugKorngroessenverteilung)
                    .HasForeignKey(d => d.FidSiebdurchgang)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Links to Norm and Strassentyp only. This table has no mixture type link.
            modelBuilder.Entity<AbzugPsv>(entity =>
            {
                entity.Property(e => e.IdAbzugPsv).ValueGeneratedNever();

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AbzugPsv)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidStrassentypNavigation)
                    .WithMany(p => p.AbzugPsv)
                    .HasForeignKey(d => d.FidStrassentyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Links to three principals: Norm, SchichtMischgutTyp and Strassentyp.
            modelBuilder.Entity<AbzugSchichtdicke>(entity =>
            {
                entity.Property(e => e.IdAbzugSchichtdicke).ValueGeneratedNever();

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AbzugSchichtdicke)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.AbzugSchichtdicke)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidStrassentypNavigation)
                    .WithMany(p => p.AbzugSchichtdicke)
                    .HasForeignKey(d => d.FidStrassentyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Same four principals as AbzugHaftzugfestigkeit: Bitumenart, Norm, SchichtMischgutTyp
            // and Strassentyp.
            modelBuilder.Entity<AbzugSchubfestigkeit>(entity =>
            {
                entity.Property(e => e.IdAbzugSchubfestigkeit).ValueGeneratedNever();

                entity.HasOne(d => d.FidBitumenartNavigation)
                    .WithMany(p => p.AbzugSchubfestigkeit)
                    .HasForeignKey(d => d.FidBitumenart)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AbzugSchubfestigkeit)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.AbzugSchubfestigkeit)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidStrassentypNavigation)
                    .WithMany(p => p.AbzugSchubfestigkeit)
                    .HasForeignKey(d => d.FidStrassentyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Norm and SchichtMischgutTyp.
            modelBuilder.Entity<AbzugSpurrinnentiefe>(entity =>
            {
                entity.Property(e => e.IdAbzugSpurrinnentiefe).ValueGeneratedNever();

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AbzugSpurrinnentiefe)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.AbzugSpurrinnentiefe)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Norm, SchichtMischgutTyp and Strassentyp, like AbzugSchichtdicke.
            modelBuilder.Entity<AbzugStufeFertigerbahn>(entity =>
            {
                entity.Property(e => e.IdAbzugStufeFertigerbahn).ValueGeneratedNever();

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AbzugStufeFertigerbahn)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.AbzugStufeFertigerbahn)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidStrassentypNavigation)
                    .WithMany(p => p.AbzugStufeFertigerbahn)
                    .HasForeignKey(d => d.FidStrassentyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Norm and SchichtMischgutTyp. This is the last Abzug block.
            modelBuilder.Entity<AbzugVerdichtungsgrad>(entity =>
            {
                entity.Property(e => e.IdAbzugVerdichtungsgrad).ValueGeneratedNever();

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AbzugVerdichtungsgrad)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.AbzugVerdichtungsgrad)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // The Anforderung blocks mirror the Abzug ones. Each principal exposes a separate
            // collection per table, so a Norm carries both an Abzug and an Anforderung collection
            // for the same topic.
            modelBuilder.Entity<AnforderungBindemittelgehalt>(entity =>
            {
                // The key property name differs per table, so copying a block requires renaming
                // the Id, the navigations and both collection names.
                entity.Property(e => e.IdAnforderungBindemittelgehalt).ValueGeneratedNever();

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AnforderungBindemittelgehalt)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.AnforderungBindemittelgehalt)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // The key here is IdAnforderungCalciumhydroxidgehalt, while the entity and collection
            // use the spelling CalciumHydroxidgehalt. Each lambda must keep the spelling of the
            // member it refers to.
            modelBuilder.Entity<AnforderungCalciumHydroxidgehalt>(entity =>
            {
                entity.Property(e => e.IdAnforderungCalciumhydroxidgehalt).ValueGeneratedNever();

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AnforderungCalciumHydroxidgehalt)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.AnforderungCalciumHydroxidgehalt)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Norm and SchichtMischgutTyp.
            modelBuilder.Entity<AnforderungDrainverhalten>(entity =>
            {
                entity.Property(e => e.IdAnforderungDrainverhalten).ValueGeneratedNever();

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AnforderungDrainverhalten)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.AnforderungDrainverhalten)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Unlike AbzugEbenheit, this table also links to a mixture type, giving three
            // principals: Norm, SchichtMischgutTyp and Strassentyp.
            modelBuilder.Entity<AnforderungEbenheit>(entity =>
            {
                entity.Property(e => e.IdAnforderungEbenheit).ValueGeneratedNever();

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AnforderungEbenheit)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.AnforderungEbenheit)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidStrassentypNavigation)
                    .WithMany(p => p.AnforderungEbenheit)
                    .HasForeignKey(d => d.FidStrassentyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Four principals, matching AbzugHaftzugfestigkeit.
            modelBuilder.Entity<AnforderungHaftzugfestigkeit>(entity =>
            {
                entity.Property(e => e.IdAnforderungHaftzugfestigkeit).ValueGeneratedNever();

                entity.HasOne(d => d.FidBitumenartNavigation)
                    .WithMany(p => p.AnforderungHaftzugfestigkeit)
                    .HasForeignKey(d => d.FidBitumenart)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AnforderungHaftzugfestigkeit)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.AnforderungHaftzugfestigkeit)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidStrassentypNavigation)
                    .WithMany(p => p.AnforderungHaftzugfestigkeit)
                    .HasForeignKey(d => d.FidStrassentyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // The only entity configured with a Bnlw link, next to Norm and SchichtMischgutTyp. A
            // Bnlw row is principal only for this table.
            modelBuilder.Entity<AnforderungHohlraumgehalt>(entity =>
            {
                entity.Property(e => e.IdAnforderungHohlraumgehalt).ValueGeneratedNever();

                entity.HasOne(d => d.FidBnlwNavigation)
                    .WithMany(p => p.AnforderungHohlraumgehalt)
                    .HasForeignKey(d => d.FidBnlw)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AnforderungHohlraumgehalt)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.AnforderungHohlraumgehalt)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Grouped by Siebdurchgang, like AbzugKorngroessenverteilung.
            modelBuilder.Entity<AnforderungKorngroessenverteilung>(entity =>
            {
                entity.Property(e => e.IdAnforderungKorngroessenverteilung).ValueGeneratedNever();

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AnforderungKorngroessenverteilung)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSiebdurchgangNavigation)
                    .WithMany(p => p.AnforderungKorngroessenverteilung)
                    .HasForeignKey(d => d.FidSiebdurchgang)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Links to a SchichtGesteinsklasse instead of a Strassentyp, unlike AbzugPsv.
            modelBuilder.Entity<AnforderungPsv>(entity =>
            {
                entity.Property(e => e.IdAnforderungPsv).ValueGeneratedNever();

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AnforderungPsv)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtGesteinsklasseNavigation)
                    .WithMany(p => p.AnforderungPsv)
                    .HasForeignKey(d => d.FidSchichtGesteinsklasse)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Norm, SchichtMischgutTyp and Strassentyp.
            modelBuilder.Entity<AnforderungSchichtdicke>(entity =>
            {
                entity.Property(e => e.IdAnforderungSchichtdicke).ValueGeneratedNever();

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AnforderungSchichtdicke)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.AnforderungSchichtdicke)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidStrassentypNavigation)
                    .WithMany(p => p.AnforderungSchichtdicke)
                    .HasForeignKey(d => d.FidStrassentyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Four principals, matching AbzugSchubfestigkeit.
            modelBuilder.Entity<AnforderungSchubfestigkeit>(entity =>
            {
                entity.Property(e => e.IdAnforderungSchubfestigkeit).ValueGeneratedNever();

                entity.HasOne(d => d.FidBitumenartNavigation)
                    .WithMany(p => p.AnforderungSchubfestigkeit)
                    .HasForeignKey(d => d.FidBitumenart)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AnforderungSchubfestigkeit)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.AnforderungSchubfestigkeit)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidStrassentypNavigation)
                    .WithMany(p => p.AnforderungSchubfestigkeit)
                    .HasForeignKey(d => d.FidStrassentyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Has no Abzug counterpart in this model. It links to Norm and SchichtMischgutTyp.
            modelBuilder.Entity<AnforderungSchubfestigkeitUeberbauung>(entity =>
            {
                entity.Property(e => e.IdAnforderungSchubfestigkeitUeberbauung).ValueGeneratedNever();

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AnforderungSchubfestigkeitUeberbauung)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.AnforderungSchubfestigkeitUeberbauung)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Norm and SchichtMischgutTyp.
            modelBuilder.Entity<AnforderungSpurrinnentiefe>(entity =>
            {
                entity.Property(e => e.IdAnforderungSpurrinnentiefe).ValueGeneratedNever();

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AnforderungSpurrinnentiefe)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.AnforderungSpurrinnentiefe)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Norm, SchichtMischgutTyp and Strassentyp.
            modelBuilder.Entity<AnforderungStufeFertigerbahn>(entity =>
            {
                entity.Property(e => e.IdAnforderungStufeFertigerbahn).ValueGeneratedNever();

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AnforderungStufeFertigerbahn)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.AnforderungStufeFertigerbahn)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidStrassentypNavigation)
                    .WithMany(p => p.AnforderungStufeFertigerbahn)
                    .HasForeignKey(d => d.FidStrassentyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // The entity, set and collection are spelled AnforderungVersichtungsgrad, while the
            // key property is IdAnforderungVerdichtungsgrad. Both names must stay as they are for
            // the lambdas to compile.
            modelBuilder.Entity<AnforderungVersichtungsgrad>(entity =>
            {
                entity.Property(e => e.IdAnforderungVerdichtungsgrad).ValueGeneratedNever();

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.AnforderungVersichtungsgrad)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.AnforderungVersichtungsgrad)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidStrassentypNavigation)
                    .WithMany(p => p.AnforderungVersichtungsgrad)
                    .HasForeignKey(d => d.FidStrassentyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });
            // Lookup tables from here on. Only the key is configured, and any relationships come
            // from the dependent side configured above.
            modelBuilder.Entity<Bitumenart>(entity =>
            {
                entity.Property(e => e.IdBitumenart).ValueGeneratedNever();
            });

            // Principal only for AnforderungHohlraumgehalt.
            modelBuilder.Entity<Bnlw>(entity =>
            {
                entity.Property(e => e.IdBnlw).ValueGeneratedNever();
            });

            // Depends on Norm only, so removing a Norm nulls FidNorm on tracked rows here too.
            modelBuilder.Entity<DeckelungQualitaetsabzug>(entity =>
            {
                entity.Property(e => e.IdDeckelungQualitaetsabzug).ValueGeneratedNever();

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.DeckelungQualitaetsabzug)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Norm and SchichtMischgutTyp.
            modelBuilder.Entity<Mischgutmehrverbrauch>(entity =>
            {
                entity.Property(e => e.IdMischgutmehrverbrauch).ValueGeneratedNever();

                entity.HasOne(d => d.FidNormNavigation)
                    .WithMany(p => p.Mischgutmehrverbrauch)
                    .HasForeignKey(d => d.FidNorm)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.Mischgutmehrverbrauch)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Norm is the principal that almost every dependent table above points to through
            // FidNorm. Removing a tracked Norm can therefore mark many tracked rows across many
            // sets as Modified.
            modelBuilder.Entity<Norm>(entity =>
            {
                entity.Property(e => e.IdNorm).ValueGeneratedNever();
            });

            modelBuilder.Entity<SchichtBindemittelSorte>(entity =>
            {
                entity.Property(e => e.IdSchichtBindemittelsorte).ValueGeneratedNever();
            });

            modelBuilder.Entity<SchichtFunktion>(entity =>
            {
                entity.Property(e => e.IdSchichtFunktion).ValueGeneratedNever();
            });

            modelBuilder.Entity<SchichtGesteinsklasse>(entity =>
            {
                entity.Property(e => e.IdSchichtGesteinsklasse).ValueGeneratedNever();
            });

            modelBuilder.Entity<SchichtGroesstkorn>(entity =>
            {
                entity.Property(e => e.IdSchichtGroesstkorn).ValueGeneratedNever();
            });

            // SchichtMischgutTyp is itself a dependent of Schichtsorte while serving as principal
            // for most Abzug and Anforderung tables. Removing a Schichtsorte nulls FidSchichtsorte
            // on tracked mixture types but does not reach their own dependents.
            modelBuilder.Entity<SchichtMischgutTyp>(entity =>
            {
                entity.Property(e => e.IdSchichtMischguttyp).ValueGeneratedNever();
                entity.HasOne(d => d.FidSchichtsorteNavigation)
                    .WithMany(p => p.SchichtMischgutTyp)
                    .HasForeignKey(d => d.FidSchichtsorte)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Pairs a SchichtMischgutTyp with a SchichtBindemittelSorte through two foreign keys,
            // each nulled on the client when its principal is removed.
            modelBuilder.Entity<SchichtMischgutTypBindemittel>(entity =>
            {
                entity.Property(e => e.IdSchichtMischgutTypBindemittel).ValueGeneratedNever();

                entity.HasOne(d => d.FidSchichtBindemittelsorteNavigation)
                    .WithMany(p => p.SchichtMischgutTypBindemittel)
                    .HasForeignKey(d => d.FidSchichtBindemittelsorte)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.SchichtMischgutTypBindemittel)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Pairs a SchichtMischgutTyp with a SchichtGesteinsklasse. The key configured here is
            // the property IdSchichtMischguttypGroesstkorn of this entity.
            modelBuilder.Entity<SchichtMischgutTypGesteinsklasse>(entity =>
            {
                entity.Property(e => e.IdSchichtMischguttypGroesstkorn).ValueGeneratedNever();

                entity.HasOne(d => d.FidSchichtGesteinsklasseNavigation)
                    .WithMany(p => p.SchichtMischgutTypGesteinsklasse)
                    .HasForeignKey(d => d.FidSchichtGesteinsklasse)
                    .OnDelete(DeleteBehavior.ClientSetNull);

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.SchichtMischgutTypGesteinsklasse)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });

            // Only the mixture type link is configured for this entity.
            modelBuilder.Entity<SchichtMischgutTypGroesstkorn>(entity =>
            {
                entity.Property(e => e.IdSchichtMischguttypGroesstkorn).ValueGeneratedNever();

                entity.HasOne(d => d.FidSchichtMischguttypNavigation)
                    .WithMany(p => p.SchichtMischgutTypGroesstkorn)
                    .HasForeignKey(d => d.FidSchichtMischguttyp)
                    .OnDelete(DeleteBehavior.ClientSetNull);
            });
            // Key-only lookup.
            modelBuilder.Entity<SchichtSpezialAnforderung>(entity =>
            {
                entity.Property(e => e.IdSchichtSpezialanforderung).ValueGeneratedNever();
            });

            // Key-only lookup.
            modelBuilder.Entity<SchichtVorspritzmittel>(entity =>
            {
                entity.Property(e => e.IdSchichtVorspritzmittel).ValueGeneratedNever();
            });

            // Key-only lookup.
            modelBuilder.Entity<SchichtZusatzSorte>(entity =>
            {
                entity.Property(e => e.IdSchichtZusatzsorte).ValueGeneratedNever();
            });

            // Principal for SchichtMischgutTyp through FidSchichtsorte.
            modelBuilder.Entity<Schichtsorte>(entity =>
            {
                entity.Property(e => e.IdSchichtsorte).ValueGeneratedNever();
            });

            // Principal for the two Korngroessenverteilung tables.
            modelBuilder.Entity<Siebdurchgang>(entity =>
            {
                entity.Property(e => e.IdSiebdurchgang).ValueGeneratedNever();
            });

            // Principal for the Strassentyp-linked Abzug and Anforderung tables.
            modelBuilder.Entity<Strassentyp>(entity =>
            {
                entity.Property(e => e.IdStrassentyp).ValueGeneratedNever();
            });
        }

        /// <summary>
        /// This method rejects any changes that haven't been saved yet.
        /// </summary>
        public void RejectChanges()
        {
            // ToList copies the entries first, because setting an entry to Detached removes it
            // from the change tracker while the loop is still running. Iterating the live sequence
            // could then skip entries or fail.
            foreach (var entry in ChangeTracker.Entries().ToList())
            {
                // Entries in Unchanged or Detached state match no case and are left as they are.
                switch (entry.State)
                {
                    // Modified also covers tracked dependents whose FidNorm or other Fid was
                    // nulled by a ClientSetNull removal. Restoring them here puts the original
                    // keys back.
                    case EntityState.Modified:
                        // SetValues copies scalar property values only. For example, an entity
                        // whose value changed from 3 to 5 shows 3 again afterwards. Navigation
                        // properties are not rewound by this line.
                        entry.CurrentValues.SetValues(entry.OriginalValues);
                        // Without marking the entry Unchanged it would stay Modified, and the next
                        // SaveChanges would write the restored values back as an update.
                        entry.State = EntityState.Unchanged;
                        break;
                    case EntityState.Added:
                        // An added entity is dropped from tracking, so SaveChanges will not insert
                        // it. The object itself still holds its values in memory.
                        entry.State = EntityState.Detached;
                        break;
                    case EntityState.Deleted:
                        // A removed entity becomes Unchanged again, so SaveChanges will not delete
                        // it. Its current values are kept as they are at this point.
                        entry.State = EntityState.Unchanged;
                        break;
                }
            }
        }
    }
}
