/*
 * Challenge returned by KSeF. Its timestamp and challenge text feed the token-based session
 * request.
 */
using System;
using System.Text.Json.Serialization;

namespace Ksef.Invoices.Services.Services.KsefAuth
{
    internal sealed class KsefAuthChallengeResponse
    {
		[JsonPropertyName("timestamp")]
		public required DateTimeOffset Timestamp { get; set; }

		[JsonPropertyName("challenge")]
		public required string Challenge { get; init; }
    }
}
