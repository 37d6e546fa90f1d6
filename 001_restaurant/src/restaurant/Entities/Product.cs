/*
 * Product row with an identity id and optional name and description text; it has no price or stock
 * link.
 */
using Microsoft.AspNetCore.Identity;

namespace Restaurant.Entities
{
    public class Product
    {
        public int ProductId { set; get; }

        public string ProductName { set; get; }

        public string ProductDescription { set; get; }


    }
}
