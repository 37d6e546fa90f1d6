/*
 * Lookup row for SubCategories: an identity id, name and description, with no Category link.
 */
namespace Restaurant.Entities
{
    public class SubCategory
    {
        public int SubCategoryId { set; get; }

        public string SubCategoryName { set; get; }

        public string SubCategoryDescription { set; get; }
    }
}
