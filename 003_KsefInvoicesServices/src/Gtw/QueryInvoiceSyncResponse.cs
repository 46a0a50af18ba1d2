using Ksef.Invoices.Services.KsefServices.KsefInvoices;
using Ksef.Invoices.Services.Services.KsefInvoices;
using System;
using System.Globalization;
using System.Linq;

namespace Gtw.Svc.Online.Query.Invoice.Sync
{
    /// <summary>
    /// One page of online/Query/Invoice/Sync (JSON).
    /// </summary>
    public sealed class QueryInvoiceSyncResponse
    {
        public InvoiceHeaderType[] InvoiceHeaderList { get; set; } = Array.Empty<InvoiceHeaderType>();

        /// <summary>
        /// The query's subject type tells whether the firm sold (subject1) or bought.
        /// </summary>
        internal KsefInvoiceHeader[] ToInvoicesHeaders(string subjectType)
        {
            var group = subjectType == KsefQueryInvoicesRequestCriteriaBase.Subject1 ? InvoiceGroup.Sales : InvoiceGroup.Purchase;
            return InvoiceHeaderList
                .Select(h => new KsefInvoiceHeader
                {
                    KsefReferenceNumber = h.KsefReferenceNumber,
                    InvoiceReferenceNumber = h.InvoiceReferenceNumber,
                    InvoiceGroup = group,
                    Net = ToAmount(h.Net),
                    Vat = ToAmount(h.Vat),
                    Gross = ToAmount(h.Gross)
                })
                .ToArray();
        }

        private static decimal? ToAmount(string? amount) =>
            amount is null ? null : decimal.Parse(amount, NumberStyles.Number, CultureInfo.InvariantCulture);
    }

    public sealed class InvoiceHeaderType
    {
        public string KsefReferenceNumber { get; set; } = "";

        public string InvoiceReferenceNumber { get; set; } = "";

        /// <summary>
        /// Amounts come as strings, e.g. "123.45".
        /// </summary>
        public string? Net { get; set; }

        public string? Vat { get; set; }

        public string? Gross { get; set; }
    }
}
