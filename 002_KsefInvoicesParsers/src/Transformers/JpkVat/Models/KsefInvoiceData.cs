using Ksef.Invoices.Parsers.XsdModels.Fa2;

namespace Ksef.Invoices.Transformers.JpkVat.Models
{
    /// <summary>
    ///     One invoice given to <see cref="XmlToJpk" />.
    /// </summary>
    public class KsefInvoiceData
    {
        /// <summary>Numer KSeF: names the invoice in the message log.</summary>
        public string KsefReferenceNumber { get; set; }

        /// <summary>The parsed FA(2) invoice.</summary>
        public Faktura Faktura { get; set; }
    }
}
