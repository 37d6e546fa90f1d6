/*
 * Lookup row for the Poses table: identity id, name and description.
 */
namespace Restaurant.Entities
{
    public class Pos
    {
        public int PosId { set; get; }

        public string PosName { set; get; }

        public string PosDescription { set; get; }
    }
}
