/*
 * Lookup row for RecipeSellUnits: an identity id, a name and a description.
 */
namespace Restaurant.Entities
{
    public class RecipeSellUnit
    {
        public int RecipeSellUnitId { set; get; }

        public string RecipeSellUnitName { set; get; }

        public string RecipeSellUnitDescription { set; get; }
    }
}
