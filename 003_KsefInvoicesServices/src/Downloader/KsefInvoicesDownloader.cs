/*
 * Downloads invoice headers and their XML documents from the KSeF API, and reports failures as
 * results rather than exceptions. Both public DownloadInvoices overloads follow the same path. A
 * probe query confirms the service answers, then the caller's request is split into query
 * requests, each query is paged through QueryInvoices, the headers are merged, and
 * DownloadInvoiceXml fetches the documents one by one. The overload taking KsefOptions builds
 * Refit clients and uses a session token from the session store, while the other relies on the
 * injected invoices service.
 */
using CSharpFunctionalExtensions;
using Ksef.Invoices.Services.KsefServices;
using Ksef.Invoices.Services.KsefServices.KsefInvoices;
using Ksef.Invoices.Services.KsefServices.KsefSessions;
using Ksef.Invoices.Services.Options;
using Ksef.Invoices.Services.Services.KsefAuth;
using Ksef.Invoices.Services.Services.KsefInvoices;
using Microsoft.Extensions.Logging;
using Refit;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.Threading;
using System.Threading.Tasks;
using ExceptionDetail = Ksef.Invoices.Services.KsefServices.KsefExceptiondetail;

namespace Ksef.Invoices.Services.Downloader;

internal sealed class KsefInvoicesDownloader : IKsefInvoicesDownloader
{
    /// <summary>
    /// Page size sent with every query. A page shorter than this marks the last page, and this
    /// value is also the lower bound of the random probe offset.
    /// </summary>
    private const int QueryInvoicePageSize = 100;
    private readonly IKsefInvoicesService _invoicesService;
    private readonly ISessionStore _sessionStore;
    private readonly ILogger<IKsefInvoicesDownloader>? _logger;
    /// <summary>
    /// Shared by all instances and seeded from the int cast of the current tick count.
    /// </summary>
    private static Random RandomGenerator = new Random((int)DateTime.UtcNow.Ticks);

    public async Task<Result<IReadOnlyCollection<DownloadInvoiceResponse>>> DownloadInvoices(DownloadInvoicesRequest request,
        KsefOptions options,
        CancellationToken cancellationToken = default)
    {
        // Clients are built per call from options.BaseApiUrl, so each options value can target a
        // different endpoint.
        var client = RestService.For<IKsefInvoicesAnonService>(options.BaseApiUrl);
        var authService = RestService.For<IKsefAuthService>(options.BaseApiUrl);

        // The stored session for these options is probed first. If the store returns a failure or
        // the probe fails, Compensate creates a fresh session, saves it and probes again, so a
        // second probe failure ends the call with that error.
        return await _sessionStore
            .GetStoredSession(options.ToSessionStoreKey())
            .Ensure(session => CheckIfKsefIsAvailable(client, session))
            .Compensate(
                err => authService
                    .InitNewSession(options, cancellationToken)
                    .Tap(session => _sessionStore.StoreSession(session)))
            .Ensure(session => CheckIfKsefIsAvailable(client, session))
            .Bind(session => request
            .ToKsefQueryInvoicesRequest()
            .Select(h => QueryInvoices(client, h, session, cancellationToken))
            .Combine()
            .Map(results =>
            {
                // The set keeps one copy of headers that compare equal, so a header returned by
                // several queries is downloaded once.
                return new HashSet<KsefInvoiceHeader>(
                    results
                    .SelectMany(x => x));
            })
            .Bind(results => DownloadInvoiceXml(client, session, results, cancellationToken))
            .Ensure(_ => !cancellationToken.IsCancellationRequested, "Invoice download has been canceled"));
    }

    /// <summary>
    /// Downloads each header's XML in sequence with the session token. A header whose download
    /// fails is logged and left out, so the result is a success holding only the documents that
    /// arrived.
    /// </summary>
    private async Task<Result<IReadOnlyCollection<DownloadInvoiceResponse>>> DownloadInvoiceXml(IKsefInvoicesAnonService service,
        KsefSession session,
        IReadOnlyCollection<KsefInvoiceHeader> headers,
        CancellationToken cancellationToken)
    {

        var result = new HashSet<DownloadInvoiceResponse>();

        foreach (var header in headers)
        {
            if (cancellationToken.IsCancellationRequested)
            {
                break;
            }

            // The chain's result is discarded, because the Tap steps run only on success and add
            // each response to the set.
            await KsefResponse
                .From(() => service.OnlineInvoicesGet(header.KsefReferenceNumber, session.Token), 3, LogError, cancellationToken)
                .Map(xml => new DownloadInvoiceResponse(header, xml))
                .TapError(err => LogError((err, 0)))
                .Tap(response =>
                {
                    _logger?.LogInformation("Downloaded invoice XML for {KsefReferenceNumber}", response.Header.KsefReferenceNumber);
                })
                .Tap(response =>
                {
                    result.Add(response);
                });
        }

        return result
            .ToArray();
    }

