/*
 * Extension that builds and sends the account confirmation email through any IEmailSender.
 */
using System.Text.Encodings.Web;
using System.Threading.Tasks;

namespace Restaurant.Services
{
    public static class EmailSenderExtensions
    {
        public static Task SendEmailConfirmationAsync(this IEmailSender emailSender, string email, string link)
        {
            // The link is HTML-encoded, so quotes or angle brackets in it cannot break out of the
            // href attribute.
            return emailSender.SendEmailAsync(email, "Confirm your email",
                $"Please confirm your account by clicking this link: <a href='{HtmlEncoder.Default.Encode(link)}'>link</a>");
        }
    }
}
