/*
 * Tests the KSeF invoice downloader, starting from its service registration, against the local
 * HTTPS server that stubs/setup starts. A static constructor first seeds that server's data folder
 * with the fixture invoices and the test firm's token. Each test then builds its own service
 * provider and downloads the same month of invoices. The tests check the returned headers and XML
 * against the fixtures, check that a second download keeps the session held in ISessionStore,
 * check that options set through configuration cause no slow second call, and check that a wrong
 * token and a cancellation each come back as a failed result with a message.
 */
using Ksef.Invoices.Services;
using Ksef.Invoices.Services.Downloader;
using Ksef.Invoices.Services.KsefServices.KsefInvoices;
using Ksef.Invoices.Services.KsefServices.KsefSessions;
using Ksef.Invoices.Services.Options;
using Microsoft.Extensions.DependencyInjection;
using Microsoft.Extensions.Logging;
using Microsoft.Extensions.Logging.Abstractions;
using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Threading;
using System.Threading.Tasks;
using Xunit;

namespace Ksef.Invoices.Services.Tests
{
    /// <summary>
    /// Runs against the KSeF stand-in that stubs/setup starts.
    /// </summary>
    public class KsefInvoicesDownloaderTests
    {
        private const string Nip = "3333333333";
        private const string Token = "token-3333333333";
        /// <summary>
        /// This uses the same STUBS_DATA default as the host server, so the tests write exactly the
        /// files that the server reads.
        /// </summary>
        private static readonly string Data = Path.Combine(Environment.GetEnvironmentVariable("STUBS_DATA") ?? "/var/lib/renrarex-stubs", "ksef");
        private static readonly string Fixtures = Path.Combine(AppContext.BaseDirectory, "Fixtures");
        /// <summary>
        /// The range runs to the last second of the month's final day, so both fixture invoices
        /// fall inside it for every test.
        /// </summary>
        private static readonly DownloadInvoicesRequest March = new(new DateTime(2026, 3, 1), new DateTime(2026, 3, 31, 23, 59, 59), InvoiceDateTypes.InvoicingDate);

        /// <summary>
        /// This runs once before any test. Overwriting copies under a fixed prefix means that
        /// repeated runs replace their earlier fixtures instead of adding duplicates.
        /// </summary>
        static KsefInvoicesDownloaderTests()
        {
            // The firm's invoices go in the stand-in's invoice folder and its token in the tokens file.
            foreach (var file in Directory.GetFiles(Fixtures, "*.xml"))
                File.Copy(file, Path.Combine(Data, "invoices", "ksef-services-tests-" + Path.GetFileName(file)), true);
            var tokens = Path.Combine(Data, "tokens.txt");
            // File.ReadLines throws if tokens.txt is missing, so stubs/setup must have created it.
            // The leading newline protects against a last line that has no line break.
            if (!File.ReadLines(tokens).Contains($"{Nip} {Token}"))
                File.AppendAllText(tokens, $"\n{Nip} {Token}\n");
        }

        [Fact]
        public async Task DownloadReturnsSalesAndPurchasesOnceAndReusesTheSession()
        {
            var services = Services(NullLogger<IKsefInvoicesDownloader>.Instance);
            var downloader = services.GetRequiredService<IKsefInvoicesDownloader>();

            var result = await downloader.DownloadInvoices(March, Options(Token));

            Assert.True(result.IsSuccess, result.IsFailure ? result.Error : null);
            // The expected order depends on Sales sorting before Purchase in InvoiceGroup. Gross
            // is decimal?, so the first tuple casts its amount.
            Assert.Equal(
                new[] { ("FV/1/03/2026", InvoiceGroup.Sales, (decimal?)123m), ("ZAK/7/2026", InvoiceGroup.Purchase, 246m) },
                result.Value.Select(i => (i.Header.InvoiceReferenceNumber, i.Header.InvoiceGroup, i.Header.Gross)).OrderBy(h => h.InvoiceGroup));
            // OrderBy on a bool puts false first, so the purchase XML (no "<P_2>FV/") comes before
            // the sale XML, matching the file order.
            Assert.Equal(
                new[] { "purchase.xml", "sale.xml" }.Select(f => File.ReadAllText(Path.Combine(Fixtures, f))),
                result.Value.Select(i => i.Xml).OrderBy(x => x.Contains("<P_2>FV/")));

            var store = services.GetRequiredService<ISessionStore>();
            var session = store.GetStoredSession(Options(Token).ToSessionStoreKey()).Value;
            // The second call passes a new but equal options object, which yields the same store
            // key.
            var again = await downloader.DownloadInvoices(March, Options(Token));

            Assert.Equal(2, again.Value.Count);
            // Assert.Same passes only if the second download left the stored session object in
            // place.
            Assert.Same(session, store.GetStoredSession(Options(Token).ToSessionStoreKey()).Value);
        }

