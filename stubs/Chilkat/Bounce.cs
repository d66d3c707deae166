// Stand-in for Chilkat's Bounce, written from how the Mailer's DoProcessBounces uses it: ExamineEmail tells
// whether a message is a bounce or another automatic reply, and sets BounceType (the Mailer's BounceTypeEnum
// values), BounceAddress (the address it concerns) and BounceData (the reason given).
// Delivery status notifications (RFC 3464) and abuse reports (RFC 5965) are read from their report parts;
// other messages from mail systems and replies by people are classified by their headers and wording.
using System;
using System.Linq;
using System.Text.RegularExpressions;
using MimeKit;

namespace Chilkat
{
    public class Bounce
    {
        private const int Hard = 1, Soft = 2, GeneralEmailIsUnavailable = 3, MailBlock = 5,
            AutoReplyOutOfOffice = 6, Transient = 7, Subscribe = 8, Unsubscribe = 9, VirusEmail = 10,
            Suspected = 11, Challenge = 12, AddressChange = 13, SuccessDSN = 14, Abuse = 15;

        private const RegexOptions IgnoreCase = RegexOptions.IgnoreCase;
        private static readonly Regex AddressRx = new Regex(@"[A-Z0-9._%+'=-]+@[A-Z0-9.-]+\.[A-Z]{2,}", IgnoreCase);
        private static readonly Regex DaemonRx = new Regex(@"^(mailer-daemon|mail-daemon|postmaster|mail\.?delivery|bounces?)@", IgnoreCase);
        private static readonly Regex BounceSubjectRx = new Regex(@"undeliver|delivery (status|failure|has failed|notification)|returned mail|failure notice|mail delivery (failed|failure|system)|could not be delivered|non-?delivery|delivery problem", IgnoreCase);
        private static readonly Regex StatusRx = new Regex(@"\b([245])\.(\d{1,3})\.(\d{1,3})\b");
        private static readonly Regex ReplyCodeRx = new Regex(@"(?:^|\s)([45])\d\d[ -]", RegexOptions.Multiline);

        public int BounceType { get; private set; }
        public string BounceAddress { get; private set; } = "";
        public string BounceData { get; private set; } = "";

        public bool ExamineEmail(Email email)
        {
            BounceType = 0;
            BounceAddress = "";
            BounceData = "";
            var message = email.Message;
            var sender = message.From.Mailboxes.Select(m => m.Address).FirstOrDefault() ?? "";
            var subject = message.Subject ?? "";
            var body = message.TextBody ?? StripTags(message.HtmlBody) ?? "";

            foreach (var part in message.BodyParts)
            {
                if (part.ContentType.IsMimeType("message", "feedback-report"))
                    return ExamineAbuseReport((MimePart)part, message);
                var dsn = part as MessageDeliveryStatus;
                if (dsn != null && ExamineDeliveryStatus(dsn))
                    return true;
            }

            if (DaemonRx.IsMatch(sender) || BounceSubjectRx.IsMatch(subject))
                return ExamineTextBounce(subject, body, sender);

            var autoSubmitted = message.Headers["Auto-Submitted"] ?? "";
            if ((autoSubmitted != "" && !autoSubmitted.Trim().Equals("no", StringComparison.OrdinalIgnoreCase))
                || message.Headers.Contains("X-Autoreply") || message.Headers.Contains("X-Autorespond")
                || Regex.IsMatch(subject, @"out of (the )?office|auto(matic)?[- ]?(reply|response)|vacation|away from", IgnoreCase))
                return Found(AutoReplyOutOfOffice, sender, subject);

            if (Regex.IsMatch(subject, @"challenge|sender verification|please (confirm|verify) (your|that you)|verify (that you|your message)", IgnoreCase))
                return Found(Challenge, sender, subject);

            if (Regex.IsMatch(subject + "\n" + body, @"(my|our) (new )?(e-?mail )?address (has )?changed|new (e-?mail )?address is|no longer (using|uses) this (e-?mail )?address", IgnoreCase))
                return Found(AddressChange, sender, FirstLines(body));

            if (Regex.IsMatch(subject, @"\bunsubscribe\b|^\s*remove( me)?\s*$", IgnoreCase))
                return Found(Unsubscribe, sender, subject);

            if (Regex.IsMatch(subject, @"^\s*subscribe\b", IgnoreCase))
                return Found(Subscribe, sender, subject);

            return false;
        }

        private bool Found(int type, string address, string data)
        {
            BounceType = type;
            BounceAddress = address ?? "";
            BounceData = (data ?? "").Trim();
            return true;
        }

