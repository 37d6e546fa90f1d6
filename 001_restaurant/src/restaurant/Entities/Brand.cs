/*
 * Lookup row for the Brands table: an identity id, name and description.
 */
using Microsoft.AspNetCore.Identity;

namespace Restaurant.Entities
{
    public class Brand
    {
        public int BrandId { set; get; }

        public string BrandName { set; get; }

        public string BrandDescription { set; get; }

    }
}
