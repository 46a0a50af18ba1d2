using Gtw.Svc.Online.Types;
using System.Xml.Serialization;

namespace Gtw.Svc.Online.Auth.Request
{
    /// <summary>
    /// The KSeF InitToken document (XML, sent to online/Session/InitToken).
    /// </summary>
    [XmlRoot(Namespace = Namespace)]
    [XmlType(Namespace = Namespace)]
    public class InitSessionTokenRequest
    {
        public const string Namespace = "http://ksef.mf.gov.pl/schema/gtw/svc/online/auth/request/2021/10/01/0001";

        public AuthorisationContextTokenType Context { get; set; } = new();
    }
}
