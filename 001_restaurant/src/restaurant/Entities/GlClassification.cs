/*
 * Lookup row for GlClassifications: an identity id and an optional name.
 */
namespace Restaurant.Entities
{
    public class GlClassification
    {
        public int GlClassificationId { set; get; }

        public string GlClassificationName { set; get; }
    }
}
