/*
 * Entity Framework context for ASP.NET Core Identity, storing users as ApplicationUser and the
 * other Identity tables through the base class.
 */
using Microsoft.AspNetCore.Identity.EntityFrameworkCore;
using Microsoft.EntityFrameworkCore;
using Restaurant.Models;

namespace Restaurant.DataContext
{
    public class ApplicationDbContext : IdentityDbContext<ApplicationUser>
    {
        public ApplicationDbContext(DbContextOptions<ApplicationDbContext> options)
            : base(options)
        {
        }

        protected override void OnModelCreating(ModelBuilder builder)
        {
            // The base call maps the Identity tables; any custom mappings must come after it or
            // the base call would override them.
            base.OnModelCreating(builder);
        }
    }
}