        [Fact]
        public async Task DownloadWithConfiguredOptionsDoesNotPauseOnAStoredSession()
        {
            var options = Options(Token);
            // Options are bound through Configure, so the calls below pass no options and the
            // downloader must read these instead.
            var downloader = new ServiceCollection()
                .AddSingleton<ILogger<IKsefInvoicesDownloader>>(NullLogger<IKsefInvoicesDownloader>.Instance)
                .AddKsefInvoicesServices()
                .Configure<KsefOptions>(o =>
                {
                    o.BaseApiUrl = options.BaseApiUrl;
                    o.AuthIdentifierType = options.AuthIdentifierType;
                    o.AuthIdentifierValue = options.AuthIdentifierValue;
                    o.AuthToken = options.AuthToken;
                    o.PublicCertificateFilePath = options.PublicCertificateFilePath;
                })
                .BuildServiceProvider().GetRequiredService<IKsefInvoicesDownloader>();
            // The first call creates and stores the session. Only the second call is timed.
            Assert.True((await downloader.DownloadInvoices(March)).IsSuccess);

            var watch = Stopwatch.StartNew();
            var again = await downloader.DownloadInvoices(March);

            // Every request reuses the stored session; a 1.5 s pause after any of them would show.
            Assert.Equal(2, again.Value.Count);
            Assert.True(watch.Elapsed < TimeSpan.FromSeconds(1.5), $"took {watch.Elapsed}");
        }

        [Fact]
        public async Task WrongTokenFailsWithKsefErrorDetails()
        {
            var downloader = Services(NullLogger<IKsefInvoicesDownloader>.Instance).GetRequiredService<IKsefInvoicesDownloader>();

            // This token is absent from tokens.txt, so authorisation must fail.
            var result = await downloader.DownloadInvoices(March, Options("wrong-token"));

            Assert.True(result.IsFailure);
            // The error text must carry KSeF's own code and message.
            Assert.Contains("21301: Brak autoryzacji", result.Error);
        }

        [Fact]
        public async Task CancellingDuringTheDownloadFails()
        {
            using var cancellation = new CancellationTokenSource();
            // The logger cancels as soon as the first invoice XML is reported downloaded, so
            // cancellation lands in the middle of the download. This depends on the downloader's
            // log message keeping that prefix.
            var logger = new CallbackLogger(message =>
            {
                if (message.StartsWith("Downloaded invoice XML"))
                    cancellation.Cancel();
            });
            var downloader = Services(logger).GetRequiredService<IKsefInvoicesDownloader>();

            var result = await downloader.DownloadInvoices(March, Options(Token), cancellation.Token);

            // Cancellation has to arrive as a failed result. A thrown exception would fail this
            // test instead.
            Assert.Equal("Invoice download has been canceled", result.Error);
        }

        /// <summary>
        /// Built the way the program's KSeF window builds it.
        /// </summary>
        private static IServiceProvider Services(ILogger<IKsefInvoicesDownloader> logger) =>
            new ServiceCollection()
                .AddSingleton(logger)
                .AddKsefInvoicesServices()
                .BuildServiceProvider();

        /// <summary>
        /// BaseApiUrl keeps the public host name, which stubs/setup resolves to the local server.
        /// The public key is read from that server's folder.
        /// </summary>
        private static KsefOptions Options(string token) => new()
        {
            BaseApiUrl = "https://ksef-test.mf.gov.pl/api",
            AuthIdentifierType = "onip",
            AuthIdentifierValue = Nip,
            AuthToken = token,
            PublicCertificateFilePath = Path.Combine(Data, "publicKey.pem")
        };

        /// <summary>
        /// Every formatted message goes to the callback. IsEnabled always returns true so that no
        /// level is filtered out, and scopes are ignored.
        /// </summary>
        private sealed class CallbackLogger(Action<string> onLog) : ILogger<IKsefInvoicesDownloader>
        {
            public IDisposable BeginScope<TState>(TState state) where TState : notnull => null;

            public bool IsEnabled(LogLevel logLevel) => true;

            public void Log<TState>(LogLevel logLevel, EventId eventId, TState state, Exception exception, Func<TState, Exception, string> formatter) =>
                onLog(formatter(state, exception));
        }
    }
}
