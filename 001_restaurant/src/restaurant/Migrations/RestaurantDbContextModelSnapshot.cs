/*
 * Records the model Entity Framework Core last built for RestaurantDbContext. The migration tools
 * compare this snapshot with the current entity classes so that the next migration emits only the
 * differences. BuildModel declares each of the eighteen entities by full type name, with its
 * properties, key and table. Every entity here has a single int identity key and no relationships,
 * indexes or length limits, so the tables do not depend on one another. Editing this file by hand
 * changes what the next migration will contain.
 */
using Microsoft.EntityFrameworkCore;
using Microsoft.EntityFrameworkCore.Infrastructure;
using Microsoft.EntityFrameworkCore.Metadata;

namespace Restaurant.Migrations
{
    [DbContext(typeof(DataContext.RestaurantDbContext))]
    partial class RestaurantDbContextModelSnapshot : ModelSnapshot
    {
        protected override void BuildModel(ModelBuilder modelBuilder)
        {
            // The model-wide value generation strategy makes SQL Server use IDENTITY columns for
            // keys marked ValueGeneratedOnAdd, so the database assigns ids on insert.
            modelBuilder
                .HasAnnotation("ProductVersion", "2.0.0-rtm-26452")
                .HasAnnotation("SqlServer:ValueGenerationStrategy", SqlServerValueGenerationStrategy.IdentityColumn);

            // Entities are named by string, so the snapshot describes the stored model
            // independently of the current shape of the classes.
            modelBuilder.Entity("Restaurant.Entities.Active", b =>
                {
                    // With ValueGeneratedOnAdd and the identity strategy above, an Active inserted
                    // with ActiveId left at 0 gets its id from the database.
                    b.Property<int>("ActiveId")
                        .ValueGeneratedOnAdd();

                    // String properties carry no length or required settings, so on SQL Server
                    // they become nullable nvarchar(max) columns.
                    b.Property<string>("ActiveDescription");

                    b.Property<string>("ActiveName");

                    // The key is named explicitly; it matches the convention of type name plus Id.
                    b.HasKey("ActiveId");

                    // Table names come from the DbSet property names on RestaurantDbContext, hence
                    // the plural Actives.
                    b.ToTable("Actives");
                });

            modelBuilder.Entity("Restaurant.Entities.Brand", b =>
                {
                    b.Property<int>("BrandId")
                        .ValueGeneratedOnAdd();

                    b.Property<string>("BrandDescription");

                    b.Property<string>("BrandName");

                    b.HasKey("BrandId");

                    b.ToTable("Brands");
                });

            modelBuilder.Entity("Restaurant.Entities.Category", b =>
                {
                    b.Property<int>("CategoryId")
                        .ValueGeneratedOnAdd();

                    b.Property<string>("CategoryDescription");

                    b.Property<string>("CategoryName");

                    b.HasKey("CategoryId");

                    // This name follows the Catergories DbSet property, not the Category class
                    // name.
                    b.ToTable("Catergories");
                });

            modelBuilder.Entity("Restaurant.Entities.Department", b =>
                {
                    b.Property<int>("DepartmentId")
                        .ValueGeneratedOnAdd();

                    b.Property<string>("DepartmentDescription");

                    b.Property<string>("DepartmentName");

                    b.HasKey("DepartmentId");

                    b.ToTable("Departments");
                });

            modelBuilder.Entity("Restaurant.Entities.GlAccount", b =>
                {
                    b.Property<int>("GlAccountId")
                        .ValueGeneratedOnAdd();

                    b.Property<string>("GlAccountName");

                    b.Property<string>("GlAccountNameOne");

                    // Properties are listed alphabetically, not in class order, so
                    // GlAccountNameThree appears before GlAccountNameTwo.
                    b.Property<string>("GlAccountNameThree");

                    b.Property<string>("GlAccountNameTwo");

                    b.HasKey("GlAccountId");

                    b.ToTable("GlAccounts");
                });

            modelBuilder.Entity("Restaurant.Entities.GlClassification", b =>
                {
                    b.Property<int>("GlClassificationId")
                        .ValueGeneratedOnAdd();

                    b.Property<string>("GlClassificationName");

                    b.HasKey("GlClassificationId");

                    b.ToTable("GlClassifications");
                });

            modelBuilder.Entity("Restaurant.Entities.GlItem", b =>
                {
                    b.Property<int>("GlItemId")
                        .ValueGeneratedOnAdd();

                    b.Property<string>("GlItemName");

                    b.HasKey("GlItemId");

                    b.ToTable("GlItems");
                });

            modelBuilder.Entity("Restaurant.Entities.GlType", b =>
                {
                    b.Property<int>("GlTypeId")
                        .ValueGeneratedOnAdd();

                    // GlType's text column is plain Name, unlike the prefixed names of the other
                    // entities, so queries must use that column name.
                    b.Property<string>("Name");

                    b.HasKey("GlTypeId");

                    b.ToTable("GlTypes");
                });

            modelBuilder.Entity("Restaurant.Entities.Pos", b =>
                {
                    b.Property<int>("PosId")
                        .ValueGeneratedOnAdd();

                    b.Property<string>("PosDescription");

                    b.Property<string>("PosName");

                    b.HasKey("PosId");

                    // Poses is the DbSet property name on the context, so it becomes the table
                    // name.
                    b.ToTable("Poses");
                });

            modelBuilder.Entity("Restaurant.Entities.Product", b =>
                {
                    b.Property<int>("ProductId")
                        .ValueGeneratedOnAdd();

                    b.Property<string>("ProductDescription");

                    b.Property<string>("ProductName");

                    b.HasKey("ProductId");

                    b.ToTable("Products");
                });

            modelBuilder.Entity("Restaurant.Entities.PurchaseBulkUnit", b =>
                {
                    b.Property<int>("PurchaseBulkUnitId")
                        .ValueGeneratedOnAdd();

                    b.Property<string>("PurchaseBulkUnitDescription");

                    b.Property<string>("PurchaseBulkUnitName");

                    b.HasKey("PurchaseBulkUnitId");

                    b.ToTable("PurchaseBulkUnits");
                });

            modelBuilder.Entity("Restaurant.Entities.Ratio", b =>
                {
                    b.Property<int>("RatioId")
                        .ValueGeneratedOnAdd();

                    b.Property<string>("RatioName");

                    // Value is a non-nullable int, so every Ratio row stores a number, and 0 is
                    // saved when none is set.
                    b.Property<int>("Value");

                    b.HasKey("RatioId");

                    b.ToTable("Ratios");
                });

            modelBuilder.Entity("Restaurant.Entities.RecipeSellUnit", b =>
                {
                    b.Property<int>("RecipeSellUnitId")
                        .ValueGeneratedOnAdd();

                    b.Property<string>("RecipeSellUnitDescription");

                    b.Property<string>("RecipeSellUnitName");

                    b.HasKey("RecipeSellUnitId");

                    b.ToTable("RecipeSellUnits");
                });

            // Stock is the widest table. Every column except StockId is a string, including
            // prices, quantities and percentages, so the database does no numeric checking on
            // them.
            modelBuilder.Entity("Restaurant.Entities.Stock", b =>
                {
                    b.Property<int>("StockId")
                        .ValueGeneratedOnAdd();

                    b.Property<string>("Active");

                    b.Property<string>("BarcodeBulk");

                    b.Property<string>("BarcodeSingle");

                    // Brand, Category and similar columns are plain text with no foreign keys to
                    // the Brands or Catergories tables, so their values are not checked against
                    // those tables.
                    b.Property<string>("Brand");

                    b.Property<string>("Category");

                    b.Property<string>("CostOfSales");

                    b.Property<string>("GlAccount");

                    b.Property<string>("LastPurchaseVarianceAmount");

                    b.Property<string>("LastPurchaseVariancePercentage");

                    b.Property<string>("MinStockQty");

                    b.Property<string>("PercentageMarkUp");

                    // The column keeps the PerchaseBulkUnit spelling of the Stock property, and
                    // queries must match it exactly.
                    b.Property<string>("PerchaseBulkUnit");

                    b.Property<string>("Pos");

                    b.Property<string>("PreferedSupplier");

                    b.Property<string>("ProductName");

                    b.Property<string>("Profit");

                    b.Property<string>("PurchasePrBulk");

                    b.Property<string>("PurchasePrLastTransactionBulk");

                    b.Property<string>("PurchasePrSingle");

                    b.Property<string>("Ratio");

                    b.Property<string>("RecipeSellUnit");

                    b.Property<string>("RestaurantCode");

                    b.Property<string>("SellPrice");

                    b.Property<string>("ShelfOrder");

                    b.Property<string>("StockBin");

                    b.Property<string>("StockCostValue");

                    b.Property<string>("StockLocation");

                    b.Property<string>("StockTakeName");

                    b.Property<string>("SubCategory");

                    // StockId is the only key; nothing here makes barcodes or product names
                    // unique, so duplicate values are accepted.
                    b.HasKey("StockId");

                    b.ToTable("Stocks");
                });

            modelBuilder.Entity("Restaurant.Entities.StockBin", b =>
                {
                    b.Property<int>("StockBinId")
                        .ValueGeneratedOnAdd();

                    b.Property<string>("StockBinDescription");

                    b.Property<string>("StockBinName");

                    b.HasKey("StockBinId");

                    b.ToTable("StockBins");
                });

            modelBuilder.Entity("Restaurant.Entities.StockLocation", b =>
                {
                    b.Property<int>("StockLocationId")
                        .ValueGeneratedOnAdd();

                    b.Property<string>("StockLocationDescription");

                    b.Property<string>("StockLocationName");

                    b.HasKey("StockLocationId");

                    b.ToTable("StockLocations");
                });

            modelBuilder.Entity("Restaurant.Entities.StockTakeName", b =>
                {
                    b.Property<int>("StockTakeNameId")
                        .ValueGeneratedOnAdd();

                    b.Property<string>("StockTakeNameDescription");

                    b.Property<string>("StockTakeNameName");

                    b.HasKey("StockTakeNameId");

                    b.ToTable("StockTakeNames");
                });

            // No key ties a SubCategory to a Category in this model.
            modelBuilder.Entity("Restaurant.Entities.SubCategory", b =>
                {
                    b.Property<int>("SubCategoryId")
                        .ValueGeneratedOnAdd();

                    b.Property<string>("SubCategoryDescription");

                    b.Property<string>("SubCategoryName");

                    b.HasKey("SubCategoryId");

                    b.ToTable("SubCategories");
                });
        }
    }
}
