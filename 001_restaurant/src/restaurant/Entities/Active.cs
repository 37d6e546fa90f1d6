/*
 * Lookup row for the Actives table: an identity id, name and description.
 */
namespace Restaurant.Entities
{
    public class Active
    {
        public int ActiveId { set; get; }

        public string ActiveName { set; get; }

        public string ActiveDescription { set; get; }

    }
}
