/*
 * Named integer ratio; Value is non-nullable, so it defaults to 0.
 */
namespace Restaurant.Entities
{
    public class Ratio
    {
        public int RatioId { set; get; }

        public string RatioName { set; get; }

        public int Value { set; get; }
    }
}
