using System.Collections.Generic;

namespace Ksef.Invoices.Transformers.JpkVat.Models
{
    /// <summary>
    ///     What a JPK_V7M is made of: the taxpayer's NIP, the month and year, and the invoices.
    /// </summary>
    public class XmlToJpkRequest
    {
        public XmlToJpkRequest(string nip, int month, int year, IEnumerable<KsefInvoiceData> invoices)
        {
            Nip = nip;
            Month = month;
            Year = year;
            Invoices = invoices;
        }

        public string Nip { get; }

        public int Month { get; }

        public int Year { get; }

        public IEnumerable<KsefInvoiceData> Invoices { get; }
    }
}