    /// <summary>
    /// Writes the formatted KSeF error and the remaining retry count as two log entries. The tuple
    /// shape matches the callback passed to KsefResponse.From.
    /// </summary>
    private void LogError((KsefException error, int retriesLeft) data)
    {
        _logger.LogError("{Error}", ToString(data.error));
        _logger.LogError("Number of retries left: {RetriesLeft}", data.retriesLeft);
    }

    /// <summary>
    /// Pages through one query until a page comes back shorter than QueryInvoicePageSize. With 250
    /// matches, pages 0 and 1 return 100 each and page 2 returns 50, which ends the loop with 250
    /// headers. With exactly 200 matches, a third, empty page is fetched before stopping. Any page
    /// failure returns at once with the error turned into text, and the pages gathered so far are
    /// dropped.
    /// </summary>
    private async Task<Result<KsefInvoiceHeader[]>> QueryInvoices(
        IKsefInvoicesAnonService invoicesService,
        KsefQueryInvoicesRequest request,
        KsefSession session,
        CancellationToken cancellationToken)
    {
        var currentPage = 0;
        var result = new List<KsefInvoiceHeader>();

        _logger?.LogInformation("Querying invoices for subject {SubjectType}", request.QueryCriteria.SubjectType);

        // On cancellation the loop exits and the headers gathered so far are returned as a
        // success.
        while (!cancellationToken.IsCancellationRequested)
        {
            var pageResult = await KsefResponse
                .From(() => invoicesService.OnlineQueryInvoicesSync(request, session.Token, QueryInvoicePageSize, currentPage), 3, LogError, cancellationToken)
                .Map(invoicesResponse => invoicesResponse.ToInvoicesHeaders(request.QueryCriteria.SubjectType))
                .Tap(result.AddRange)
                .Tap(h =>
                {
                    // This is logged before the increment, so the page number is the one just
                    // fetched.
                    _logger?.LogInformation("Found {InvoicesCount} for Subject Type {SubjectType}, Page {CurrentPage}", h.Length, request.QueryCriteria.SubjectType, currentPage);
                })
                .Tap(() =>
                {
                    currentPage++;
                })
                .MapError(ToString);

            if (pageResult.IsFailure)
            {
                return pageResult;
            }

            if (pageResult.Value.Length < QueryInvoicePageSize)
            {
                break;
            }
        }

        return result.ToArray();
    }

    /// <summary>
    /// Availability probe that runs the first query built from a dummy request with the given
    /// session. It cannot be cancelled and keeps only success or the error, discarding the headers.
    /// </summary>
    private async Task<Result> CheckIfKsefIsAvailable(IKsefInvoicesAnonService service, KsefSession session)
    {
        return await QueryInvoices(service, CreateDummyRequest().ToKsefQueryInvoicesRequest().First(), session, CancellationToken.None);
    }

    private async Task<Result> CheckIfKsefIsAvailable()
    {
        return await QueryInvoices(CreateDummyRequest().ToKsefQueryInvoicesRequest().First(), CancellationToken.None);
    }

    /// <summary>
    /// Formats a KsefException as a header line, the service name, the service code and a
    /// comma-joined list of "code: description" pairs. A null detail list gives an empty last line.
    /// </summary>
    private static string ToString(KsefException ex)
    {
        var details = (ex.ExceptionDetailList ?? Array.Empty<ExceptionDetail>())
            .Select(d => $"{d.ExceptionCode}: {d.ExceptionDescription}")
            .ToArray();

        return new StringBuilder("Ksef error occured.")
            .AppendLine()
            .AppendLine("Service: " + ex.ServiceName)
            .AppendLine("Service code: " + ex.ServiceCode)
            .AppendLine(string.Join(",", details))
            .ToString();
    }

