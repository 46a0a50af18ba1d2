using System.Xml.Serialization;

namespace Gtw.Svc.Types
{
    [XmlType(Namespace = DocumentTypeType.Namespace)]
    [XmlInclude(typeof(SubjectIdentifierByCompanyType))]
    public abstract class SubjectIdentifierByType
    {
    }

    /// <summary>
    /// A firm identified by its NIP.
    /// </summary>
    [XmlType(Namespace = DocumentTypeType.Namespace)]
    public class SubjectIdentifierByCompanyType : SubjectIdentifierByType
    {
        public string Identifier { get; set; } = "";
    }

    [XmlType(Namespace = Namespace)]
    public class DocumentTypeType
    {
        public const string Namespace = "http://ksef.mf.gov.pl/schema/gtw/svc/types/2021/10/01/0001";

        public ServiceType Service { get; set; }

        public FormCodeType FormCode { get; set; } = new();
    }

    [XmlType(Namespace = DocumentTypeType.Namespace)]
    public enum ServiceType
    {
        KSeF
    }

    /// <summary>
    /// The invoice form the session is opened for, e.g. FA (2) 1-0E.
    /// </summary>
    [XmlType(Namespace = DocumentTypeType.Namespace)]
    public class FormCodeType
    {
        public string SystemCode { get; set; } = "";

        public string SchemaVersion { get; set; } = "";

        public string TargetNamespace { get; set; } = "";

        public string Value { get; set; } = "";
    }
}
