/*
 * Runs the whole web app in memory and drives it over HTTP. AppFactory swaps both connection
 * strings for SQLite files in its own temp folder. As a class fixture, one factory, and so one
 * pair of databases, serves every test here, so rows one test adds stay visible to the others, and
 * each test marks its rows with page-specific text. Tests seed rows either straight through
 * RestaurantDbContext or by posting JSON to a page's Insert, Update and Delete actions, then fetch
 * the page's HTML and look for the marker text.
 */
using System.Net.Http.Json;
using System.Text.Json;
using Microsoft.AspNetCore.Hosting;
using Microsoft.AspNetCore.Mvc.Testing;
using Microsoft.Data.Sqlite;
using Microsoft.Extensions.Configuration;
using Microsoft.Extensions.DependencyInjection;
using Restaurant.DataContext;
using Xunit;

namespace WebTests
{
    // The app as Program starts it, on its own temp SQLite files.
    public class AppFactory : WebApplicationFactory<Program>
    {
        /// <summary>
        /// Set when the factory is constructed, so the folder exists before ConfigureWebHost builds
        /// the connection strings from it.
        /// </summary>
        public readonly string Dir = Directory.CreateTempSubdirectory("webtests").FullName;

        /// <summary>
        /// These sources are added after the app's own settings, so they win and both contexts open
        /// files inside Dir.
        /// </summary>
        protected override void ConfigureWebHost(IWebHostBuilder builder) =>
            builder.ConfigureAppConfiguration(c => c.AddInMemoryCollection(new Dictionary<string, string>
            {
                ["ConnectionStrings:RestaurantConnection"] = $"Data Source={Dir}/restaurant.db",
                ["ConnectionStrings:DefaultConnection"] = $"Data Source={Dir}/identity.db",
            }));

        protected override void Dispose(bool disposing)
        {
            base.Dispose(disposing);
            // Pooled SQLite connections keep the files open, so the pools are cleared after the
            // host is disposed and before the folder is deleted, or the delete can fail on a
            // locked file.
            SqliteConnection.ClearAllPools();
            if (Directory.Exists(Dir)) Directory.Delete(Dir, true);
        }
    }

    /// <summary>
    /// xUnit makes a new WebTests for each test but passes the same AppFactory, so each test gets a
    /// fresh client on the shared host.
    /// </summary>
    public class WebTests : IClassFixture<AppFactory>
    {
        readonly AppFactory app;
        readonly HttpClient client;

        public WebTests(AppFactory app)
        {
            this.app = app;
            client = app.CreateClient();
        }

        async Task<JsonElement> Post(string url, object body)
        {
            var response = await client.PostAsJsonAsync(url, body);
            // A non-success status throws here and fails the test before the body is read as JSON.
            response.EnsureSuccessStatusCode();
            return await response.Content.ReadFromJsonAsync<JsonElement>();
        }

        [Fact]
        public async Task HostStartsAndHomePageAnswers()
        {
            var page = await client.GetStringAsync("/");
            Assert.Contains("Restaurant stock", page);
            // Program creates both databases at startup, and CreateClient starts the host, so both
            // files exist by the first request.
            Assert.True(File.Exists(Path.Combine(app.Dir, "restaurant.db")) && File.Exists(Path.Combine(app.Dir, "identity.db")));
        }

