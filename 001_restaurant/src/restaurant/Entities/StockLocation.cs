/*
 * Lookup row for the StockLocations table: an identity id, name and description.
 */
namespace Restaurant.Entities
{
    public class StockLocation
    {
        public int StockLocationId { set; get; }

        public string StockLocationName { set; get; }

        public string StockLocationDescription { set; get; }
    }
}
