using Gtw.Svc.Types;
using System.Xml.Serialization;

namespace Gtw.Svc.Online.Types
{
    /// <summary>
    /// Login context of InitToken: the challenge, who logs in, for which documents, and the
    /// encrypted "token|challenge time" in Base64.
    /// </summary>
    [XmlType(Namespace = Namespace)]
    public class AuthorisationContextTokenType
    {
        public const string Namespace = "http://ksef.mf.gov.pl/schema/gtw/svc/online/types/2021/10/01/0001";

        public string Challenge { get; set; } = "";

        /// <summary>
        /// Declared as the base type so the serializer writes xsi:type.
        /// </summary>
        public SubjectIdentifierByType Identifier { get; set; } = null!;

        public DocumentTypeType DocumentType { get; set; } = new();

        public string Token { get; set; } = "";
    }
}
