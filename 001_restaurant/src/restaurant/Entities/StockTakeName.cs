/*
 * Lookup row for StockTakeNames: an identity id, a name and a description.
 */
namespace Restaurant.Entities
{
    public class StockTakeName
    {
        public int StockTakeNameId { set; get; }

        public string StockTakeNameName { set; get; }

        public string StockTakeNameDescription { set; get; }
    }
}
