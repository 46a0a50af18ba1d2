using System.Text.Json.Serialization;

namespace Ksef.Invoices.Services.Services.KsefInvoices
{
    /// <summary>
    /// Body of the invoice query.
    /// </summary>
    internal sealed class KsefQueryInvoicesRequest
    {
        [JsonPropertyName("queryCriteria")]
        public required KsefQueryInvoicesRequestCriteriaBase QueryCriteria { get; init; }
    }

    /// <summary>
    /// Without the derived type listed here the serializer writes only the base members and drops
    /// the range dates.
    /// </summary>
    [JsonDerivedType(typeof(KsefQueryInvoicesRangeRequestCriteria))]
    internal abstract class KsefQueryInvoicesRequestCriteriaBase
    {
        /// <summary>
        /// Invoices the context issued (seller).
        /// </summary>
        public const string Subject1 = "subject1";

        /// <summary>
        /// Invoices the context received (buyer).
        /// </summary>
        public const string Subject2 = "subject2";

        [JsonPropertyName("subjectType")]
        public required string SubjectType { get; init; }

        [JsonPropertyName("type")]
        public abstract string Type { get; }
    }
}
