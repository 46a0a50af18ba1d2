/*
 * Attaches a KSeF session token to every outgoing HTTP request, creating and caching a session on
 * demand. Each send first looks up a stored session under the key derived from the current
 * options; on a miss it authenticates through the auth service, stores the result and adds its
 * token as a header. An unauthorised response or an options change deletes the stored session, so
 * the next request starts a new one. A failed authentication sets a flag that makes all later
 * requests on this instance throw.
 */
using CSharpFunctionalExtensions;
using Ksef.Invoices.Services.KsefServices.KsefSessions;
using Ksef.Invoices.Services.Options;
using Ksef.Invoices.Services.Services.KsefAuth;
using Microsoft.Extensions.Logging;
using Microsoft.Extensions.Options;
using System;
using System.Net;
using System.Net.Http;
using System.Threading;
using System.Threading.Tasks;

namespace Ksef.Invoices.Services.KsefServices
{
    internal sealed class KsefAuthHeaderHandler : DelegatingHandler
    {
		private const string SessionTokenHeaderName = "SessionToken";

		private readonly Services.KsefAuth.IKsefAuthService _ksefAuthService;
		private readonly IOptionsMonitor<KsefOptions> _options;
		private readonly ISessionStore _sessionStore;
		private readonly ILogger<KsefAuthHeaderHandler> _logger;
		/// <summary>
		/// Capacity 1 lets only one InitNewSession call run at a time on this handler instance.
		/// </summary>
		private readonly SemaphoreSlim _authSemaphore;

		/// <summary>
		/// Set once session creation fails. Nothing in this class clears it, so later calls fail at
		/// once without contacting KSeF.
		/// </summary>
		private bool _authorisationFailed;

		public KsefAuthHeaderHandler(
			Services.KsefAuth.IKsefAuthService ksefAuthService,
			ISessionStore sessionStore,
			IOptionsMonitor<KsefOptions> options,
			ILogger<KsefAuthHeaderHandler> logger)
		{
			_authSemaphore = new SemaphoreSlim(1, 1);
			_ksefAuthService = ksefAuthService ?? throw new ArgumentNullException(nameof(ksefAuthService));
			_options = options ?? throw new ArgumentNullException(nameof(options));
			_sessionStore = sessionStore ?? throw new ArgumentNullException(nameof(sessionStore));
			_logger = logger;
			// The callback receives the new options, so the session deleted is the one stored
			// under the new options' key.
			_options.OnChange(InvalidateSession);
		}

        protected override async Task<HttpResponseMessage> SendAsync(HttpRequestMessage request, CancellationToken cancellationToken)
        {
			// A missing session becomes a failure. On success the token goes into the SessionToken
			// header; on failure the error is logged and the request is never sent.
			if ((await GetSessionToken(cancellationToken)
				.EnsureNotNull("Unable to init KSeF interactive session")
				.Tap((session) => request.Headers.Add(SessionTokenHeaderName, session.Token))
				.TapError(err => _logger?.LogError("Authorisation failed. {Error}", err)))
				.IsFailure)
				throw new UnauthorizedAccessException("Authorisation in KSeF failed. Please check your configuration");

			var response = await base.SendAsync(request, cancellationToken).ConfigureAwait(continueOnCapturedContext: false);
			// The response is still returned; only the cached session is dropped, so the next call
			// re-authenticates.
			if (await IsUnauthorized(response))
				InvalidateSession(_options.CurrentValue);

			return response;
		}

		private static async Task<bool> IsUnauthorized(HttpResponseMessage response)
        {
			if (response.StatusCode == HttpStatusCode.Unauthorized)
				return true;

			if (response.StatusCode == HttpStatusCode.BadRequest)
			{
				try
				{
					var content = (await response.Content.ReadAsStringAsync()) ?? "";
					// Lowercasing lets the JSON key match regardless of case. The code value is
					// compared as text.
					return content.ToLower().Contains("\"exceptioncode\":21154");
				}
                catch (Exception)
                {
					// If the body cannot be read, the response is not treated as unauthorised.
					return false;
				}
			}

			return false;
        }

		private async Task<Result<KsefSession>> GetSessionToken(CancellationToken cancellationToken)
		{
			if (_authorisationFailed)
				return Result.Failure<KsefSession>("Authorisation failed. Please check your application settings");

			// Compensate runs only when no stored session is found: a new one is created, stored,
			// and returned after a 1500 ms pause.
			return await _sessionStore.GetStoredSession(_options.CurrentValue.ToSessionStoreKey())
											.Compensate((err) => InitNewSession(_options.CurrentValue, cancellationToken)
												.Tap(_sessionStore.StoreSession)
												.Tap(() => Task.Delay(1500)))
											.TapError(() => _authorisationFailed = true);
		}

		private async Task<Result<KsefSession>> InitNewSession(KsefOptions options, CancellationToken cancellationToken)
		{
			_authSemaphore.Wait(cancellationToken);
			try
			{
				return await _ksefAuthService.InitNewSession(options, cancellationToken);
			}
			finally
			{
				_authSemaphore.Release();
			}
		}

		private void InvalidateSession(KsefOptions options)
        {
            if (_sessionStore is null)
                return;

            // If no session is stored under the key, Tap does nothing.
            _sessionStore.GetStoredSession(options.ToSessionStoreKey())
                            .Tap(_sessionStore.DeleteSession);
        }
    }
}
