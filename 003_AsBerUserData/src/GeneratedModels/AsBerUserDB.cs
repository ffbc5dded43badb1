/*
 * Entity Framework Core context over the same SQLite user file, exposing the three user tables.
 * When no options are passed in, it targets the path that CreateUserDB builds, so the file and its
 * tables must exist before queries run. RejectChanges undoes pending tracked edits in memory
 * without touching the database.
 */
using System.Linq;
using Microsoft.EntityFrameworkCore;

namespace AsBerUserData.GeneratedModels
{
    public class AsBerUserDB : DbContext
    {
        public AsBerUserDB()
        {
        }

        public AsBerUserDB(DbContextOptions<AsBerUserDB> options)
            : base(options)
        {
        }

        public virtual DbSet<Baufirma> Baufirma { get; set; }
        public virtual DbSet<Firma> Firma { get; set; }
        public virtual DbSet<Sachbearbeiter> Sachbearbeiter { get; set; }

        protected override void OnConfiguring(DbContextOptionsBuilder optionsBuilder)
        {
            if (!optionsBuilder.IsConfigured)
            {
                // These folder and file names repeat the constants in AsBerUserData, and both must
                // change together.
                optionsBuilder.UseSqlite("Filename=" + System.IO.Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData), "RENBEDOR_Asphalt_Berechnung", "UserData.sqlite"));
            }
        }

        protected override void OnModelCreating(ModelBuilder modelBuilder)
        {

        }

        // https://ef.readthedocs.io/en/latest/saving/disconnected-entities.html
        public void RejectChanges()
        {
            // ToList takes a snapshot because detaching entries changes the tracker's collection
            // during the loop.
            foreach (var entry in ChangeTracker.Entries().ToList())
            {
                switch (entry.State)
                {
                    case EntityState.Modified:
                        // Copying the original values back restores the entity object's own
                        // properties, not just its tracked state.
                        entry.CurrentValues.SetValues(entry.OriginalValues);
                        entry.State = EntityState.Unchanged;
                        break;
                    case EntityState.Added:
                        // Added entities were never saved, so detaching them drops them from the
                        // context.
                        entry.State = EntityState.Detached;
                        break;
                    case EntityState.Deleted:
                        entry.State = EntityState.Unchanged;
                        break;
                }
            }
        }
    }
}
