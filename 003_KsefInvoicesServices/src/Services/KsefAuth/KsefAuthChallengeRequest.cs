/*
 * Request body for the KSeF authorisation challenge, naming the context by an identifier type and
 * value.
 */
using System.Text.Json.Serialization;

namespace Ksef.Invoices.Services.Services.KsefAuth
{
	internal sealed class KsefAuthChallengeRequest
    {
		[JsonPropertyName("contextIdentifier")]
		public required KsefContextIdentifier ContextIdentifier { get; init; }


		public sealed class KsefContextIdentifier
        {
			[JsonPropertyName("type")]
			public required string Type { get; init; }

			[JsonPropertyName("identifier")]
			public required string Identifier { get; init; }
		}
	}
}
