namespace Ksef.Invoices.Services.KsefServices.KsefInvoices
{
    /// <summary>
    /// One invoice found by a query; compares by value, so a header returned twice counts once.
    /// </summary>
    public sealed record KsefInvoiceHeader
    {
        public required string KsefReferenceNumber { get; init; }

        public required string InvoiceReferenceNumber { get; init; }

        public required InvoiceGroup InvoiceGroup { get; init; }

        public decimal? Net { get; init; }

        public decimal? Vat { get; init; }

        public decimal? Gross { get; init; }
    }

    /// <summary>
    /// Sales: the firm issued the invoice (subject1); purchase: the firm received it (subject2).
    /// </summary>
    public enum InvoiceGroup
    {
        Sales = 1,
        Purchase = 2
    }
}
