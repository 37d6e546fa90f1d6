/*
 * Lookup row for the GlItems table: an identity id and a name.
 */
namespace Restaurant.Entities
{
    public class GlItem
    {
        public int GlItemId { set; get; }

        public string GlItemName { set; get; }
    }
}
