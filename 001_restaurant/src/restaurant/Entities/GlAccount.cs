/*
 * GlAccount row holding an identity id, GlAccountName and three further optional name strings,
 * numbered One to Three.
 */
namespace Restaurant.Entities
{
    public class GlAccount
    {
        public int GlAccountId { set; get; }

        public string GlAccountName { set; get; }

        public string GlAccountNameOne { set; get; }

        public string GlAccountNameTwo { set; get; }

        public string GlAccountNameThree { set; get; }

    }
}