        // A delivery status notification: the first recipient's action and status code decide the type.
        private bool ExamineDeliveryStatus(MessageDeliveryStatus dsn)
        {
            foreach (var fields in dsn.StatusGroups.Skip(1))
            {
                var recipient = AfterType(fields["Final-Recipient"]) ?? AfterType(fields["Original-Recipient"]);
                if (string.IsNullOrEmpty(recipient)) continue;
                var action = (fields["Action"] ?? "").Trim().ToLowerInvariant();
                var status = (fields["Status"] ?? "").Trim();
                var diagnostic = AfterType(fields["Diagnostic-Code"]);
                var data = string.IsNullOrEmpty(diagnostic) ? ("Action: " + action + ", Status: " + status) : diagnostic;

                if (action == "delivered" || action == "relayed" || action == "expanded")
                    return Found(SuccessDSN, recipient, data);
                if (action == "delayed")
                    return Found(Transient, recipient, data);
                return Found(TypeFromStatus(status, data) ?? GeneralEmailIsUnavailable, recipient, data);
            }
            return false;
        }

        // An abuse (feedback) report: the complaining recipient is named in the report or the returned message.
        private bool ExamineAbuseReport(MimePart report, MimeMessage message)
        {
            string text;
            using (var stream = new System.IO.MemoryStream())
            {
                report.Content.DecodeTo(stream);
                text = System.Text.Encoding.UTF8.GetString(stream.ToArray());
            }
            var rcpt = Regex.Match(text, @"^Original-Rcpt-To:\s*(.+)$", RegexOptions.Multiline | IgnoreCase);
            var address = rcpt.Success ? AddressRx.Match(rcpt.Groups[1].Value).Value : "";
            if (address == "")
            {
                var returned = message.BodyParts.OfType<MessagePart>().Select(p => p.Message).FirstOrDefault();
                if (returned != null) address = returned.To.Mailboxes.Select(m => m.Address).FirstOrDefault() ?? "";
            }
            var type = Regex.Match(text, @"^Feedback-Type:\s*(.+)$", RegexOptions.Multiline | IgnoreCase);
            return Found(Abuse, address, type.Success ? "Feedback-Type: " + type.Groups[1].Value.Trim() : "abuse report");
        }

        // A bounce written as text by a mail system: the failed address and the reason are read from the text.
        private bool ExamineTextBounce(string subject, string body, string sender)
        {
            var address = AddressRx.Matches(body).Cast<Match>().Select(m => m.Value)
                .FirstOrDefault(a => !a.Equals(sender, StringComparison.OrdinalIgnoreCase) && !DaemonRx.IsMatch(a)) ?? "";
            var text = subject + "\n" + body;
            var data = FirstLines(body);
            int type;
            if (Regex.IsMatch(text, @"virus|infected|malware", IgnoreCase)) type = VirusEmail;
            else if (Regex.IsMatch(text, @"delayed|will (continue to )?retry|still trying|not (yet )?been delivered yet", IgnoreCase)) type = Transient;
            else if (Regex.IsMatch(text, @"mailbox (is )?full|over ?quota|quota exceeded|insufficient (storage|space)", IgnoreCase)) type = Soft;
            else if (Regex.IsMatch(text, @"blocked|black ?list|block ?list|spam|rejected for policy|policy reasons", IgnoreCase)) type = MailBlock;
            else if (Regex.IsMatch(text, @"user unknown|unknown user|no such (user|mailbox|recipient)|does not exist|doesn't exist|invalid (recipient|mailbox|address)|recipient (address )?rejected|mailbox unavailable|address rejected|not found|account (has been )?disabled", IgnoreCase)) type = Hard;
            else
            {
                var status = StatusRx.Match(text);
                var code = ReplyCodeRx.Match(text);
                type = status.Success ? TypeFromStatus(status.Value, data) ?? GeneralEmailIsUnavailable
                     : code.Success ? (code.Groups[1].Value == "5" ? Hard : Soft)
                     : GeneralEmailIsUnavailable;
            }
            if (address == "") type = Suspected;
            return Found(type, address, data);
        }

        // Enhanced status codes (RFC 3463): 4.x.x and a full mailbox (x.2.2) are soft, 5.7.x is a block by policy.
        private static int? TypeFromStatus(string status, string data)
        {
            var m = StatusRx.Match(status ?? "");
            if (!m.Success) return null;
            if (m.Groups[1].Value == "2") return SuccessDSN;
            if (m.Groups[1].Value == "4" || (m.Groups[2].Value == "2" && m.Groups[3].Value == "2")) return Soft;
            if (m.Groups[2].Value == "7") return Regex.IsMatch(data ?? "", "virus|infected", IgnoreCase) ? VirusEmail : MailBlock;
            return Hard;
        }

        // "rfc822; user@example.com" gives "user@example.com".
        private static string AfterType(string value)
        {
            if (value == null) return null;
            var i = value.IndexOf(';');
            return (i >= 0 ? value.Substring(i + 1) : value).Trim();
        }

        private static string FirstLines(string body)
        {
            return string.Join(" ", (body ?? "").Split('\n').Select(l => l.Trim()).Where(l => l != "").Take(5));
        }

        private static string StripTags(string html)
        {
            return html == null ? null : Regex.Replace(html, "<[^>]+>", " ");
        }
    }
}
