/*
 * Lookup row stored in the Catergories table: identity id, name, description.
 */
namespace Restaurant.Entities
{
    public class Category
    {
        public int CategoryId { set; get; }

        public string CategoryName { set; get; }

        public string CategoryDescription { set; get; }
    }
}
