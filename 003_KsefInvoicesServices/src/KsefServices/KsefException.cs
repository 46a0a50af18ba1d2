using System;
using System.Linq;
using System.Text.Json.Serialization;

namespace Ksef.Invoices.Services.KsefServices
{
    /// <summary>
    /// Error body the service returns inside {"exception":{...}}.
    /// </summary>
    public sealed class KsefException
    {
        [JsonPropertyName("serviceCtx")]
        public required string ServiceCtx { get; init; }

        [JsonPropertyName("serviceCode")]
        public required string ServiceCode { get; init; }

        [JsonPropertyName("serviceName")]
        public required string ServiceName { get; init; }

        [JsonPropertyName("timestamp")]
        public required DateTime Timestamp { get; init; }

        [JsonPropertyName("exceptionDetailList")]
        public required KsefExceptiondetail[] ExceptionDetailList { get; init; }

        public override string ToString()
        {
            var details = (ExceptionDetailList ?? Array.Empty<KsefExceptiondetail>())
                .Select(d => $"{d.ExceptionCode}: {d.ExceptionDescription}");
            return $"KSeF error in {ServiceName} (service code {ServiceCode}): {string.Join(", ", details)}";
        }
    }

    public sealed class KsefExceptiondetail
    {
        [JsonPropertyName("exceptionCode")]
        public required int ExceptionCode { get; init; }

        [JsonPropertyName("exceptionDescription")]
        public required string ExceptionDescription { get; init; }
    }
}