    /// <summary>
    /// Builds an invoicing-date window of just over an hour whose end is stretched by a random 100
    /// to 5,999 milliseconds, so consecutive probes send different ranges.
    /// </summary>
    private static DownloadInvoicesRequest CreateDummyRequest()
    {
        var offset = RandomGenerator.Next(QueryInvoicePageSize, 6_000);
        return new DownloadInvoicesRequest(
            new DateTime(2023, 1, 1, 0, 0, 0, 0),
            new DateTime(2023, 1, 1, 1, 0, 0, 15).AddMilliseconds(offset),
            InvoiceDateTypes.InvoicingDate);
    }

    public KsefInvoicesDownloader(
        IKsefInvoicesService invoicesService,
        ISessionStore sessionStore,
        ILogger<IKsefInvoicesDownloader> logger)
    {
        _invoicesService = invoicesService;
        _sessionStore = sessionStore;
        _logger = logger;
    }

    /// <summary>
    /// Same flow as the options overload, but without sessions. The injected service is probed
    /// once, a probe failure is returned as is, and then queries and downloads go through that
    /// service.
    /// </summary>
    public async Task<Result<IReadOnlyCollection<DownloadInvoiceResponse>>> DownloadInvoices(
        DownloadInvoicesRequest request,
        CancellationToken cancellationToken = default)
    {
        var init = await CheckIfKsefIsAvailable();
        if (init.IsFailure)
        {
            return Result.Failure<IReadOnlyCollection<DownloadInvoiceResponse>>(init.Error);
        }

        return await request
            .ToKsefQueryInvoicesRequest()
            .Select(h => QueryInvoices(h, cancellationToken))
            .Combine()
            .Map(results =>
            {
                return new HashSet<KsefInvoiceHeader>(
                    results
                    .SelectMany(x => x));
            })
            .Bind(results => DownloadInvoiceXml(results, cancellationToken))
            .Ensure(_ => !cancellationToken.IsCancellationRequested, "Invoice download has been canceled");
    }

    /// <summary>
    /// Same as the session-based DownloadInvoiceXml, except the XML is requested through the
    /// injected service without a token.
    /// </summary>
    private async Task<Result<IReadOnlyCollection<DownloadInvoiceResponse>>> DownloadInvoiceXml(
        IReadOnlyCollection<KsefInvoiceHeader> headers,
        CancellationToken cancellationToken)
    {

        var result = new HashSet<DownloadInvoiceResponse>();

        foreach (var header in headers)
        {
            if (cancellationToken.IsCancellationRequested)
            {
                break;
            }

            await KsefResponse
                .From(() => _invoicesService.OnlineInvoicesGet(header.KsefReferenceNumber), 3, LogError, cancellationToken)
                .Map(xml => new DownloadInvoiceResponse(header, xml))
                .TapError(err => LogError((err, 0)))
                .Tap(response =>
                {
                    _logger?.LogInformation("Downloaded invoice XML for {KsefReferenceNumber}", response.Header.KsefReferenceNumber);
                })
                .Tap(response =>
                {
                    result.Add(response);
                });
        }

        return result
            .ToArray();
    }

    /// <summary>
    /// Same paging as the session-based QueryInvoices, using the injected service without a token.
    /// </summary>
    private async Task<Result<KsefInvoiceHeader[]>> QueryInvoices(KsefQueryInvoicesRequest request, CancellationToken cancellationToken)
    {
        var currentPage = 0;
        var result = new List<KsefInvoiceHeader>();

        _logger?.LogInformation("Querying invoices for subject {SubjectType}", request.QueryCriteria.SubjectType);

        while (!cancellationToken.IsCancellationRequested)
        {
            var pageResult = await KsefResponse
                .From(() => _invoicesService.OnlineQueryInvoicesSync(request, QueryInvoicePageSize, currentPage), 3, LogError, cancellationToken)
                .Map(invoicesResponse => invoicesResponse.ToInvoicesHeaders(request.QueryCriteria.SubjectType))
                .Tap(result.AddRange)
                .Tap(h =>
                {
                    _logger?.LogInformation("Found {InvoicesCount} for Subject Type {SubjectType}, Page {CurrentPage}", h.Length, request.QueryCriteria.SubjectType, currentPage);
                })
                .Tap(() =>
                {
                    currentPage++;
                })
                .MapError(ToString);

            if (pageResult.IsFailure)
            {
                return pageResult;
            }

            if (pageResult.Value.Length < QueryInvoicePageSize)
            {
                break;
            }
        }

        return result.ToArray();
    }
}
