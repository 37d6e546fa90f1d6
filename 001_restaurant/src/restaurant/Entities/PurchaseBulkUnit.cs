/*
 * Lookup row for PurchaseBulkUnits: an identity id, a name and a description.
 */
namespace Restaurant.Entities
{
    public class PurchaseBulkUnit
    {
        public int PurchaseBulkUnitId { set; get; }

        public string PurchaseBulkUnitName { set; get; }

        public string PurchaseBulkUnitDescription { set; get; }
    }
}
