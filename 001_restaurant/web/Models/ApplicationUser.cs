using Microsoft.AspNetCore.Identity;

namespace Restaurant.Models
{
    // The Identity user of ApplicationDbContext; the app adds no fields.
    public class ApplicationUser : IdentityUser
    {
    }
}
