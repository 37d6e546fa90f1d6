/*
 * Holds one stock line as a flat record: product and lookup fields, bulk and single purchase
 * prices and barcodes, markup, profit, sell price, costing and stock-take placement. Every member
 * other than the int StockId is a string, so values such as SellPrice or MinStockQty arrive as
 * text and must be parsed before arithmetic. Brand, Category and the other lookup fields hold text
 * rather than ids of those entities.
 */
namespace Restaurant.Entities
{
    public class Stock
    {
        public int StockId { set; get; }

        public string RestaurantCode { set; get; }

        public string ProductName { set; get; }

        public string Brand { set; get; }

        public string Category { set; get; }

        public string SubCategory { set; get; }

        public string Active { set; get; }

        public string PerchaseBulkUnit { set; get; }

        public string RecipeSellUnit { set; get; }

        public string Ratio { set; get; }

        public string PurchasePrBulk { set; get; }

        public string BarcodeBulk { set; get; }

        public string PurchasePrLastTransactionBulk { set; get; }

        public string PurchasePrSingle { set; get; }

        public string BarcodeSingle { set; get; }

        public string PercentageMarkUp { set; get; }

        public string Profit { set; get; }

        public string SellPrice { set; get; }

        public string CostOfSales { set; get; }

        public string Pos { set; get; }

        public string GlAccount { set; get; }

        public string PreferedSupplier { set; get; }

        public string MinStockQty { set; get; }

        public string StockCostValue { set; get; }

        public string StockTakeName { set; get; }

        public string ShelfOrder { set; get; }

        public string StockLocation { set; get; }

        public string StockBin { set; get; }

        public string LastPurchaseVarianceAmount { set; get; }

        public string LastPurchaseVariancePercentage { set; get; }
    }
}
