namespace Ksef.Invoices.Services.Options
{
    /// <summary>
    /// Where and as whom to log in to KSeF. The form code defaults to FA (2).
    /// </summary>
    public class KsefOptions
    {
        public string BaseApiUrl { get; set; } = "";

        public string AuthIdentifierType { get; set; } = "";

        public string AuthIdentifierValue { get; set; } = "";

        public string AuthToken { get; set; } = "";

        public string PublicCertificateFilePath { get; set; } = "";

        public string InvoiceFormTargetNamespace { get; set; } = "http://crd.gov.pl/wzor/2023/06/29/12648/";

        public string InvoiceFormSystemCode { get; set; } = "FA (2)";

        public string InvoiceFormSchemaVersion { get; set; } = "1-0E";

        /// <summary>
        /// A session belongs to one environment and one context identifier.
        /// </summary>
        public string ToSessionStoreKey() => $"{BaseApiUrl}|{AuthIdentifierType}|{AuthIdentifierValue}";
    }
}
