/*
 * Performs KSeF token authentication in three steps. It requests a challenge for the configured
 * identifier, encrypts the configured token with the challenge timestamp under the KSeF public
 * key, and sends an XML session-init request containing both. Each step returns a Result, so the
 * first failure skips the rest and comes out of InitNewSession as a string error. Success yields a
 * KsefSession holding the store key for the options, the session token and the creation time in
 * Unix milliseconds.
 */
using CSharpFunctionalExtensions;
using ePuap.Ksef.Cli.Services.KsefAuth;
using Gtw.Svc.Online.Auth.Request;
using Gtw.Svc.Online.Query.Invoice.Sync;
using Gtw.Svc.Online.Session;
using Gtw.Svc.Online.Types;
using Gtw.Svc.Types;
using Ksef.Invoices.Services.Helpers;
using Ksef.Invoices.Services.KsefServices;
using Ksef.Invoices.Services.KsefServices.KsefSessions;
using Ksef.Invoices.Services.Options;
using Ksef.Invoices.Services.Services.Security;
using System;
using System.IO;
using System.Text;
using System.Threading;
using System.Threading.Tasks;

namespace Ksef.Invoices.Services.Services.KsefAuth
{
	internal static partial class KsefAuthServiceExtensions
	{
		public static async Task<Result<KsefSession>> InitNewSession(this IKsefAuthService service,
			KsefOptions options,
			CancellationToken cancellationToken)
		{
			// The challenge call uses KsefResponse's default retries, while the session-init call
			// makes one attempt.
			return await service.GetAuthChallenge(options, cancellationToken)
				.Bind(challenge => service.InitSessionUsingToken(options, challenge, cancellationToken))
				.Map(token => new KsefSession(options.ToSessionStoreKey(), token, DateTimeOffset.UtcNow.ToUnixTimeMilliseconds()))
				.MapError(err => err.ToString());
		}

		private static async Task<Result<KsefOnlineSessionSignedInitResponse, KsefException>> InitSession(this IKsefAuthService authService,
			InitSessionTokenRequest request,
			CancellationToken cancellationToken)
		{
			// The request is serialised to XML and sent as a UTF-8 stream. The using declaration
			// disposes the stream only at method end, after the awaited call has finished.
			var initSessionSignedRequestXml = SerializationHelper.Serialize(request);

			using var initSessionSignedRequestStream = new MemoryStream(Encoding.UTF8.GetBytes(initSessionSignedRequestXml));
			initSessionSignedRequestStream.Position = 0;
			// With retryCount 0, a failed init returns at once without a retry.
			return await KsefResponse.From(() => authService.OnlineSessionTokenInit(initSessionSignedRequestStream), retryCount: 0, cancellationToken: cancellationToken);
		}

		private static async Task<Result<string, KsefException>> InitSessionUsingToken(
			this IKsefAuthService service,
			KsefOptions options,
			KsefAuthChallengeResponse challenge,
			CancellationToken cancellationToken)
		{
			// A failure while building the request is wrapped as a KsefException, with ServiceName
			// set to this method's name, before any API call.
			return await CreateInitSessionTokenRequestXml(options, challenge)
				.MapError(err => ToKsefException(err, "InitSessionUsingToken"))
				.Bind(request => service.InitSession(request, cancellationToken))
				.Map(session => session.sessionToken.token);
		}

		private static async Task<Result<KsefAuthChallengeResponse, KsefException>> GetAuthChallenge(this IKsefAuthService authService,
			KsefOptions options,
			CancellationToken cancellationToken)
        {
			var authRequest = new KsefAuthChallengeRequest
            {
				ContextIdentifier = new KsefAuthChallengeRequest.KsefContextIdentifier
				{
					Type = options.AuthIdentifierType,
					Identifier = options.AuthIdentifierValue
				}
			};
			// Uses the default three retries, so up to four challenge requests are made.
			return await KsefResponse.From(() => authService.OnlineSessionAuthorisationChallenge(authRequest), cancellationToken: cancellationToken);
        }

		private static Result<InitSessionTokenRequest> CreateInitSessionTokenRequestXml(
			KsefOptions options,
			KsefAuthChallengeResponse challenge)
        {
			var ksefToken = options.AuthToken;
			// The timestamp comes from the challenge, not the local clock. For example, token abc
			// and 1234 ms give the plaintext "abc|1234".
			var timestamp = challenge.Timestamp.ToUnixTimeMilliseconds();

			var tokenTimestamp = $"{ksefToken}|{timestamp}";
			var base64Encrypted = EncryptTextWithKsefPublicKeyBase64(options, tokenTimestamp);

			var initSessionTokenRequest = new InitSessionTokenRequest
			{
				Context = new AuthorisationContextTokenType
				{
					Challenge = challenge.Challenge,
					Token = base64Encrypted,
					Identifier = new SubjectIdentifierByCompanyType
					{
						Identifier = options.AuthIdentifierValue
					},
					DocumentType = new DocumentTypeType
					{
						Service = ServiceType.KSeF,
						FormCode = new FormCodeType
						{
							TargetNamespace = options.InvoiceFormTargetNamespace,
							SystemCode = options.InvoiceFormSystemCode,
							SchemaVersion = options.InvoiceFormSchemaVersion,
							Value = "FA"
						}
					}
				}
			};

			return initSessionTokenRequest;
        }

		private static string EncryptTextWithKsefPublicKeyBase64(
			KsefOptions options,
			string textToEncrypt)
        {
            using var rsa = GetKsefPublicCert(options);

            var bytes = Encoding.UTF8.GetBytes(textToEncrypt);
			// Encrypts the UTF-8 bytes with PKCS#1 v1.5 padding and returns Base64. The key object
			// is disposed after use.
			return Convert.ToBase64String(rsa.Encrypt(bytes, System.Security.Cryptography.RSAEncryptionPadding.Pkcs1));
		}

		/// <summary>
		/// Converts a string error into the KsefException shape with code -1, so string and API
		/// failures share one error channel.
		/// </summary>
		private static KsefException ToKsefException(string error, string caller)
        {
            return new KsefException
            {
                ServiceCode = "-1",
                ServiceCtx = "",
                ServiceName = caller ?? "Unknown",
                Timestamp = DateTime.UtcNow,
                ExceptionDetailList = new[]
                {
                    new KsefExceptiondetail
                    {
                        ExceptionCode = -1,
                        ExceptionDescription = error
                    }
                }
            };
        }
	}
}
