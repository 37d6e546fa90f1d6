/*
 * Implements IEmailSender by returning an already completed task, so no message is sent.
 */
using System.Threading.Tasks;

namespace Restaurant.Services
{
    public class EmailSender : IEmailSender
    {
        public Task SendEmailAsync(string email, string subject, string message)
        {
            return Task.CompletedTask;
        }
    }
}
