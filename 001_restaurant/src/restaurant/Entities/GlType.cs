/*
 * Lookup row for GlTypes; its text column is plain Name, not prefixed.
 */
namespace Restaurant.Entities
{
    public class GlType
    {
        public int GlTypeId { set; get; }

        public string Name { set; get; }
    }
}
