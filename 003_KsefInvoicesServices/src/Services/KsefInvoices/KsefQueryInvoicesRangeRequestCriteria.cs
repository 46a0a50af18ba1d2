/*
 * Query criteria for a range of invoicing dates. The dates are passed on as strings unchanged, and
 * Type is fixed to "range".
 */
using System.Text.Json.Serialization;

namespace Ksef.Invoices.Services.Services.KsefInvoices
{
    internal class KsefQueryInvoicesRangeRequestCriteria : KsefQueryInvoicesRequestCriteriaBase
	{
		[JsonPropertyName("invoicingDateFrom")]
		public required string InvoicingDateFrom { get; init; }

		[JsonPropertyName("invoicingDateTo")]
		public required string InvoicingDateTo { get; init; }

		public override string Type { get; } = "range";
	}
}