        [Fact]
        public async Task EachPageListsItsRows()
        {
            var pages = new Dictionary<string, Type>
            {
                ["ActiveStatus"] = typeof(Restaurant.Entities.Active), ["Brand"] = typeof(Restaurant.Entities.Brand),
                ["Category"] = typeof(Restaurant.Entities.Category), ["Department"] = typeof(Restaurant.Entities.Department),
                ["GLClassification"] = typeof(Restaurant.Entities.GlClassification), ["GLItem"] = typeof(Restaurant.Entities.GlItem),
                ["GLType"] = typeof(Restaurant.Entities.GlType), ["GeneralLedger"] = typeof(Restaurant.Entities.GlAccount),
                ["Pos"] = typeof(Restaurant.Entities.Pos), ["Product"] = typeof(Restaurant.Entities.Product),
                ["Ratio"] = typeof(Restaurant.Entities.Ratio), ["StockBin"] = typeof(Restaurant.Entities.StockBin),
                ["Stock"] = typeof(Restaurant.Entities.Stock), ["StockLocation"] = typeof(Restaurant.Entities.StockLocation),
                ["SubCategory"] = typeof(Restaurant.Entities.SubCategory),
            };
            using (var scope = app.Services.CreateScope())
            {
                var db = scope.ServiceProvider.GetRequiredService<RestaurantDbContext>();
                foreach (var (page, type) in pages)
                {
                    // Every string property of a blank entity gets the marker, so whichever text
                    // column the page shows contains it; other properties keep their defaults.
                    var row = Activator.CreateInstance(type);
                    foreach (var p in type.GetProperties().Where(p => p.PropertyType == typeof(string)))
                        p.SetValue(row, "row-" + page);
                    db.Add(row);
                }
                // All rows are saved in one call, and the scope ends before any request is made.
                db.SaveChanges();
            }
            foreach (var page in pages.Keys)
                Assert.Contains("row-" + page, await client.GetStringAsync("/" + page));
            // Stock's drop-down lists offer the names of the lookup rows.
            var stock = await client.GetStringAsync("/Stock");
            // The exact markup is matched, so each option's value must be the marker itself, e.g.
            // <option value="row-Brand">.
            foreach (var page in new[] { "Brand", "Product", "Ratio", "Category", "SubCategory", "ActiveStatus" })
                Assert.Contains($"<option value=\"row-{page}\">", stock);
        }

        [Theory]
        [InlineData("Brand", "BrandId", "BrandName")]
        [InlineData("Category", "CategoryId", "CategoryName")]
        [InlineData("Stock", "StockId", "ProductName")]
        public async Task RowIsAddedEditedAndDeletedThroughThePage(string page, string key, string name)
        {
            // The key is sent as 0, and the response echoes the saved row; its key property, read
            // under its C# name because Program turns off camelCase, holds the new id.
            var added = await Post($"/{page}/Insert", new { value = new Dictionary<string, object> { [key] = 0, [name] = "added-" + page }, action = "insert" });
            var id = added.GetProperty(key).GetInt32();
            Assert.Contains("added-" + page, await client.GetStringAsync("/" + page));

            await Post($"/{page}/Update", new { value = new Dictionary<string, object> { [key] = id, [name] = "edited-" + page }, action = "update", keyColumn = key, key = id });
            var list = await client.GetStringAsync("/" + page);
            Assert.Contains("edited-" + page, list);
            // The old name must be gone, which shows the row was changed in place and no second
            // row was added.
            Assert.DoesNotContain("added-" + page, list);

            await Post($"/{page}/Delete", new { key = id.ToString(), keyColumn = key, action = "remove" });
            Assert.DoesNotContain("edited-" + page, await client.GetStringAsync("/" + page));
        }

        [Fact]
        public async Task GeneralLedgerAccountNameIsBuiltFromItsThreeParts()
        {
            // GlAccountName is not sent. The server joins the three parts with hyphens, so 4000,
            // Sales and Food give 4000-Sales-Food, and returns the result in the saved row.
            var added = await Post("/GeneralLedger/Insert", new { value = new { GlAccountId = 0, GlAccountNameOne = "4000", GlAccountNameTwo = "Sales", GlAccountNameThree = "Food" }, action = "insert" });
            Assert.Equal("4000-Sales-Food", added.GetProperty("GlAccountName").GetString());

            var id = added.GetProperty("GlAccountId").GetInt32();
            // Only the third part changes, so the expected name shows that the join is redone on
            // update.
            var edited = await Post("/GeneralLedger/Update", new { value = new { GlAccountId = id, GlAccountNameOne = "4000", GlAccountNameTwo = "Sales", GlAccountNameThree = "Drink" }, action = "update", key = id });
            Assert.Equal("4000-Sales-Drink", edited.GetProperty("GlAccountName").GetString());
            Assert.Contains("4000-Sales-Drink", await client.GetStringAsync("/GeneralLedger"));
        }
    }
}
