/*
 * Sets up and starts the web app. Both EF Core contexts run on SQLite files named by the
 * RestaurantConnection and DefaultConnection connection strings, Identity keeps its users in
 * ApplicationDbContext, and MVC answers with JSON that uses C# property names. Before serving, it
 * makes each database file's folder and tables, then adds the middleware and the default route.
 */
using System.IO;
using Microsoft.AspNetCore.Builder;
using Microsoft.AspNetCore.Identity;
using Microsoft.EntityFrameworkCore;
using Microsoft.Extensions.Configuration;
using Microsoft.Extensions.DependencyInjection;
using Microsoft.Extensions.Hosting;
using Restaurant.DataContext;
using Restaurant.Models;
using Restaurant.Services;

var builder = WebApplication.CreateBuilder(args);

// SQL Server is replaced by SQLite: one file per context (see appsettings.json).
builder.Services.AddDbContext<RestaurantDbContext>(o => o.UseSqlite(builder.Configuration.GetConnectionString("RestaurantConnection")));
builder.Services.AddDbContext<ApplicationDbContext>(o => o.UseSqlite(builder.Configuration.GetConnectionString("DefaultConnection")));
builder.Services.AddIdentity<ApplicationUser, IdentityRole>()
    .AddEntityFrameworkStores<ApplicationDbContext>()
    .AddDefaultTokenProviders();
builder.Services.AddTransient<IEmailSender, EmailSender>();
builder.Services.AddControllersWithViews()
    .AddJsonOptions(o => o.JsonSerializerOptions.PropertyNamingPolicy = null);

var app = builder.Build();

// The snapshot has no migrations: the tables are made from the model.
using (var scope = app.Services.CreateScope())
{
    foreach (var db in new DbContext[] { scope.ServiceProvider.GetRequiredService<RestaurantDbContext>(), scope.ServiceProvider.GetRequiredService<ApplicationDbContext>() })
    {
        var file = new Microsoft.Data.Sqlite.SqliteConnectionStringBuilder(db.Database.GetConnectionString()).DataSource;
        // SQLite makes a missing file but not a missing folder.
        Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(file)));
        // EnsureCreated does nothing when the database already has tables, so later model changes
        // don't reach an existing file.
        db.Database.EnsureCreated();
    }
}

if (!app.Environment.IsDevelopment())
    app.UseExceptionHandler("/Home/Error");
app.UseStaticFiles();
app.UseRouting();
app.UseAuthentication();
app.UseAuthorization();
app.MapControllerRoute("default", "{controller=Home}/{action=Index}/{id?}");
app.Run();

public partial class Program { }
