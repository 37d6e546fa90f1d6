/*
 * Entity Framework context for the restaurant's lookup and stock tables, kept apart from the
 * Identity context. Each DbSet exposes one entity as a table named after the property. The
 * constructor takes options typed to this context, so they cannot be confused with the Identity
 * context's options.
 */
using Microsoft.AspNetCore.Identity.EntityFrameworkCore;
using Microsoft.EntityFrameworkCore;
using Restaurant.Models;
using Restaurant.Entities;

namespace Restaurant.DataContext
{
    public class RestaurantDbContext : DbContext
    {
        public RestaurantDbContext(DbContextOptions<RestaurantDbContext> myoption) : base(myoption) { }

        public DbSet<Brand> Brands { set; get; }

        public DbSet<Product> Products { set; get; }

        public DbSet<Active> Actives { set; get; }

        /// <summary>
        /// The table name follows this property, so Category rows live in a table called
        /// Catergories; renaming the property renames the table in the next migration.
        /// </summary>
        public DbSet<Category> Catergories { set; get; }

        public DbSet<GlAccount> GlAccounts { set; get; }

        public DbSet<Pos> Poses { set; get; }

        public DbSet<PurchaseBulkUnit> PurchaseBulkUnits { set; get; }

        public DbSet<Ratio> Ratios { set; get; }

        public DbSet<RecipeSellUnit> RecipeSellUnits { set; get; }

        public DbSet<Stock> Stocks { set; get; }

        public DbSet<StockBin> StockBins { set; get; }

        public DbSet<StockLocation> StockLocations { set; get; }

        public DbSet<StockTakeName> StockTakeNames { set; get; }

        public DbSet<SubCategory> SubCategories { set; get; }

        public DbSet<Department> Departments { set; get; }

        public DbSet<GlType> GlTypes { set; get; }

        public DbSet<GlClassification> GlClassifications { set; get; }

        public DbSet<GlItem> GlItems { set; get; }
    }
}
