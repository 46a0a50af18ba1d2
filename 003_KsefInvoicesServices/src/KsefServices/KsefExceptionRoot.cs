/*
 * JSON envelope whose "exception" property holds the KSeF error details.
 */
using System.Text.Json.Serialization;

namespace Ksef.Invoices.Services.KsefServices
{
    public sealed class KsefExceptionRoot
    {
        [JsonPropertyName("exception")]
        public required KsefException Exception { get; init; }
    }
}
