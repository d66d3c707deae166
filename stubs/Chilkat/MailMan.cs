// Stand-in for Chilkat's MailMan (its POP3/SMTP client): the Extractor only declares a field of this type
// and calls none of its members, so it has none.
namespace Chilkat
{
    public class MailMan
    {
    }
}
