/*
 * Lookup row for the StockBins table: identity id, name and description.
 */
namespace Restaurant.Entities
{
    public class StockBin
    {
        public int StockBinId { set; get; }

        public string StockBinName { set; get; }

        public string StockBinDescription { set; get; }
    }
}
